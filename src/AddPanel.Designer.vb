<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPanel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents lblPanelNo As System.Windows.Forms.Label
    Public WithEvents txtPanelNo As System.Windows.Forms.TextBox
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPanelNo = New System.Windows.Forms.Label()
        Me.txtPanelNo = New System.Windows.Forms.TextBox()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPanelNo
        '
        Me.lblPanelNo.Location = New System.Drawing.Point(12, 15)
        Me.lblPanelNo.Name = "lblPanelNo"
        Me.lblPanelNo.Size = New System.Drawing.Size(120, 17)
        Me.lblPanelNo.TabIndex = 0
        Me.lblPanelNo.Text = "Panel Id (10 - 99)"
        '
        'txtPanelNo
        '
        Me.txtPanelNo.Location = New System.Drawing.Point(138, 12)
        Me.txtPanelNo.MaxLength = 2
        Me.txtPanelNo.Name = "txtPanelNo"
        Me.txtPanelNo.Size = New System.Drawing.Size(48, 20)
        Me.txtPanelNo.TabIndex = 1
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(48, 48)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(67, 25)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(121, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(67, 25)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'AddPanel
        '
        Me.AcceptButton = Me.cmdAdd
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(204, 85)
        Me.Controls.Add(Me.lblPanelNo)
        Me.Controls.Add(Me.txtPanelNo)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddPanel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Panel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
