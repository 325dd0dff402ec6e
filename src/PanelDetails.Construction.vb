' Partial form that builds its controls when constructed, makes itself an MDI child of MainScreen
' and shows MainScreen, and on disposal releases the designer's component container before the
' base form.
Partial Class PanelDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public WithEvents cboSelectedPanels As System.Windows.Forms.ComboBox
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents fraSelectedPanels As System.Windows.Forms.GroupBox
    Public WithEvents frmResize As System.Windows.Forms.Panel

    ''' <summary>
    ''' Evaluates to the runtime type name plus a colon, for example "PanelDetails: ".
    ''' </summary>
    Dim frmName As String = Me.GetType.Name & ": "
    Dim specialChars() As Integer = {34, 36, 37, 43, 44, 47, 60, 62, 64, 91, 92, 93, 96, 123, 124, 125, 126}
    Dim tp As New ToolTip

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()

        MdiParent = MainScreen
        MainScreen.Show()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Skips the container when it is Nothing or when finalizing.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
