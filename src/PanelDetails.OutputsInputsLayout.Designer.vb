Partial Class PanelDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'gbNonConfigFields
        '
        Me.gbNonConfigFields.Location = New System.Drawing.Point(9, 261)
        Me.gbNonConfigFields.Name = "gbNonConfigFields"
        Me.gbNonConfigFields.Size = New System.Drawing.Size(289, 209)
        Me.gbNonConfigFields.TabIndex = 308
        Me.gbNonConfigFields.TabStop = False
        Me.gbNonConfigFields.Text = "Non-Configurable from OSP"
        '
        'lblTellTaleFlag
        '
        Me.lblTellTaleFlag.BackColor = System.Drawing.Color.White
        Me.lblTellTaleFlag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTellTaleFlag.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTellTaleFlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTellTaleFlag.ForeColor = System.Drawing.Color.Gray
        Me.lblTellTaleFlag.Location = New System.Drawing.Point(122, 75)
        Me.lblTellTaleFlag.Name = "lblTellTaleFlag"
        Me.lblTellTaleFlag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTellTaleFlag.Size = New System.Drawing.Size(161, 19)
        Me.lblTellTaleFlag.TabIndex = 306
        Me.lblTellTaleFlag.Text = "this is label"
        '
        'lblSoftwareVersion
        '
        Me.lblSoftwareVersion.BackColor = System.Drawing.Color.White
        Me.lblSoftwareVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSoftwareVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftwareVersion.ForeColor = System.Drawing.Color.Gray
        Me.lblSoftwareVersion.Location = New System.Drawing.Point(122, 23)
        Me.lblSoftwareVersion.Name = "lblSoftwareVersion"
        Me.lblSoftwareVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSoftwareVersion.Size = New System.Drawing.Size(161, 19)
        Me.lblSoftwareVersion.TabIndex = 305
        Me.lblSoftwareVersion.Text = "this is label"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(11, 73)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(94, 28)
        Me.Label48.TabIndex = 304
        Me.Label48.Text = "Tell Tale LED State"
        '
        'cboTellTaleLEDFlag
        '
        Me.cboTellTaleLEDFlag.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboTellTaleLEDFlag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTellTaleLEDFlag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboTellTaleLEDFlag.Enabled = False
        Me.cboTellTaleLEDFlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTellTaleLEDFlag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboTellTaleLEDFlag.Items.AddRange(New Object() {"English", "Spanish"})
        Me.cboTellTaleLEDFlag.Location = New System.Drawing.Point(123, 74)
        Me.cboTellTaleLEDFlag.Name = "cboTellTaleLEDFlag"
        Me.cboTellTaleLEDFlag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTellTaleLEDFlag.Size = New System.Drawing.Size(161, 21)
        Me.cboTellTaleLEDFlag.TabIndex = 302
        Me.cboTellTaleLEDFlag.Tag = "Tell Tale LED State"
        Me.cboTellTaleLEDFlag.Visible = False
        '
        'txtSoftwareVersion
        '
        Me.txtSoftwareVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSoftwareVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtSoftwareVersion.Enabled = False
        Me.txtSoftwareVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoftwareVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSoftwareVersion.Location = New System.Drawing.Point(123, 22)
        Me.txtSoftwareVersion.Name = "txtSoftwareVersion"
        Me.txtSoftwareVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSoftwareVersion.Size = New System.Drawing.Size(161, 21)
        Me.txtSoftwareVersion.TabIndex = 301
        Me.txtSoftwareVersion.Tag = "Firmware Ver Number"
        Me.txtSoftwareVersion.Visible = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(11, 22)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(99, 30)
        Me._Label1_0.TabIndex = 303
        Me._Label1_0.Text = "Firmware Ver Number"
        '
        'ssPanel_Tab_Outputs
        '
        Me.ssPanel_Tab_Outputs.AutoScroll = True
        Me.ssPanel_Tab_Outputs.Controls.Add(Me.gbPanelOutput)
        Me.ssPanel_Tab_Outputs.Location = New System.Drawing.Point(4, 22)
        Me.ssPanel_Tab_Outputs.Name = "ssPanel_Tab_Outputs"
        Me.ssPanel_Tab_Outputs.Size = New System.Drawing.Size(907, 531)
        Me.ssPanel_Tab_Outputs.TabIndex = 5
        Me.ssPanel_Tab_Outputs.Text = "Monitored Outputs"
        '
        'gbPanelOutput
        '
        Me.gbPanelOutput.Controls.Add(Me.gbUserPat)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputFunction3)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputFunction2)
        Me.gbPanelOutput.Controls.Add(Me.Label29)
        Me.gbPanelOutput.Controls.Add(Me.Label28)
        Me.gbPanelOutput.Controls.Add(Me.Label27)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputPatternType3)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputSilencingType3)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputState3)
        Me.gbPanelOutput.Controls.Add(Me.txtOutputName3)
        Me.gbPanelOutput.Controls.Add(Me.Label14)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputPatternType2)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputFunction1)
        Me.gbPanelOutput.Controls.Add(Me.Label69)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputSilencingType2)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputPatternType1)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputState2)
        Me.gbPanelOutput.Controls.Add(Me.Label68)
        Me.gbPanelOutput.Controls.Add(Me.txtOutputName2)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputSilencingType1)
        Me.gbPanelOutput.Controls.Add(Me.Label2)
        Me.gbPanelOutput.Controls.Add(Me.cboOutputState1)
        Me.gbPanelOutput.Controls.Add(Me.txtOutputName1)
        Me.gbPanelOutput.Controls.Add(Me.Label67)
        Me.gbPanelOutput.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPanelOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbPanelOutput.Location = New System.Drawing.Point(4, 12)
        Me.gbPanelOutput.Name = "gbPanelOutput"
        Me.gbPanelOutput.Size = New System.Drawing.Size(900, 495)
        Me.gbPanelOutput.TabIndex = 162
        Me.gbPanelOutput.TabStop = False
        Me.gbPanelOutput.Text = "Monitored Outputs"
        '
        'gbUserPat
        '
        Me.gbUserPat.Controls.Add(Me.btnUP1)
        Me.gbUserPat.Controls.Add(Me.btnUP4)
        Me.gbUserPat.Controls.Add(Me.btnUP3)
        Me.gbUserPat.Controls.Add(Me.btnUP2)
        Me.gbUserPat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUserPat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbUserPat.Location = New System.Drawing.Point(6, 419)
        Me.gbUserPat.Name = "gbUserPat"
        Me.gbUserPat.Size = New System.Drawing.Size(889, 70)
        Me.gbUserPat.TabIndex = 193
        Me.gbUserPat.TabStop = False
        Me.gbUserPat.Text = "User Patterns"
        '
        'btnUP1
        '
        Me.btnUP1.ForeColor = System.Drawing.Color.Black
        Me.btnUP1.Location = New System.Drawing.Point(8, 21)
        Me.btnUP1.Name = "btnUP1"
        Me.btnUP1.Size = New System.Drawing.Size(150, 35)
        Me.btnUP1.TabIndex = 16
        Me.btnUP1.Text = "User 1 Pattern"
        Me.btnUP1.UseVisualStyleBackColor = True
        '
        'btnUP4
        '
        Me.btnUP4.ForeColor = System.Drawing.Color.Black
        Me.btnUP4.Location = New System.Drawing.Point(731, 21)
        Me.btnUP4.Name = "btnUP4"
        Me.btnUP4.Size = New System.Drawing.Size(150, 35)
        Me.btnUP4.TabIndex = 19
        Me.btnUP4.Text = "User 4 Pattern"
        Me.btnUP4.UseVisualStyleBackColor = True
        '
        'btnUP3
        '
        Me.btnUP3.ForeColor = System.Drawing.Color.Black
        Me.btnUP3.Location = New System.Drawing.Point(490, 21)
        Me.btnUP3.Name = "btnUP3"
        Me.btnUP3.Size = New System.Drawing.Size(150, 35)
        Me.btnUP3.TabIndex = 18
        Me.btnUP3.Text = "User 3 Pattern"
        Me.btnUP3.UseVisualStyleBackColor = True
        '
        'btnUP2
        '
        Me.btnUP2.ForeColor = System.Drawing.Color.Black
        Me.btnUP2.Location = New System.Drawing.Point(249, 21)
        Me.btnUP2.Name = "btnUP2"
        Me.btnUP2.Size = New System.Drawing.Size(150, 35)
        Me.btnUP2.TabIndex = 17
        Me.btnUP2.Text = "User 2 Pattern"
        Me.btnUP2.UseVisualStyleBackColor = True
        '
        'cboOutputFunction3
        '
        Me.cboOutputFunction3.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputFunction3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputFunction3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputFunction3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputFunction3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputFunction3.Location = New System.Drawing.Point(734, 70)
        Me.cboOutputFunction3.Name = "cboOutputFunction3"
        Me.cboOutputFunction3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputFunction3.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputFunction3.TabIndex = 11
        Me.cboOutputFunction3.Tag = "Output 3 Function"
        '
        'cboOutputFunction2
        '
        Me.cboOutputFunction2.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputFunction2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputFunction2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputFunction2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputFunction2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputFunction2.Location = New System.Drawing.Point(466, 70)
        Me.cboOutputFunction2.Name = "cboOutputFunction2"
        Me.cboOutputFunction2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputFunction2.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputFunction2.TabIndex = 6
        Me.cboOutputFunction2.Tag = "Output 2 Function"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(735, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(160, 17)
        Me.Label29.TabIndex = 190
        Me.Label29.Text = "Output 3"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(464, 44)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(160, 17)
        Me.Label28.TabIndex = 189
        Me.Label28.Text = "Output 2"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(199, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(160, 17)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "Output 1"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboOutputPatternType3
        '
        Me.cboOutputPatternType3.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputPatternType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputPatternType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputPatternType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputPatternType3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputPatternType3.Location = New System.Drawing.Point(734, 222)
        Me.cboOutputPatternType3.Name = "cboOutputPatternType3"
        Me.cboOutputPatternType3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputPatternType3.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputPatternType3.TabIndex = 13
        Me.cboOutputPatternType3.Tag = "Output 3 Pattern Type"
        '
        'cboOutputSilencingType3
        '
        Me.cboOutputSilencingType3.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputSilencingType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputSilencingType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputSilencingType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputSilencingType3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputSilencingType3.Location = New System.Drawing.Point(734, 298)
        Me.cboOutputSilencingType3.Name = "cboOutputSilencingType3"
        Me.cboOutputSilencingType3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputSilencingType3.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputSilencingType3.TabIndex = 14
        Me.cboOutputSilencingType3.Tag = "Output 3 Silenceable Setting"
        '
        'cboOutputState3
        '
        Me.cboOutputState3.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputState3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputState3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputState3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputState3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputState3.Location = New System.Drawing.Point(734, 146)
        Me.cboOutputState3.Name = "cboOutputState3"
        Me.cboOutputState3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputState3.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputState3.TabIndex = 12
        Me.cboOutputState3.Tag = "Output 3 State"
        '
        'txtOutputName3
        '
        Me.txtOutputName3.AcceptsReturn = True
        Me.txtOutputName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutputName3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutputName3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputName3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutputName3.Location = New System.Drawing.Point(734, 374)
        Me.txtOutputName3.MaxLength = 14
        Me.txtOutputName3.Name = "txtOutputName3"
        Me.txtOutputName3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutputName3.Size = New System.Drawing.Size(161, 20)
        Me.txtOutputName3.TabIndex = 15
        Me.txtOutputName3.Tag = "Output 3 Title"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(6, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(183, 17)
        Me.Label14.TabIndex = 179
        Me.Label14.Text = "Output Function"
        '
        'cboOutputPatternType2
        '
        Me.cboOutputPatternType2.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputPatternType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputPatternType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputPatternType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputPatternType2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputPatternType2.Location = New System.Drawing.Point(466, 222)
        Me.cboOutputPatternType2.Name = "cboOutputPatternType2"
        Me.cboOutputPatternType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputPatternType2.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputPatternType2.TabIndex = 8
        Me.cboOutputPatternType2.Tag = "Output 2 Pattern Type"
        '
        'cboOutputFunction1
        '
        Me.cboOutputFunction1.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputFunction1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputFunction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputFunction1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputFunction1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputFunction1.Location = New System.Drawing.Point(198, 70)
        Me.cboOutputFunction1.Name = "cboOutputFunction1"
        Me.cboOutputFunction1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputFunction1.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputFunction1.TabIndex = 1
        Me.cboOutputFunction1.Tag = "Output 1 Function"
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.Control
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(6, 225)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(183, 17)
        Me.Label69.TabIndex = 177
        Me.Label69.Text = "Output Pattern"
        '
        'cboOutputSilencingType2
        '
        Me.cboOutputSilencingType2.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputSilencingType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputSilencingType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputSilencingType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputSilencingType2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputSilencingType2.Location = New System.Drawing.Point(466, 298)
        Me.cboOutputSilencingType2.Name = "cboOutputSilencingType2"
        Me.cboOutputSilencingType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputSilencingType2.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputSilencingType2.TabIndex = 9
        Me.cboOutputSilencingType2.Tag = "Output 2 Silenceable Setting"
        '
        'cboOutputPatternType1
        '
        Me.cboOutputPatternType1.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputPatternType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputPatternType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputPatternType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputPatternType1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputPatternType1.Location = New System.Drawing.Point(198, 222)
        Me.cboOutputPatternType1.Name = "cboOutputPatternType1"
        Me.cboOutputPatternType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputPatternType1.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputPatternType1.TabIndex = 3
        Me.cboOutputPatternType1.Tag = "Output 1 Pattern Type"
        '
        'cboOutputState2
        '
        Me.cboOutputState2.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputState2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputState2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputState2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputState2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputState2.Location = New System.Drawing.Point(466, 146)
        Me.cboOutputState2.Name = "cboOutputState2"
        Me.cboOutputState2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputState2.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputState2.TabIndex = 7
        Me.cboOutputState2.Tag = "Output 2 State"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.Control
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(6, 301)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(183, 17)
        Me.Label68.TabIndex = 175
        Me.Label68.Text = "Output Silenceable Setting"
        '
        'txtOutputName2
        '
        Me.txtOutputName2.AcceptsReturn = True
        Me.txtOutputName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutputName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutputName2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutputName2.Location = New System.Drawing.Point(466, 374)
        Me.txtOutputName2.MaxLength = 14
        Me.txtOutputName2.Name = "txtOutputName2"
        Me.txtOutputName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutputName2.Size = New System.Drawing.Size(161, 20)
        Me.txtOutputName2.TabIndex = 10
        Me.txtOutputName2.Tag = "Output 2 Title"
        '
        'cboOutputSilencingType1
        '
        Me.cboOutputSilencingType1.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputSilencingType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputSilencingType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputSilencingType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputSilencingType1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputSilencingType1.Location = New System.Drawing.Point(198, 298)
        Me.cboOutputSilencingType1.Name = "cboOutputSilencingType1"
        Me.cboOutputSilencingType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputSilencingType1.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputSilencingType1.TabIndex = 4
        Me.cboOutputSilencingType1.Tag = "Output 1 Silenceable Setting"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(183, 17)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "Output State"
        '
        'cboOutputState1
        '
        Me.cboOutputState1.BackColor = System.Drawing.SystemColors.Window
        Me.cboOutputState1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputState1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputState1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputState1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputState1.Location = New System.Drawing.Point(198, 146)
        Me.cboOutputState1.Name = "cboOutputState1"
        Me.cboOutputState1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputState1.Size = New System.Drawing.Size(161, 21)
        Me.cboOutputState1.TabIndex = 2
        Me.cboOutputState1.Tag = "Output 1 State"
        '
        'txtOutputName1
        '
        Me.txtOutputName1.AcceptsReturn = True
        Me.txtOutputName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutputName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutputName1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutputName1.Location = New System.Drawing.Point(198, 374)
        Me.txtOutputName1.MaxLength = 14
        Me.txtOutputName1.Name = "txtOutputName1"
        Me.txtOutputName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutputName1.Size = New System.Drawing.Size(161, 20)
        Me.txtOutputName1.TabIndex = 5
        Me.txtOutputName1.Tag = "Output 1 Title"
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(6, 377)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(183, 17)
        Me.Label67.TabIndex = 164
        Me.Label67.Text = "Output Title"
        '
        'ssPanel_Tab_Inputs
        '
        Me.ssPanel_Tab_Inputs.AutoScroll = True
        Me.ssPanel_Tab_Inputs.Controls.Add(Me.gbMonInput)
        Me.ssPanel_Tab_Inputs.Location = New System.Drawing.Point(4, 22)
        Me.ssPanel_Tab_Inputs.Name = "ssPanel_Tab_Inputs"
        Me.ssPanel_Tab_Inputs.Size = New System.Drawing.Size(907, 531)
        Me.ssPanel_Tab_Inputs.TabIndex = 4
        Me.ssPanel_Tab_Inputs.Text = "Monitored Inputs"
        '
        'gbMonInput
        '
        Me.gbMonInput.BackColor = System.Drawing.SystemColors.Control
        Me.gbMonInput.Controls.Add(Me.lblMonInputType5)
        Me.gbMonInput.Controls.Add(Me.lblMonInputType4)
        Me.gbMonInput.Controls.Add(Me.lblMonInputType3)
        Me.gbMonInput.Controls.Add(Me.lblMonInputType2)
        Me.gbMonInput.Controls.Add(Me.lblMonInputType1)
        Me.gbMonInput.Controls.Add(Me.cboMonInputType5)
        Me.gbMonInput.Controls.Add(Me.cboMonInputType4)
        Me.gbMonInput.Controls.Add(Me.cboMonInputType3)
        Me.gbMonInput.Controls.Add(Me.cboMonInputType2)
        Me.gbMonInput.Controls.Add(Me.cboMonInputType1)
        Me.gbMonInput.Controls.Add(Me.cboMonInputConn5)
        Me.gbMonInput.Controls.Add(Me.cboMonInputConn4)
        Me.gbMonInput.Controls.Add(Me.cboMonInputConn3)
        Me.gbMonInput.Controls.Add(Me.cboMonInputConn2)
        Me.gbMonInput.Controls.Add(Me.cboMonInputConn1)
        Me.gbMonInput.Controls.Add(Me.Label37)
        Me.gbMonInput.Controls.Add(Me.Label36)
        Me.gbMonInput.Controls.Add(Me.Label35)
        Me.gbMonInput.Controls.Add(Me.Label34)
        Me.gbMonInput.Controls.Add(Me.Label33)
        Me.gbMonInput.Controls.Add(Me.txtMonInputName5)
        Me.gbMonInput.Controls.Add(Me.txtMonInputName4)
        Me.gbMonInput.Controls.Add(Me.Label30)
        Me.gbMonInput.Controls.Add(Me.Label31)
        Me.gbMonInput.Controls.Add(Me.Label32)
        Me.gbMonInput.Controls.Add(Me.txtMonInputName3)
        Me.gbMonInput.Controls.Add(Me.txtMonInputName2)
        Me.gbMonInput.Controls.Add(Me.txtMonInputName1)
        Me.gbMonInput.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMonInput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbMonInput.Location = New System.Drawing.Point(4, 12)
        Me.gbMonInput.Name = "gbMonInput"
        Me.gbMonInput.Padding = New System.Windows.Forms.Padding(0)
        Me.gbMonInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbMonInput.Size = New System.Drawing.Size(900, 495)
        Me.gbMonInput.TabIndex = 132
        Me.gbMonInput.TabStop = False
        Me.gbMonInput.Text = "Monitored Inputs"
        '
        'lblMonInputType5
        '
        Me.lblMonInputType5.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonInputType5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonInputType5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputType5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonInputType5.Location = New System.Drawing.Point(745, 65)
        Me.lblMonInputType5.Name = "lblMonInputType5"
        Me.lblMonInputType5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonInputType5.Size = New System.Drawing.Size(145, 30)
        Me.lblMonInputType5.TabIndex = 198
        Me.lblMonInputType5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMonInputType4
        '
        Me.lblMonInputType4.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonInputType4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonInputType4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputType4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonInputType4.Location = New System.Drawing.Point(585, 65)
        Me.lblMonInputType4.Name = "lblMonInputType4"
        Me.lblMonInputType4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonInputType4.Size = New System.Drawing.Size(145, 30)
        Me.lblMonInputType4.TabIndex = 197
        Me.lblMonInputType4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMonInputType3
        '
        Me.lblMonInputType3.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonInputType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonInputType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputType3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonInputType3.Location = New System.Drawing.Point(425, 65)
        Me.lblMonInputType3.Name = "lblMonInputType3"
        Me.lblMonInputType3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonInputType3.Size = New System.Drawing.Size(145, 30)
        Me.lblMonInputType3.TabIndex = 196
        Me.lblMonInputType3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMonInputType2
        '
        Me.lblMonInputType2.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonInputType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonInputType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputType2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonInputType2.Location = New System.Drawing.Point(264, 65)
        Me.lblMonInputType2.Name = "lblMonInputType2"
        Me.lblMonInputType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonInputType2.Size = New System.Drawing.Size(145, 30)
        Me.lblMonInputType2.TabIndex = 195
        Me.lblMonInputType2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMonInputType1
        '
        Me.lblMonInputType1.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonInputType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonInputType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputType1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonInputType1.Location = New System.Drawing.Point(105, 65)
        Me.lblMonInputType1.Name = "lblMonInputType1"
        Me.lblMonInputType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonInputType1.Size = New System.Drawing.Size(145, 30)
        Me.lblMonInputType1.TabIndex = 194
        Me.lblMonInputType1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboMonInputType5
        '
        Me.cboMonInputType5.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputType5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputType5.DropDownWidth = 200
        Me.cboMonInputType5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputType5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputType5.Location = New System.Drawing.Point(745, 98)
        Me.cboMonInputType5.Name = "cboMonInputType5"
        Me.cboMonInputType5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputType5.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputType5.TabIndex = 13
        Me.cboMonInputType5.Tag = "Input 5 Type"
        '
        'cboMonInputType4
        '
        Me.cboMonInputType4.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputType4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputType4.DropDownWidth = 200
        Me.cboMonInputType4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputType4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputType4.Location = New System.Drawing.Point(585, 98)
        Me.cboMonInputType4.Name = "cboMonInputType4"
        Me.cboMonInputType4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputType4.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputType4.TabIndex = 10
        Me.cboMonInputType4.Tag = "Input 4 Type"
        '
        'cboMonInputType3
        '
        Me.cboMonInputType3.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputType3.DropDownWidth = 200
        Me.cboMonInputType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputType3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputType3.Location = New System.Drawing.Point(425, 98)
        Me.cboMonInputType3.Name = "cboMonInputType3"
        Me.cboMonInputType3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputType3.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputType3.TabIndex = 7
        Me.cboMonInputType3.Tag = "Input 3 Type"
        '
        'cboMonInputType2
        '
        Me.cboMonInputType2.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputType2.DropDownWidth = 200
        Me.cboMonInputType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputType2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputType2.Location = New System.Drawing.Point(265, 98)
        Me.cboMonInputType2.Name = "cboMonInputType2"
        Me.cboMonInputType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputType2.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputType2.TabIndex = 4
        Me.cboMonInputType2.Tag = "Input 2 Type"
        '
        'cboMonInputType1
        '
        Me.cboMonInputType1.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputType1.DropDownWidth = 200
        Me.cboMonInputType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputType1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputType1.Location = New System.Drawing.Point(105, 98)
        Me.cboMonInputType1.Name = "cboMonInputType1"
        Me.cboMonInputType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputType1.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputType1.TabIndex = 1
        Me.cboMonInputType1.Tag = "Input 1 Type"
        '
        'cboMonInputConn5
        '
        Me.cboMonInputConn5.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputConn5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputConn5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputConn5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputConn5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputConn5.Location = New System.Drawing.Point(745, 271)
        Me.cboMonInputConn5.Name = "cboMonInputConn5"
        Me.cboMonInputConn5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputConn5.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputConn5.TabIndex = 14
        Me.cboMonInputConn5.Tag = "Input 5 Connection type"
        '
        'cboMonInputConn4
        '
        Me.cboMonInputConn4.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputConn4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputConn4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputConn4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputConn4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputConn4.Location = New System.Drawing.Point(585, 271)
        Me.cboMonInputConn4.Name = "cboMonInputConn4"
        Me.cboMonInputConn4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputConn4.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputConn4.TabIndex = 11
        Me.cboMonInputConn4.Tag = "Input 4 Connection type"
        '
        'cboMonInputConn3
        '
        Me.cboMonInputConn3.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputConn3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputConn3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputConn3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputConn3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputConn3.Location = New System.Drawing.Point(425, 271)
        Me.cboMonInputConn3.Name = "cboMonInputConn3"
        Me.cboMonInputConn3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputConn3.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputConn3.TabIndex = 8
        Me.cboMonInputConn3.Tag = "Input 3 Connection type"
        '
        'cboMonInputConn2
        '
        Me.cboMonInputConn2.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputConn2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputConn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputConn2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputConn2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputConn2.Location = New System.Drawing.Point(265, 271)
        Me.cboMonInputConn2.Name = "cboMonInputConn2"
        Me.cboMonInputConn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputConn2.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputConn2.TabIndex = 5
        Me.cboMonInputConn2.Tag = "Input 2 Connection type"
        '
        'cboMonInputConn1
        '
        Me.cboMonInputConn1.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonInputConn1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonInputConn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonInputConn1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonInputConn1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonInputConn1.Location = New System.Drawing.Point(105, 271)
        Me.cboMonInputConn1.Name = "cboMonInputConn1"
        Me.cboMonInputConn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonInputConn1.Size = New System.Drawing.Size(150, 21)
        Me.cboMonInputConn1.TabIndex = 2
        Me.cboMonInputConn1.Tag = "Input 1 Connection type"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(745, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(150, 17)
        Me.Label37.TabIndex = 193
        Me.Label37.Text = "Input 5"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(582, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(148, 17)
        Me.Label36.TabIndex = 192
        Me.Label36.Text = "Input 4"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(423, 44)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(147, 17)
        Me.Label35.TabIndex = 191
        Me.Label35.Text = "Input 3"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(264, 44)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(148, 17)
        Me.Label34.TabIndex = 190
        Me.Label34.Text = "Input 2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(105, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(147, 17)
        Me.Label33.TabIndex = 189
        Me.Label33.Text = "Input 1"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtMonInputName5
        '
        Me.txtMonInputName5.AcceptsReturn = True
        Me.txtMonInputName5.BackColor = System.Drawing.SystemColors.Window
        Me.txtMonInputName5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonInputName5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonInputName5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMonInputName5.Location = New System.Drawing.Point(745, 445)
        Me.txtMonInputName5.MaxLength = 14
        Me.txtMonInputName5.Name = "txtMonInputName5"
        Me.txtMonInputName5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonInputName5.Size = New System.Drawing.Size(150, 20)
        Me.txtMonInputName5.TabIndex = 15
        Me.txtMonInputName5.Tag = "Input 5 Title"
        '
        'txtMonInputName4
        '
        Me.txtMonInputName4.AcceptsReturn = True
        Me.txtMonInputName4.BackColor = System.Drawing.SystemColors.Window
        Me.txtMonInputName4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonInputName4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonInputName4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMonInputName4.Location = New System.Drawing.Point(585, 445)
        Me.txtMonInputName4.MaxLength = 14
        Me.txtMonInputName4.Name = "txtMonInputName4"
        Me.txtMonInputName4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonInputName4.Size = New System.Drawing.Size(150, 20)
        Me.txtMonInputName4.TabIndex = 12
        Me.txtMonInputName4.Tag = "Input 4 Title"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(6, 101)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(90, 17)
        Me.Label30.TabIndex = 182
        Me.Label30.Text = "Input Type"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(6, 448)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(90, 17)
        Me.Label31.TabIndex = 181
        Me.Label31.Text = "Input Title"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(6, 264)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(79, 49)
        Me.Label32.TabIndex = 180
        Me.Label32.Text = "Input Connection Type"
        '
        'txtMonInputName3
        '
        Me.txtMonInputName3.AcceptsReturn = True
        Me.txtMonInputName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtMonInputName3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonInputName3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonInputName3.ForeColor = System.Drawing.SystemColors.WindowText
    End Sub

End Class
