<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportPanel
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
	Public WithEvents cmdImport As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cboFromPanel As System.Windows.Forms.ComboBox
	Public WithEvents cboToPanel As System.Windows.Forms.ComboBox
	Public WithEvents cmdBrowse As System.Windows.Forms.Button
	Public WithEvents txtSite As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents frameImportPanel As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.frameImportPanel = New System.Windows.Forms.GroupBox
		Me.cmdImport = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cboFromPanel = New System.Windows.Forms.ComboBox
		Me.cboToPanel = New System.Windows.Forms.ComboBox
		Me.cmdBrowse = New System.Windows.Forms.Button
		Me.txtSite = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.frameImportPanel.SuspendLayout()
		Me.SuspendLayout()
		Me.frameImportPanel.BackColor = System.Drawing.SystemColors.Control
		Me.frameImportPanel.Controls.Add(cmdImport)
		Me.frameImportPanel.Controls.Add(cmdClose)
		Me.frameImportPanel.Controls.Add(cboFromPanel)
		Me.frameImportPanel.Controls.Add(cboToPanel)
		Me.frameImportPanel.Controls.Add(cmdBrowse)
		Me.frameImportPanel.Controls.Add(txtSite)
		Me.frameImportPanel.Controls.Add(Label2)
		Me.frameImportPanel.Controls.Add(Label1)
		Me.frameImportPanel.Controls.Add(Label3)
		Me.frameImportPanel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameImportPanel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frameImportPanel.Location = New System.Drawing.Point(8, 0)
		Me.frameImportPanel.Name = "frameImportPanel"
		Me.frameImportPanel.Padding = New System.Windows.Forms.Padding(0)
		Me.frameImportPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameImportPanel.Size = New System.Drawing.Size(545, 225)
		Me.frameImportPanel.TabIndex = 0
		Me.frameImportPanel.TabStop = False
		Me.cmdImport.BackColor = System.Drawing.SystemColors.Control
		Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdImport.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdImport.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdImport.Location = New System.Drawing.Point(232, 185)
		Me.cmdImport.Name = "cmdImport"
		Me.cmdImport.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdImport.Size = New System.Drawing.Size(76, 25)
		Me.cmdImport.TabIndex = 8
		Me.cmdImport.Text = "Import"
		Me.cmdImport.UseVisualStyleBackColor = True
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(317, 185)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(76, 25)
		Me.cmdClose.TabIndex = 9
		Me.cmdClose.Text = "Close"
		Me.cmdClose.UseVisualStyleBackColor = True
		Me.cboFromPanel.BackColor = System.Drawing.SystemColors.Window
		Me.cboFromPanel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFromPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFromPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboFromPanel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFromPanel.Location = New System.Drawing.Point(136, 120)
		Me.cboFromPanel.Name = "cboFromPanel"
		Me.cboFromPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFromPanel.Size = New System.Drawing.Size(377, 21)
		Me.cboFromPanel.TabIndex = 4
		Me.cboToPanel.BackColor = System.Drawing.SystemColors.Window
		Me.cboToPanel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboToPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboToPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboToPanel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboToPanel.Location = New System.Drawing.Point(136, 152)
		Me.cboToPanel.Name = "cboToPanel"
		Me.cboToPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboToPanel.Size = New System.Drawing.Size(377, 21)
		Me.cboToPanel.TabIndex = 6
		Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBrowse.Location = New System.Drawing.Point(456, 24)
		Me.cmdBrowse.Name = "cmdBrowse"
		Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBrowse.Size = New System.Drawing.Size(57, 89)
		Me.cmdBrowse.TabIndex = 3
		Me.cmdBrowse.Text = "Browse"
		Me.cmdBrowse.UseVisualStyleBackColor = True
		Me.txtSite.AcceptsReturn = True
		Me.txtSite.BackColor = System.Drawing.Color.White
		Me.txtSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtSite.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSite.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSite.Location = New System.Drawing.Point(136, 24)
		Me.txtSite.MaxLength = 0
		Me.txtSite.Multiline = True
		Me.txtSite.Name = "txtSite"
		Me.txtSite.ReadOnly = True
		Me.txtSite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSite.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSite.Size = New System.Drawing.Size(313, 89)
		Me.txtSite.TabIndex = 2
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(24, 120)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(113, 17)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Import Panel No"
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(113, 17)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Import from site"
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(24, 152)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(113, 17)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "Assign Panel No"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(561, 233)
		Me.ControlBox = False
		Me.Controls.Add(frameImportPanel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.Name = "ImportPanel"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Import Panel"
		Me.frameImportPanel.ResumeLayout(False)
		Me.frameImportPanel.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
