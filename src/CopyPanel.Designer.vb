<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CopyPanel
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cboFromPanel As System.Windows.Forms.ComboBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdCopy As System.Windows.Forms.Button
	Public WithEvents cboToPanel As System.Windows.Forms.ComboBox
	Public WithEvents lblToPanel As System.Windows.Forms.Label
	Public WithEvents lblFromPanel As System.Windows.Forms.Label
	Public WithEvents frameCopyPanel As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.frameCopyPanel = New System.Windows.Forms.GroupBox()
        Me.cboFromPanel = New System.Windows.Forms.ComboBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.cboToPanel = New System.Windows.Forms.ComboBox()
        Me.lblToPanel = New System.Windows.Forms.Label()
        Me.lblFromPanel = New System.Windows.Forms.Label()
        Me.frameCopyPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameCopyPanel
        '
        Me.frameCopyPanel.BackColor = System.Drawing.SystemColors.Control
        Me.frameCopyPanel.Controls.Add(Me.cboFromPanel)
        Me.frameCopyPanel.Controls.Add(Me.cmdCancel)
        Me.frameCopyPanel.Controls.Add(Me.cmdCopy)
        Me.frameCopyPanel.Controls.Add(Me.cboToPanel)
        Me.frameCopyPanel.Controls.Add(Me.lblToPanel)
        Me.frameCopyPanel.Controls.Add(Me.lblFromPanel)
        Me.frameCopyPanel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameCopyPanel.ForeColor = System.Drawing.Color.Black
        Me.frameCopyPanel.Location = New System.Drawing.Point(8, 0)
        Me.frameCopyPanel.Name = "frameCopyPanel"
        Me.frameCopyPanel.Padding = New System.Windows.Forms.Padding(0)
        Me.frameCopyPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameCopyPanel.Size = New System.Drawing.Size(417, 121)
        Me.frameCopyPanel.TabIndex = 0
        Me.frameCopyPanel.TabStop = False
        '
        'cboFromPanel
        '
        Me.cboFromPanel.BackColor = System.Drawing.SystemColors.Window
        Me.cboFromPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFromPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFromPanel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFromPanel.Location = New System.Drawing.Point(128, 24)
        Me.cboFromPanel.Name = "cboFromPanel"
        Me.cboFromPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFromPanel.Size = New System.Drawing.Size(281, 21)
        Me.cboFromPanel.TabIndex = 2
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(288, 88)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(76, 25)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(200, 88)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(76, 25)
        Me.cmdCopy.TabIndex = 6
        Me.cmdCopy.Text = "Copy"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'cboToPanel
        '
        Me.cboToPanel.BackColor = System.Drawing.SystemColors.Window
        Me.cboToPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboToPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboToPanel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboToPanel.Location = New System.Drawing.Point(128, 56)
        Me.cboToPanel.Name = "cboToPanel"
        Me.cboToPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboToPanel.Size = New System.Drawing.Size(281, 21)
        Me.cboToPanel.TabIndex = 4
        '
        'lblToPanel
        '
        Me.lblToPanel.BackColor = System.Drawing.Color.Transparent
        Me.lblToPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblToPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToPanel.Location = New System.Drawing.Point(16, 56)
        Me.lblToPanel.Name = "lblToPanel"
        Me.lblToPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblToPanel.Size = New System.Drawing.Size(57, 17)
        Me.lblToPanel.TabIndex = 3
        Me.lblToPanel.Text = "To panel"
        '
        'lblFromPanel
        '
        Me.lblFromPanel.BackColor = System.Drawing.Color.Transparent
        Me.lblFromPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFromPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromPanel.ForeColor = System.Drawing.Color.Black
        Me.lblFromPanel.Location = New System.Drawing.Point(16, 24)
        Me.lblFromPanel.Name = "lblFromPanel"
        Me.lblFromPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFromPanel.Size = New System.Drawing.Size(113, 17)
        Me.lblFromPanel.TabIndex = 1
        Me.lblFromPanel.Text = "Copy from Panel"
        '
        'CopyPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(435, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.frameCopyPanel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "CopyPanel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copy Panel"
        Me.frameCopyPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
