<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowEventLog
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

    Public WithEvents lblLogs As System.Windows.Forms.Label
    Public WithEvents lstLogs As System.Windows.Forms.ListBox
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLogs = New System.Windows.Forms.Label()
        Me.lstLogs = New System.Windows.Forms.ListBox()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLogs
        '
        Me.lblLogs.Location = New System.Drawing.Point(12, 9)
        Me.lblLogs.Name = "lblLogs"
        Me.lblLogs.Size = New System.Drawing.Size(400, 18)
        Me.lblLogs.TabIndex = 0
        '
        'lstLogs
        '
        Me.lstLogs.Location = New System.Drawing.Point(12, 30)
        Me.lstLogs.Name = "lstLogs"
        Me.lstLogs.Size = New System.Drawing.Size(400, 160)
        Me.lstLogs.Sorted = True
        Me.lstLogs.TabIndex = 1
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(272, 200)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(67, 25)
        Me.cmdOpen.TabIndex = 2
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(345, 200)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(67, 25)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'ShowEventLog
        '
        Me.AcceptButton = Me.cmdOpen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(424, 237)
        Me.Controls.Add(Me.lblLogs)
        Me.Controls.Add(Me.lstLogs)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShowEventLog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Event Logs"
        Me.ResumeLayout(False)

    End Sub
End Class
