Partial Class PanelDetails
	Inherits System.Windows.Forms.Form
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart3()
        Me.txtMonInputName3.Location = New System.Drawing.Point(425, 445)
        Me.txtMonInputName3.MaxLength = 14
        Me.txtMonInputName3.Name = "txtMonInputName3"
        Me.txtMonInputName3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonInputName3.Size = New System.Drawing.Size(150, 20)
        Me.txtMonInputName3.TabIndex = 9
        Me.txtMonInputName3.Tag = "Input 3 Title"
        '
        'txtMonInputName2
        '
        Me.txtMonInputName2.AcceptsReturn = True
        Me.txtMonInputName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMonInputName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonInputName2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonInputName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMonInputName2.Location = New System.Drawing.Point(265, 445)
        Me.txtMonInputName2.MaxLength = 14
        Me.txtMonInputName2.Name = "txtMonInputName2"
        Me.txtMonInputName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonInputName2.Size = New System.Drawing.Size(150, 20)
        Me.txtMonInputName2.TabIndex = 6
        Me.txtMonInputName2.Tag = "Input 2 Title"
        '
        'txtMonInputName1
        '
        Me.txtMonInputName1.AcceptsReturn = True
        Me.txtMonInputName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMonInputName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonInputName1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonInputName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMonInputName1.Location = New System.Drawing.Point(105, 445)
        Me.txtMonInputName1.MaxLength = 14
        Me.txtMonInputName1.Name = "txtMonInputName1"
        Me.txtMonInputName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonInputName1.Size = New System.Drawing.Size(150, 20)
        Me.txtMonInputName1.TabIndex = 3
        Me.txtMonInputName1.Tag = "Input 1 Title"
        '
        'ssPanel_Tab_Release
        '
        Me.ssPanel_Tab_Release.BackColor = System.Drawing.SystemColors.Control
        Me.ssPanel_Tab_Release.Controls.Add(Me.gbRelease)
        Me.ssPanel_Tab_Release.Location = New System.Drawing.Point(4, 22)
        Me.ssPanel_Tab_Release.Name = "ssPanel_Tab_Release"
        Me.ssPanel_Tab_Release.Size = New System.Drawing.Size(907, 531)
        Me.ssPanel_Tab_Release.TabIndex = 16
        Me.ssPanel_Tab_Release.Text = "Release and Hold"
        '
        'gbRelease
        '
        Me.gbRelease.BackColor = System.Drawing.SystemColors.Control
        Me.gbRelease.Controls.Add(Me.lblHoldPattern)
        Me.gbRelease.Controls.Add(Me.cboHoldPattern)
        Me.gbRelease.Controls.Add(Me.gbExtract)
        Me.gbRelease.Controls.Add(Me.Label19)
        Me.gbRelease.Controls.Add(Me.Label21)
        Me.gbRelease.Controls.Add(Me.Label20)
        Me.gbRelease.Controls.Add(Me.Label15)
        Me.gbRelease.Controls.Add(Me.cboManualReleaseType)
        Me.gbRelease.Controls.Add(Me.Label9)
        Me.gbRelease.Controls.Add(Me.txtReleasePatternOffTime)
        Me.gbRelease.Controls.Add(Me.txtReleasePatternOnTime)
        Me.gbRelease.Controls.Add(Me.Label1)
        Me.gbRelease.Controls.Add(Me.Label5)
        Me.gbRelease.Controls.Add(Me.Label4)
        Me.gbRelease.Controls.Add(Me.cboHoldType)
        Me.gbRelease.Controls.Add(Me.cboReleaseType)
        Me.gbRelease.Controls.Add(Me.txtResetInhibitTime)
        Me.gbRelease.Controls.Add(Me.txtReleaseDelayTime)
        Me.gbRelease.Controls.Add(Me.Label26)
        Me.gbRelease.Controls.Add(Me.Label25)
        Me.gbRelease.Controls.Add(Me.Label24)
        Me.gbRelease.Controls.Add(Me.gbReleasePatternOnTime)
        Me.gbRelease.Controls.Add(Me.gbReleasePatternOffTime)
        Me.gbRelease.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRelease.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbRelease.Location = New System.Drawing.Point(4, 12)
        Me.gbRelease.Name = "gbRelease"
        Me.gbRelease.Padding = New System.Windows.Forms.Padding(0)
        Me.gbRelease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbRelease.Size = New System.Drawing.Size(900, 495)
        Me.gbRelease.TabIndex = 327
        Me.gbRelease.TabStop = False
        Me.gbRelease.Text = "Release and Hold"
        '
        'lblHoldPattern
        '
        Me.lblHoldPattern.BackColor = System.Drawing.SystemColors.Control
        Me.lblHoldPattern.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHoldPattern.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoldPattern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHoldPattern.Location = New System.Drawing.Point(473, 19)
        Me.lblHoldPattern.Name = "lblHoldPattern"
        Me.lblHoldPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHoldPattern.Size = New System.Drawing.Size(88, 21)
        Me.lblHoldPattern.TabIndex = 360
        Me.lblHoldPattern.Text = "Hold Pattern"
        Me.lblHoldPattern.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboHoldPattern
        '
        Me.cboHoldPattern.BackColor = System.Drawing.SystemColors.Window
        Me.cboHoldPattern.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHoldPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHoldPattern.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoldPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHoldPattern.Location = New System.Drawing.Point(654, 20)
        Me.cboHoldPattern.Name = "cboHoldPattern"
        Me.cboHoldPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHoldPattern.Size = New System.Drawing.Size(236, 21)
        Me.cboHoldPattern.TabIndex = 1
        Me.cboHoldPattern.Tag = "Hold Pattern"
        '
        'gbExtract
        '
        Me.gbExtract.Controls.Add(Me.lblExtraTimesMins)
        Me.gbExtract.Controls.Add(Me.lblExtractonTime)
        Me.gbExtract.Controls.Add(Me.txtExtractOnTime)
        Me.gbExtract.Controls.Add(Me.cboExtractActivationType)
        Me.gbExtract.Controls.Add(Me.Label22)
        Me.gbExtract.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbExtract.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbExtract.Location = New System.Drawing.Point(5, 365)
        Me.gbExtract.Name = "gbExtract"
        Me.gbExtract.Size = New System.Drawing.Size(890, 83)
        Me.gbExtract.TabIndex = 13
        Me.gbExtract.TabStop = False
        Me.gbExtract.Tag = ""
        Me.gbExtract.Text = "Extract"
        '
        'lblExtraTimesMins
        '
        Me.lblExtraTimesMins.BackColor = System.Drawing.SystemColors.Control
        Me.lblExtraTimesMins.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtraTimesMins.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraTimesMins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExtraTimesMins.Location = New System.Drawing.Point(710, 32)
        Me.lblExtraTimesMins.Name = "lblExtraTimesMins"
        Me.lblExtraTimesMins.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtraTimesMins.Size = New System.Drawing.Size(53, 21)
        Me.lblExtraTimesMins.TabIndex = 372
        Me.lblExtraTimesMins.Text = "minutes"
        Me.lblExtraTimesMins.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExtractonTime
        '
        Me.lblExtractonTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblExtractonTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExtractonTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtractonTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExtractonTime.Location = New System.Drawing.Point(468, 33)
        Me.lblExtractonTime.Name = "lblExtractonTime"
        Me.lblExtractonTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExtractonTime.Size = New System.Drawing.Size(120, 21)
        Me.lblExtractonTime.TabIndex = 371
        Me.lblExtractonTime.Text = "Extract On Time"
        Me.lblExtractonTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExtractOnTime
        '
        Me.txtExtractOnTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtExtractOnTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtExtractOnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtractOnTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExtractOnTime.Location = New System.Drawing.Point(649, 34)
        Me.txtExtractOnTime.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtExtractOnTime.Name = "txtExtractOnTime"
        Me.txtExtractOnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExtractOnTime.Size = New System.Drawing.Size(58, 21)
        Me.txtExtractOnTime.TabIndex = 15
        Me.txtExtractOnTime.Tag = "Extract On Time"
        Me.txtExtractOnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtExtractOnTime.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'cboExtractActivationType
        '
        Me.cboExtractActivationType.BackColor = System.Drawing.SystemColors.Window
        Me.cboExtractActivationType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboExtractActivationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExtractActivationType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboExtractActivationType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboExtractActivationType.Location = New System.Drawing.Point(182, 34)
        Me.cboExtractActivationType.Name = "cboExtractActivationType"
        Me.cboExtractActivationType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboExtractActivationType.Size = New System.Drawing.Size(88, 21)
        Me.cboExtractActivationType.TabIndex = 14
        Me.cboExtractActivationType.Tag = "Extract Activation Type"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(6, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(175, 21)
        Me.Label22.TabIndex = 368
        Me.Label22.Text = "Extract Activation Type"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(715, 179)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(31, 21)
        Me.Label19.TabIndex = 358
        Me.Label19.Text = "sec."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(473, 181)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(175, 21)
        Me.Label21.TabIndex = 354
        Me.Label21.Text = "Release Pattern Off Time"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(251, 180)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(30, 21)
        Me.Label20.TabIndex = 353
        Me.Label20.Text = "sec."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(6, 181)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(167, 21)
        Me.Label15.TabIndex = 349
        Me.Label15.Text = "Release Pattern On Time"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboManualReleaseType
        '
        Me.cboManualReleaseType.BackColor = System.Drawing.SystemColors.Window
        Me.cboManualReleaseType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboManualReleaseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManualReleaseType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboManualReleaseType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboManualReleaseType.Location = New System.Drawing.Point(187, 84)
        Me.cboManualReleaseType.Name = "cboManualReleaseType"
        Me.cboManualReleaseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboManualReleaseType.Size = New System.Drawing.Size(241, 21)
        Me.cboManualReleaseType.TabIndex = 2
        Me.cboManualReleaseType.Tag = "Manual Release Type"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(717, 276)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(30, 21)
        Me.Label9.TabIndex = 347
        Me.Label9.Text = "sec."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReleasePatternOffTime
        '
        Me.txtReleasePatternOffTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtReleasePatternOffTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtReleasePatternOffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReleasePatternOffTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReleasePatternOffTime.Location = New System.Drawing.Point(654, 181)
        Me.txtReleasePatternOffTime.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtReleasePatternOffTime.Name = "txtReleasePatternOffTime"
        Me.txtReleasePatternOffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReleasePatternOffTime.Size = New System.Drawing.Size(58, 21)
        Me.txtReleasePatternOffTime.TabIndex = 7
        Me.txtReleasePatternOffTime.Tag = "Release Pattern Off Time"
        Me.txtReleasePatternOffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtReleasePatternOnTime
        '
        Me.txtReleasePatternOnTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtReleasePatternOnTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtReleasePatternOnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReleasePatternOnTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReleasePatternOnTime.Location = New System.Drawing.Point(187, 182)
        Me.txtReleasePatternOnTime.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtReleasePatternOnTime.Name = "txtReleasePatternOnTime"
        Me.txtReleasePatternOnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReleasePatternOnTime.Size = New System.Drawing.Size(58, 21)
        Me.txtReleasePatternOnTime.TabIndex = 4
        Me.txtReleasePatternOnTime.Tag = "Release Pattern On Time"
        Me.txtReleasePatternOnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtReleasePatternOnTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(251, 278)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(30, 21)
        Me.Label1.TabIndex = 339
        Me.Label1.Text = "sec."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(147, 21)
        Me.Label5.TabIndex = 338
        Me.Label5.Text = "Manual Release Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(473, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(72, 21)
        Me.Label4.TabIndex = 337
        Me.Label4.Text = "Hold Type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboHoldType
        '
        Me.cboHoldType.BackColor = System.Drawing.SystemColors.Window
        Me.cboHoldType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHoldType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHoldType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoldType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHoldType.Location = New System.Drawing.Point(654, 83)
        Me.cboHoldType.Name = "cboHoldType"
        Me.cboHoldType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHoldType.Size = New System.Drawing.Size(236, 21)
        Me.cboHoldType.TabIndex = 3
        Me.cboHoldType.Tag = "Hold Type"
        '
        'cboReleaseType
        '
        Me.cboReleaseType.BackColor = System.Drawing.SystemColors.Window
        Me.cboReleaseType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboReleaseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReleaseType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReleaseType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboReleaseType.Location = New System.Drawing.Point(187, 19)
        Me.cboReleaseType.Name = "cboReleaseType"
        Me.cboReleaseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboReleaseType.Size = New System.Drawing.Size(238, 21)
        Me.cboReleaseType.TabIndex = 0
        Me.cboReleaseType.Tag = "Release Type"
        Me.cboReleaseType.Visible = False
        '
        'txtResetInhibitTime
        '
        Me.txtResetInhibitTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtResetInhibitTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtResetInhibitTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResetInhibitTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResetInhibitTime.Location = New System.Drawing.Point(654, 278)
        Me.txtResetInhibitTime.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.txtResetInhibitTime.Name = "txtResetInhibitTime"
        Me.txtResetInhibitTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResetInhibitTime.Size = New System.Drawing.Size(58, 21)
        Me.txtResetInhibitTime.TabIndex = 12
        Me.txtResetInhibitTime.Tag = "Reset Inhibit Time"
        Me.txtResetInhibitTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtReleaseDelayTime
        '
        Me.txtReleaseDelayTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtReleaseDelayTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtReleaseDelayTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReleaseDelayTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReleaseDelayTime.Location = New System.Drawing.Point(187, 280)
        Me.txtReleaseDelayTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtReleaseDelayTime.Name = "txtReleaseDelayTime"
        Me.txtReleaseDelayTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReleaseDelayTime.Size = New System.Drawing.Size(58, 21)
        Me.txtReleaseDelayTime.TabIndex = 11
        Me.txtReleaseDelayTime.Tag = "Release Delay Time"
        Me.txtReleaseDelayTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtReleaseDelayTime.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(473, 279)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(147, 17)
        Me.Label26.TabIndex = 309
        Me.Label26.Text = "Reset Inhibit Time"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(6, 280)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(147, 17)
        Me.Label25.TabIndex = 308
        Me.Label25.Text = "Release Delay Time"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(6, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(147, 17)
        Me.Label24.TabIndex = 307
        Me.Label24.Text = "Release Type"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Visible = False
        '
        'gbReleasePatternOnTime
        '
        Me.gbReleasePatternOnTime.Controls.Add(Me.rbReleasePatternOnTimeForever)
        Me.gbReleasePatternOnTime.Controls.Add(Me.rbReleasePatternOnTimeNever)
        Me.gbReleasePatternOnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbReleasePatternOnTime.Location = New System.Drawing.Point(286, 174)
        Me.gbReleasePatternOnTime.Name = "gbReleasePatternOnTime"
        Me.gbReleasePatternOnTime.Size = New System.Drawing.Size(142, 29)
        Me.gbReleasePatternOnTime.TabIndex = 4
        Me.gbReleasePatternOnTime.TabStop = False
        Me.gbReleasePatternOnTime.Visible = False
        '
        'rbReleasePatternOnTimeForever
        '
        Me.rbReleasePatternOnTimeForever.AutoSize = True
        Me.rbReleasePatternOnTimeForever.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReleasePatternOnTimeForever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbReleasePatternOnTimeForever.Location = New System.Drawing.Point(70, 10)
        Me.rbReleasePatternOnTimeForever.Name = "rbReleasePatternOnTimeForever"
        Me.rbReleasePatternOnTimeForever.Size = New System.Drawing.Size(70, 17)
        Me.rbReleasePatternOnTimeForever.TabIndex = 6
        Me.rbReleasePatternOnTimeForever.Text = "Forever"
        Me.rbReleasePatternOnTimeForever.UseVisualStyleBackColor = True
        '
        'rbReleasePatternOnTimeNever
        '
        Me.rbReleasePatternOnTimeNever.AutoSize = True
        Me.rbReleasePatternOnTimeNever.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReleasePatternOnTimeNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbReleasePatternOnTimeNever.Location = New System.Drawing.Point(5, 10)
        Me.rbReleasePatternOnTimeNever.Name = "rbReleasePatternOnTimeNever"
        Me.rbReleasePatternOnTimeNever.Size = New System.Drawing.Size(60, 17)
        Me.rbReleasePatternOnTimeNever.TabIndex = 5
        Me.rbReleasePatternOnTimeNever.Text = "Never"
        Me.rbReleasePatternOnTimeNever.UseVisualStyleBackColor = True
        '
        'gbReleasePatternOffTime
        '
        Me.gbReleasePatternOffTime.Controls.Add(Me.rbReleasePatternOffTimeForever)
        Me.gbReleasePatternOffTime.Controls.Add(Me.rbReleasePatternOffTimeNever)
        Me.gbReleasePatternOffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbReleasePatternOffTime.Location = New System.Drawing.Point(746, 173)
        Me.gbReleasePatternOffTime.Name = "gbReleasePatternOffTime"
        Me.gbReleasePatternOffTime.Size = New System.Drawing.Size(144, 29)
        Me.gbReleasePatternOffTime.TabIndex = 8
        Me.gbReleasePatternOffTime.TabStop = False
        '
        'rbReleasePatternOffTimeForever
        '
        Me.rbReleasePatternOffTimeForever.AutoSize = True
        Me.rbReleasePatternOffTimeForever.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReleasePatternOffTimeForever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbReleasePatternOffTimeForever.Location = New System.Drawing.Point(70, 10)
        Me.rbReleasePatternOffTimeForever.Name = "rbReleasePatternOffTimeForever"
        Me.rbReleasePatternOffTimeForever.Size = New System.Drawing.Size(70, 17)
        Me.rbReleasePatternOffTimeForever.TabIndex = 10
        Me.rbReleasePatternOffTimeForever.Text = "Forever"
        Me.rbReleasePatternOffTimeForever.UseVisualStyleBackColor = True
        '
        'rbReleasePatternOffTimeNever
        '
        Me.rbReleasePatternOffTimeNever.AutoSize = True
        Me.rbReleasePatternOffTimeNever.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReleasePatternOffTimeNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbReleasePatternOffTimeNever.Location = New System.Drawing.Point(5, 10)
        Me.rbReleasePatternOffTimeNever.Name = "rbReleasePatternOffTimeNever"
        Me.rbReleasePatternOffTimeNever.Size = New System.Drawing.Size(60, 17)
        Me.rbReleasePatternOffTimeNever.TabIndex = 9
        Me.rbReleasePatternOffTimeNever.Text = "Never"
        Me.rbReleasePatternOffTimeNever.UseVisualStyleBackColor = True
        '
        'ssPanel_Tab_Relays
        '
        Me.ssPanel_Tab_Relays.BackColor = System.Drawing.SystemColors.Control
        Me.ssPanel_Tab_Relays.Controls.Add(Me.gbRelay)
        Me.ssPanel_Tab_Relays.Location = New System.Drawing.Point(4, 22)
        Me.ssPanel_Tab_Relays.Name = "ssPanel_Tab_Relays"
        Me.ssPanel_Tab_Relays.Size = New System.Drawing.Size(907, 531)
        Me.ssPanel_Tab_Relays.TabIndex = 11
        Me.ssPanel_Tab_Relays.Text = "Relays"
        '
        'gbRelay
        '
        Me.gbRelay.BackColor = System.Drawing.SystemColors.Control
        Me.gbRelay.Controls.Add(Me.Label12)
        Me.gbRelay.Controls.Add(Me.cboRelayState4)
        Me.gbRelay.Controls.Add(Me.txtRelayName4)
        Me.gbRelay.Controls.Add(Me.cboRelayFollow4)
        Me.gbRelay.Controls.Add(Me.cboRelayInput4)
        Me.gbRelay.Controls.Add(Me.Label11)
        Me.gbRelay.Controls.Add(Me.cboRelayState3)
        Me.gbRelay.Controls.Add(Me.txtRelayName3)
        Me.gbRelay.Controls.Add(Me.cboRelayFollow3)
        Me.gbRelay.Controls.Add(Me.cboRelayInput3)
        Me.gbRelay.Controls.Add(Me.Label10)
        Me.gbRelay.Controls.Add(Me.cboRelayState2)
        Me.gbRelay.Controls.Add(Me.txtRelayName2)
        Me.gbRelay.Controls.Add(Me.cboRelayFollow2)
        Me.gbRelay.Controls.Add(Me.cboRelayInput2)
        Me.gbRelay.Controls.Add(Me.Label8)
        Me.gbRelay.Controls.Add(Me.Label7)
        Me.gbRelay.Controls.Add(Me.cboRelayState1)
        Me.gbRelay.Controls.Add(Me.txtRelayName1)
        Me.gbRelay.Controls.Add(Me.Label6)
        Me.gbRelay.Controls.Add(Me.Label40)
        Me.gbRelay.Controls.Add(Me.Label41)
        Me.gbRelay.Controls.Add(Me.cboRelayFollow1)
        Me.gbRelay.Controls.Add(Me.cboRelayInput1)
        Me.gbRelay.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRelay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbRelay.Location = New System.Drawing.Point(4, 12)
        Me.gbRelay.Name = "gbRelay"
        Me.gbRelay.Padding = New System.Windows.Forms.Padding(0)
        Me.gbRelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbRelay.Size = New System.Drawing.Size(900, 495)
        Me.gbRelay.TabIndex = 137
        Me.gbRelay.TabStop = False
        Me.gbRelay.Text = "Relay"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(732, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(161, 17)
        Me.Label12.TabIndex = 181
        Me.Label12.Text = "Relay 4"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboRelayState4
        '
        Me.cboRelayState4.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayState4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayState4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayState4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayState4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayState4.Location = New System.Drawing.Point(732, 70)
        Me.cboRelayState4.Name = "cboRelayState4"
        Me.cboRelayState4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayState4.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayState4.TabIndex = 13
        Me.cboRelayState4.Tag = "Relay 4 State"
        '
        'txtRelayName4
        '
        Me.txtRelayName4.AcceptsReturn = True
        Me.txtRelayName4.BackColor = System.Drawing.SystemColors.Window
        Me.txtRelayName4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRelayName4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelayName4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRelayName4.Location = New System.Drawing.Point(732, 248)
        Me.txtRelayName4.MaxLength = 14
        Me.txtRelayName4.Name = "txtRelayName4"
        Me.txtRelayName4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRelayName4.Size = New System.Drawing.Size(161, 20)
        Me.txtRelayName4.TabIndex = 16
        Me.txtRelayName4.Tag = "Relay 4 Title"
        '
        'cboRelayFollow4
        '
        Me.cboRelayFollow4.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayFollow4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayFollow4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayFollow4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayFollow4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayFollow4.Location = New System.Drawing.Point(732, 216)
        Me.cboRelayFollow4.Name = "cboRelayFollow4"
        Me.cboRelayFollow4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayFollow4.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayFollow4.TabIndex = 15
        Me.cboRelayFollow4.Tag = "Relay 4 Follow Logic Function"
        Me.cboRelayFollow4.Visible = False
        '
        'cboRelayInput4
        '
        Me.cboRelayInput4.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayInput4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayInput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayInput4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayInput4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayInput4.Location = New System.Drawing.Point(732, 191)
        Me.cboRelayInput4.Name = "cboRelayInput4"
        Me.cboRelayInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayInput4.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayInput4.TabIndex = 14
        Me.cboRelayInput4.Tag = "Relay 4 Input To Follow"
        Me.cboRelayInput4.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(541, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(161, 17)
        Me.Label11.TabIndex = 175
        Me.Label11.Text = "Relay 3"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboRelayState3
        '
        Me.cboRelayState3.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayState3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayState3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayState3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayState3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayState3.Location = New System.Drawing.Point(541, 70)
        Me.cboRelayState3.Name = "cboRelayState3"
        Me.cboRelayState3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayState3.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayState3.TabIndex = 9
        Me.cboRelayState3.Tag = "Relay 3 State"
        '
        'txtRelayName3
        '
        Me.txtRelayName3.AcceptsReturn = True
        Me.txtRelayName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtRelayName3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRelayName3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelayName3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRelayName3.Location = New System.Drawing.Point(541, 248)
        Me.txtRelayName3.MaxLength = 14
        Me.txtRelayName3.Name = "txtRelayName3"
        Me.txtRelayName3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRelayName3.Size = New System.Drawing.Size(161, 20)
        Me.txtRelayName3.TabIndex = 12
        Me.txtRelayName3.Tag = "Relay 3 Title"
        '
        'cboRelayFollow3
        '
        Me.cboRelayFollow3.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayFollow3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayFollow3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayFollow3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayFollow3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayFollow3.Location = New System.Drawing.Point(541, 216)
        Me.cboRelayFollow3.Name = "cboRelayFollow3"
        Me.cboRelayFollow3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayFollow3.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayFollow3.TabIndex = 11
        Me.cboRelayFollow3.Tag = "Relay 3 Follow Logic Function"
        Me.cboRelayFollow3.Visible = False
        '
        'cboRelayInput3
        '
        Me.cboRelayInput3.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayInput3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayInput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayInput3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayInput3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayInput3.Location = New System.Drawing.Point(541, 191)
        Me.cboRelayInput3.Name = "cboRelayInput3"
        Me.cboRelayInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayInput3.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayInput3.TabIndex = 10
        Me.cboRelayInput3.Tag = "Relay 3 Input To Follow"
        Me.cboRelayInput3.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(353, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(158, 17)
        Me.Label10.TabIndex = 169
        Me.Label10.Text = "Relay 2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboRelayState2
        '
        Me.cboRelayState2.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayState2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayState2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayState2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayState2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayState2.Location = New System.Drawing.Point(350, 70)
        Me.cboRelayState2.Name = "cboRelayState2"
        Me.cboRelayState2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayState2.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayState2.TabIndex = 5
        Me.cboRelayState2.Tag = "Relay 2 State"
        '
        'txtRelayName2
        '
        Me.txtRelayName2.AcceptsReturn = True
        Me.txtRelayName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtRelayName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRelayName2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelayName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRelayName2.Location = New System.Drawing.Point(350, 248)
        Me.txtRelayName2.MaxLength = 14
        Me.txtRelayName2.Name = "txtRelayName2"
        Me.txtRelayName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRelayName2.Size = New System.Drawing.Size(161, 20)
        Me.txtRelayName2.TabIndex = 8
        Me.txtRelayName2.Tag = "Relay 2 Title"
        '
        'cboRelayFollow2
        '
        Me.cboRelayFollow2.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayFollow2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayFollow2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayFollow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayFollow2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayFollow2.Location = New System.Drawing.Point(350, 216)
        Me.cboRelayFollow2.Name = "cboRelayFollow2"
        Me.cboRelayFollow2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayFollow2.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayFollow2.TabIndex = 7
        Me.cboRelayFollow2.Tag = "Relay 2 Follow Logic Function"
        Me.cboRelayFollow2.Visible = False
        '
        'cboRelayInput2
        '
        Me.cboRelayInput2.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayInput2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayInput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayInput2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayInput2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayInput2.Location = New System.Drawing.Point(350, 191)
        Me.cboRelayInput2.Name = "cboRelayInput2"
        Me.cboRelayInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayInput2.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayInput2.TabIndex = 6
        Me.cboRelayInput2.Tag = "Relay 2 Input To Follow"
        Me.cboRelayInput2.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(159, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(161, 17)
        Me.Label8.TabIndex = 157
        Me.Label8.Text = "Relay 1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(147, 17)
        Me.Label7.TabIndex = 156
        Me.Label7.Text = "Relay State"
        '
        'cboRelayState1
        '
        Me.cboRelayState1.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayState1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayState1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayState1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRelayState1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRelayState1.Location = New System.Drawing.Point(159, 70)
        Me.cboRelayState1.Name = "cboRelayState1"
        Me.cboRelayState1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRelayState1.Size = New System.Drawing.Size(161, 21)
        Me.cboRelayState1.TabIndex = 1
        Me.cboRelayState1.Tag = "Relay 1 State"
        '
        'txtRelayName1
        '
        Me.txtRelayName1.AcceptsReturn = True
        Me.txtRelayName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtRelayName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRelayName1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelayName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRelayName1.Location = New System.Drawing.Point(159, 248)
        Me.txtRelayName1.MaxLength = 14
        Me.txtRelayName1.Name = "txtRelayName1"
        Me.txtRelayName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRelayName1.Size = New System.Drawing.Size(161, 20)
        Me.txtRelayName1.TabIndex = 4
        Me.txtRelayName1.Tag = "Relay 1 Title"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 251)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(147, 17)
        Me.Label6.TabIndex = 153
        Me.Label6.Text = "Relay Title"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(6, 219)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(147, 17)
        Me.Label40.TabIndex = 152
        Me.Label40.Text = "Follow Logic Function"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(6, 194)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(147, 17)
        Me.Label41.TabIndex = 151
        Me.Label41.Text = "Input To Follow"
        Me.Label41.Visible = False
        '
        'cboRelayFollow1
        '
        Me.cboRelayFollow1.BackColor = System.Drawing.SystemColors.Window
        Me.cboRelayFollow1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRelayFollow1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelayFollow1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	End Sub
End Class
