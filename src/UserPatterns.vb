' Partial form class holding designer disposal, checkbox and group-box fields, and per-pattern
' state arrays; the constructor builds the controls, makes the form an MDI child of the default
' MainScreen instance, then shows that parent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class UserPatterns
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose (Disposing True) and only when the
        ' designer created a container; the base call runs in every case.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents frmResize As System.Windows.Forms.Panel
    Friend WithEvents rbU1P11OffTime As System.Windows.Forms.CheckBox
    Friend WithEvents rbU1P11OnTime As System.Windows.Forms.CheckBox
    Friend WithEvents gbU1P12 As System.Windows.Forms.GroupBox
    Friend WithEvents rbU1P12OffTime As System.Windows.Forms.CheckBox
    Friend WithEvents rbU1P12OnTime As System.Windows.Forms.CheckBox
    Friend WithEvents gbU1P13 As System.Windows.Forms.GroupBox
    Friend WithEvents rbU1P13OffTime As System.Windows.Forms.CheckBox
    Friend WithEvents rbU1P13OnTime As System.Windows.Forms.CheckBox
    Friend WithEvents gbU1P15 As System.Windows.Forms.GroupBox
    Friend WithEvents rbU1P15OffTime As System.Windows.Forms.CheckBox
    Friend WithEvents rbU1P15OnTime As System.Windows.Forms.CheckBox
    Friend WithEvents gbU1P16 As System.Windows.Forms.GroupBox
    Friend WithEvents rbU1P16OffTime As System.Windows.Forms.CheckBox
    Friend WithEvents rbU1P16OnTime As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Evaluates to the runtime type name plus ": ", e.g. "UserPatterns: ".
    ''' </summary>
    Private frmName As String = Me.GetType.Name & ": "

    Friend lastDataChanged As Boolean

    ''' <summary>
    ''' VB array bounds are inclusive, so this and the two string arrays each hold 16 elements,
    ''' indices 0 to 15.
    ''' </summary>
    Private patternNos(15) As PatternStructure

    Private OnTimeValues(15) As String
    Private OffTimeValues(15) As String

    Private gbUP_Height As Integer = 1236
    Private gbNum As Integer


    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the controls exist before the form joins its parent.
        Me.MdiParent = My.Forms.MainScreen
        My.Forms.MainScreen.Show()
    End Sub


End Class
