Partial Friend Class PanelDetails
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
				Me.cboRelayFollow1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRelayFollow1.Location = New System.Drawing.Point(159, 216)
				Me.cboRelayFollow1.Name = "cboRelayFollow1"
				Me.cboRelayFollow1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRelayFollow1.Size = New System.Drawing.Size(161, 21)
				Me.cboRelayFollow1.TabIndex = 3
				Me.cboRelayFollow1.Tag = "Relay 1 Follow Logic Function"
				Me.cboRelayFollow1.Visible = False
				Me.cboRelayInput1.BackColor = System.Drawing.SystemColors.Window
				Me.cboRelayInput1.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRelayInput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRelayInput1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRelayInput1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRelayInput1.Location = New System.Drawing.Point(159, 191)
				Me.cboRelayInput1.Name = "cboRelayInput1"
				Me.cboRelayInput1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRelayInput1.Size = New System.Drawing.Size(161, 21)
				Me.cboRelayInput1.TabIndex = 2
				Me.cboRelayInput1.Tag = "Relay 1 Input To Follow"
				Me.cboRelayInput1.Visible = False
				Me.ssPanel_Tab_Zones.AutoScroll = True
				Me.ssPanel_Tab_Zones.Controls.Add(gbZone)
				Me.ssPanel_Tab_Zones.Location = New System.Drawing.Point(4, 22)
				Me.ssPanel_Tab_Zones.Name = "ssPanel_Tab_Zones"
				Me.ssPanel_Tab_Zones.Size = New System.Drawing.Size(907, 531)
				Me.ssPanel_Tab_Zones.TabIndex = 7
				Me.ssPanel_Tab_Zones.Text = "Zones"
				gbZone.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
				gbZone.BackColor = System.Drawing.SystemColors.Control
				gbZone.Controls.Add(cboHeatDetSetting)
				gbZone.Controls.Add(Label23)
				gbZone.Controls.Add(cboZoneType4)
				gbZone.Controls.Add(cboZoneType3)
				gbZone.Controls.Add(cboZoneType2)
				gbZone.Controls.Add(cboZoneType1)
				gbZone.Controls.Add(Label17)
				gbZone.Controls.Add(txtZoneName1)
				gbZone.Controls.Add(txtZoneName2)
				gbZone.Controls.Add(txtZoneName3)
				gbZone.Controls.Add(txtZoneName4)
				gbZone.Controls.Add(_Label2_29)
				gbZone.Controls.Add(_Label2_20)
				gbZone.Controls.Add(_Label2_21)
				gbZone.Controls.Add(_Label2_22)
				gbZone.Controls.Add(_Label2_23)
				gbZone.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				gbZone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
				gbZone.Location = New System.Drawing.Point(4, 12)
				gbZone.Name = "gbZone"
				gbZone.Padding = New System.Windows.Forms.Padding(0)
				gbZone.RightToLeft = System.Windows.Forms.RightToLeft.No
				gbZone.Size = New System.Drawing.Size(898, 495)
				gbZone.TabIndex = 189
				gbZone.TabStop = False
				gbZone.Text = "Zone Circuit "
				Me.cboHeatDetSetting.BackColor = System.Drawing.SystemColors.Window
				Me.cboHeatDetSetting.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboHeatDetSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboHeatDetSetting.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboHeatDetSetting.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboHeatDetSetting.Location = New System.Drawing.Point(805, 433)
				Me.cboHeatDetSetting.Name = "cboHeatDetSetting"
				Me.cboHeatDetSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboHeatDetSetting.Size = New System.Drawing.Size(88, 21)
				Me.cboHeatDetSetting.TabIndex = 9
				Me.cboHeatDetSetting.Tag = "Pritalio Heat Detector Setting"
				Label23.BackColor = System.Drawing.SystemColors.Control
				Label23.Cursor = System.Windows.Forms.Cursors.Default
				Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label23.ForeColor = System.Drawing.SystemColors.ControlText
				Label23.Location = New System.Drawing.Point(593, 438)
				Label23.Name = "Label23"
				Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label23.Size = New System.Drawing.Size(210, 17)
				Label23.TabIndex = 312
				Label23.Text = "Pritalio Heat Detector Setting"
				Me.cboZoneType4.BackColor = System.Drawing.SystemColors.Window
				Me.cboZoneType4.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboZoneType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboZoneType4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboZoneType4.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboZoneType4.Location = New System.Drawing.Point(732, 70)
				Me.cboZoneType4.Name = "cboZoneType4"
				Me.cboZoneType4.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboZoneType4.Size = New System.Drawing.Size(161, 21)
				Me.cboZoneType4.TabIndex = 7
				Me.cboZoneType4.Tag = "Zone 4 Type"
				Me.cboZoneType3.BackColor = System.Drawing.SystemColors.Window
				Me.cboZoneType3.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboZoneType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboZoneType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboZoneType3.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboZoneType3.Location = New System.Drawing.Point(541, 70)
				Me.cboZoneType3.Name = "cboZoneType3"
				Me.cboZoneType3.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboZoneType3.Size = New System.Drawing.Size(161, 21)
				Me.cboZoneType3.TabIndex = 5
				Me.cboZoneType3.Tag = "Zone 3 Type"
				Me.cboZoneType2.BackColor = System.Drawing.SystemColors.Window
				Me.cboZoneType2.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboZoneType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboZoneType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboZoneType2.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboZoneType2.Location = New System.Drawing.Point(350, 70)
				Me.cboZoneType2.Name = "cboZoneType2"
				Me.cboZoneType2.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboZoneType2.Size = New System.Drawing.Size(161, 21)
				Me.cboZoneType2.TabIndex = 3
				Me.cboZoneType2.Tag = "Zone 2 Type"
				Me.cboZoneType1.BackColor = System.Drawing.SystemColors.Window
				Me.cboZoneType1.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboZoneType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboZoneType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboZoneType1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboZoneType1.Location = New System.Drawing.Point(159, 70)
				Me.cboZoneType1.Name = "cboZoneType1"
				Me.cboZoneType1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboZoneType1.Size = New System.Drawing.Size(161, 21)
				Me.cboZoneType1.TabIndex = 1
				Me.cboZoneType1.Tag = "Zone 1 Type"
				Label17.BackColor = System.Drawing.SystemColors.Control
				Label17.Cursor = System.Windows.Forms.Cursors.Default
				Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label17.ForeColor = System.Drawing.SystemColors.ControlText
				Label17.Location = New System.Drawing.Point(6, 73)
				Label17.Name = "Label17"
				Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label17.Size = New System.Drawing.Size(195, 17)
				Label17.TabIndex = 307
				Label17.Text = "Zone Type"
				Me.txtZoneName1.AcceptsReturn = True
				Me.txtZoneName1.BackColor = System.Drawing.SystemColors.Window
				Me.txtZoneName1.Cursor = System.Windows.Forms.Cursors.IBeam
				Me.txtZoneName1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.txtZoneName1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.txtZoneName1.Location = New System.Drawing.Point(159, 248)
				Me.txtZoneName1.MaxLength = 14
				Me.txtZoneName1.Name = "txtZoneName1"
				Me.txtZoneName1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.txtZoneName1.Size = New System.Drawing.Size(161, 20)
				Me.txtZoneName1.TabIndex = 2
				Me.txtZoneName1.Tag = "Zone 1 Title"
				Me.txtZoneName2.AcceptsReturn = True
				Me.txtZoneName2.BackColor = System.Drawing.SystemColors.Window
				Me.txtZoneName2.Cursor = System.Windows.Forms.Cursors.IBeam
				Me.txtZoneName2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.txtZoneName2.ForeColor = System.Drawing.SystemColors.WindowText
				Me.txtZoneName2.Location = New System.Drawing.Point(350, 248)
				Me.txtZoneName2.MaxLength = 14
				Me.txtZoneName2.Name = "txtZoneName2"
				Me.txtZoneName2.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.txtZoneName2.Size = New System.Drawing.Size(161, 20)
				Me.txtZoneName2.TabIndex = 4
				Me.txtZoneName2.Tag = "Zone 2 Title"
				Me.txtZoneName3.AcceptsReturn = True
				Me.txtZoneName3.BackColor = System.Drawing.SystemColors.Window
				Me.txtZoneName3.Cursor = System.Windows.Forms.Cursors.IBeam
				Me.txtZoneName3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.txtZoneName3.ForeColor = System.Drawing.SystemColors.WindowText
				Me.txtZoneName3.Location = New System.Drawing.Point(541, 248)
				Me.txtZoneName3.MaxLength = 14
				Me.txtZoneName3.Name = "txtZoneName3"
				Me.txtZoneName3.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.txtZoneName3.Size = New System.Drawing.Size(161, 20)
				Me.txtZoneName3.TabIndex = 6
				Me.txtZoneName3.Tag = "Zone 3 Title"
				Me.txtZoneName4.AcceptsReturn = True
				Me.txtZoneName4.BackColor = System.Drawing.SystemColors.Window
				Me.txtZoneName4.Cursor = System.Windows.Forms.Cursors.IBeam
				Me.txtZoneName4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.txtZoneName4.ForeColor = System.Drawing.SystemColors.WindowText
				Me.txtZoneName4.Location = New System.Drawing.Point(732, 248)
				Me.txtZoneName4.MaxLength = 14
				Me.txtZoneName4.Name = "txtZoneName4"
				Me.txtZoneName4.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.txtZoneName4.Size = New System.Drawing.Size(161, 20)
				Me.txtZoneName4.TabIndex = 8
				Me.txtZoneName4.Tag = "Zone 4 Title"
				_Label2_29.BackColor = System.Drawing.SystemColors.Control
				_Label2_29.Cursor = System.Windows.Forms.Cursors.Default
				_Label2_29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label2_29.ForeColor = System.Drawing.SystemColors.ControlText
				_Label2_29.Location = New System.Drawing.Point(6, 251)
				_Label2_29.Name = "_Label2_29"
				_Label2_29.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label2_29.Size = New System.Drawing.Size(195, 17)
				_Label2_29.TabIndex = 192
				_Label2_29.Text = "Zone Title"
				_Label2_20.BackColor = System.Drawing.SystemColors.Control
				_Label2_20.Cursor = System.Windows.Forms.Cursors.Default
				_Label2_20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label2_20.ForeColor = System.Drawing.SystemColors.ControlText
				_Label2_20.Location = New System.Drawing.Point(732, 44)
				_Label2_20.Name = "_Label2_20"
				_Label2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label2_20.Size = New System.Drawing.Size(161, 17)
				_Label2_20.TabIndex = 203
				_Label2_20.Text = "Zone 4"
				_Label2_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
				_Label2_21.BackColor = System.Drawing.SystemColors.Control
				_Label2_21.Cursor = System.Windows.Forms.Cursors.Default
				_Label2_21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label2_21.ForeColor = System.Drawing.SystemColors.ControlText
				_Label2_21.Location = New System.Drawing.Point(542, 44)
				_Label2_21.Name = "_Label2_21"
				_Label2_21.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label2_21.Size = New System.Drawing.Size(160, 17)
				_Label2_21.TabIndex = 204
				_Label2_21.Text = "Zone 3"
				_Label2_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
				_Label2_22.BackColor = System.Drawing.SystemColors.Control
				_Label2_22.Cursor = System.Windows.Forms.Cursors.Default
				_Label2_22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label2_22.ForeColor = System.Drawing.SystemColors.ControlText
				_Label2_22.Location = New System.Drawing.Point(350, 44)
				_Label2_22.Name = "_Label2_22"
				_Label2_22.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label2_22.Size = New System.Drawing.Size(161, 17)
				_Label2_22.TabIndex = 199
				_Label2_22.Text = "Zone 2"
				_Label2_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
				_Label2_23.BackColor = System.Drawing.SystemColors.Control
				_Label2_23.Cursor = System.Windows.Forms.Cursors.Default
				_Label2_23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label2_23.ForeColor = System.Drawing.SystemColors.ControlText
				_Label2_23.Location = New System.Drawing.Point(159, 44)
				_Label2_23.Name = "_Label2_23"
				_Label2_23.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label2_23.Size = New System.Drawing.Size(161, 17)
				_Label2_23.TabIndex = 190
				_Label2_23.Text = "Zone 1"
				_Label2_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Me.ssPanel_Tab_RSI.BackColor = System.Drawing.SystemColors.Control
				Me.ssPanel_Tab_RSI.Controls.Add(gbRSI)
				Me.ssPanel_Tab_RSI.Location = New System.Drawing.Point(4, 22)
				Me.ssPanel_Tab_RSI.Name = "ssPanel_Tab_RSI"
				Me.ssPanel_Tab_RSI.Padding = New System.Windows.Forms.Padding(3)
				Me.ssPanel_Tab_RSI.Size = New System.Drawing.Size(907, 531)
				Me.ssPanel_Tab_RSI.TabIndex = 17
				Me.ssPanel_Tab_RSI.Text = "RSI"
				gbRSI.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
				gbRSI.BackColor = System.Drawing.SystemColors.Control
				gbRSI.Controls.Add(cboRSISupervision8)
				gbRSI.Controls.Add(cboRSISupervision7)
				gbRSI.Controls.Add(cboRSISupervision6)
				gbRSI.Controls.Add(cboRSISupervision5)
				gbRSI.Controls.Add(cboRSISupervision4)
				gbRSI.Controls.Add(cboRSISupervision3)
				gbRSI.Controls.Add(cboRSISupervision2)
				gbRSI.Controls.Add(cboRSISupervision1)
				gbRSI.Controls.Add(cboRSIDeviceType8)
				gbRSI.Controls.Add(cboRSIDeviceType7)
				gbRSI.Controls.Add(cboRSIDeviceType6)
				gbRSI.Controls.Add(cboRSIDeviceType5)
				gbRSI.Controls.Add(Label64)
				gbRSI.Controls.Add(Label65)
				gbRSI.Controls.Add(Label66)
				gbRSI.Controls.Add(Label70)
				gbRSI.Controls.Add(cboRSIDeviceType4)
				gbRSI.Controls.Add(cboRSIDeviceType3)
				gbRSI.Controls.Add(cboRSIDeviceType2)
				gbRSI.Controls.Add(cboRSIDeviceType1)
				gbRSI.Controls.Add(Label58)
				gbRSI.Controls.Add(Label59)
				gbRSI.Controls.Add(Label60)
				gbRSI.Controls.Add(Label61)
				gbRSI.Controls.Add(Label62)
				gbRSI.Controls.Add(Label63)
				gbRSI.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				gbRSI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
				gbRSI.Location = New System.Drawing.Point(4, 12)
				gbRSI.Name = "gbRSI"
				gbRSI.Padding = New System.Windows.Forms.Padding(0)
				gbRSI.RightToLeft = System.Windows.Forms.RightToLeft.No
				gbRSI.Size = New System.Drawing.Size(898, 495)
				gbRSI.TabIndex = 190
				gbRSI.TabStop = False
				gbRSI.Text = "RSI"
				Me.cboRSISupervision8.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision8.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision8.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision8.Location = New System.Drawing.Point(732, 248)
				Me.cboRSISupervision8.Name = "cboRSISupervision8"
				Me.cboRSISupervision8.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision8.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision8.TabIndex = 16
				Me.cboRSISupervision8.Tag = "RSI 8 Supervision"
				Me.cboRSISupervision7.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision7.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision7.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision7.Location = New System.Drawing.Point(541, 248)
				Me.cboRSISupervision7.Name = "cboRSISupervision7"
				Me.cboRSISupervision7.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision7.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision7.TabIndex = 14
				Me.cboRSISupervision7.Tag = "RSI 7 Supervision"
				Me.cboRSISupervision6.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision6.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision6.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision6.Location = New System.Drawing.Point(350, 248)
				Me.cboRSISupervision6.Name = "cboRSISupervision6"
				Me.cboRSISupervision6.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision6.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision6.TabIndex = 12
				Me.cboRSISupervision6.Tag = "RSI 6 Supervision"
				Me.cboRSISupervision5.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision5.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision5.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision5.Location = New System.Drawing.Point(159, 248)
				Me.cboRSISupervision5.Name = "cboRSISupervision5"
				Me.cboRSISupervision5.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision5.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision5.TabIndex = 10
				Me.cboRSISupervision5.Tag = "RSI 5 Supervision"
				Me.cboRSISupervision4.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision4.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision4.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision4.Location = New System.Drawing.Point(732, 70)
				Me.cboRSISupervision4.Name = "cboRSISupervision4"
				Me.cboRSISupervision4.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision4.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision4.TabIndex = 8
				Me.cboRSISupervision4.Tag = "RSI 4 Supervision"
				Me.cboRSISupervision3.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision3.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision3.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision3.Location = New System.Drawing.Point(541, 70)
				Me.cboRSISupervision3.Name = "cboRSISupervision3"
				Me.cboRSISupervision3.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision3.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision3.TabIndex = 6
				Me.cboRSISupervision3.Tag = "RSI 3 Supervision"
				Me.cboRSISupervision2.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision2.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision2.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision2.Location = New System.Drawing.Point(350, 70)
				Me.cboRSISupervision2.Name = "cboRSISupervision2"
				Me.cboRSISupervision2.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision2.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision2.TabIndex = 4
				Me.cboRSISupervision2.Tag = "RSI 2 Supervision"
				Me.cboRSISupervision1.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSISupervision1.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSISupervision1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSISupervision1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSISupervision1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSISupervision1.Location = New System.Drawing.Point(159, 70)
				Me.cboRSISupervision1.Name = "cboRSISupervision1"
				Me.cboRSISupervision1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSISupervision1.Size = New System.Drawing.Size(161, 21)
				Me.cboRSISupervision1.TabIndex = 2
				Me.cboRSISupervision1.Tag = "RSI 1 Supervision"
				Me.cboRSIDeviceType8.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType8.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType8.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType8.Location = New System.Drawing.Point(732, 275)
				Me.cboRSIDeviceType8.Name = "cboRSIDeviceType8"
				Me.cboRSIDeviceType8.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType8.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType8.TabIndex = 15
				Me.cboRSIDeviceType8.Tag = "RSI 8 Device Type"
				Me.cboRSIDeviceType8.Visible = False
				Me.cboRSIDeviceType7.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType7.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType7.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType7.Location = New System.Drawing.Point(541, 275)
				Me.cboRSIDeviceType7.Name = "cboRSIDeviceType7"
				Me.cboRSIDeviceType7.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType7.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType7.TabIndex = 13
				Me.cboRSIDeviceType7.Tag = "RSI 7 Device Type"
				Me.cboRSIDeviceType7.Visible = False
				Me.cboRSIDeviceType6.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType6.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType6.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType6.Location = New System.Drawing.Point(350, 275)
				Me.cboRSIDeviceType6.Name = "cboRSIDeviceType6"
				Me.cboRSIDeviceType6.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType6.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType6.TabIndex = 11
				Me.cboRSIDeviceType6.Tag = "RSI 6 Device Type"
				Me.cboRSIDeviceType6.Visible = False
				Me.cboRSIDeviceType5.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType5.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType5.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType5.Location = New System.Drawing.Point(159, 275)
				Me.cboRSIDeviceType5.Name = "cboRSIDeviceType5"
				Me.cboRSIDeviceType5.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType5.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType5.TabIndex = 9
				Me.cboRSIDeviceType5.Tag = "RSI 5 Device Type"
				Me.cboRSIDeviceType5.Visible = False
				Label64.BackColor = System.Drawing.SystemColors.Control
				Label64.Cursor = System.Windows.Forms.Cursors.Default
				Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label64.ForeColor = System.Drawing.SystemColors.ControlText
				Label64.Location = New System.Drawing.Point(732, 222)
				Label64.Name = "Label64"
				Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label64.Size = New System.Drawing.Size(161, 17)
				Label64.TabIndex = 360
				Label64.Text = "RSI 8"
				Label64.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label65.BackColor = System.Drawing.SystemColors.Control
				Label65.Cursor = System.Windows.Forms.Cursors.Default
				Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label65.ForeColor = System.Drawing.SystemColors.ControlText
				Label65.Location = New System.Drawing.Point(542, 222)
				Label65.Name = "Label65"
				Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label65.Size = New System.Drawing.Size(160, 17)
				Label65.TabIndex = 361
				Label65.Text = "RSI 7"
				Label65.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label66.BackColor = System.Drawing.SystemColors.Control
				Label66.Cursor = System.Windows.Forms.Cursors.Default
				Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label66.ForeColor = System.Drawing.SystemColors.ControlText
				Label66.Location = New System.Drawing.Point(350, 222)
				Label66.Name = "Label66"
				Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label66.Size = New System.Drawing.Size(161, 17)
				Label66.TabIndex = 359
				Label66.Text = "RSI 6"
				Label66.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label70.BackColor = System.Drawing.SystemColors.Control
				Label70.Cursor = System.Windows.Forms.Cursors.Default
				Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label70.ForeColor = System.Drawing.SystemColors.ControlText
				Label70.Location = New System.Drawing.Point(159, 222)
				Label70.Name = "Label70"
				Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label70.Size = New System.Drawing.Size(161, 17)
				Label70.TabIndex = 358
				Label70.Text = "RSI 5"
				Label70.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Me.cboRSIDeviceType4.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType4.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType4.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType4.Location = New System.Drawing.Point(732, 97)
				Me.cboRSIDeviceType4.Name = "cboRSIDeviceType4"
				Me.cboRSIDeviceType4.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType4.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType4.TabIndex = 7
				Me.cboRSIDeviceType4.Tag = "RSI 4 Device Type"
				Me.cboRSIDeviceType4.Visible = False
				Me.cboRSIDeviceType3.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType3.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType3.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType3.Location = New System.Drawing.Point(541, 97)
				Me.cboRSIDeviceType3.Name = "cboRSIDeviceType3"
				Me.cboRSIDeviceType3.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType3.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType3.TabIndex = 5
				Me.cboRSIDeviceType3.Tag = "RSI 3 Device Type"
				Me.cboRSIDeviceType3.Visible = False
				Me.cboRSIDeviceType2.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType2.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType2.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType2.Location = New System.Drawing.Point(350, 97)
				Me.cboRSIDeviceType2.Name = "cboRSIDeviceType2"
				Me.cboRSIDeviceType2.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType2.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType2.TabIndex = 3
				Me.cboRSIDeviceType2.Tag = "RSI 2 Device Type"
				Me.cboRSIDeviceType2.Visible = False
				Me.cboRSIDeviceType1.BackColor = System.Drawing.SystemColors.Window
				Me.cboRSIDeviceType1.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboRSIDeviceType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboRSIDeviceType1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboRSIDeviceType1.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboRSIDeviceType1.Location = New System.Drawing.Point(159, 97)
				Me.cboRSIDeviceType1.Name = "cboRSIDeviceType1"
				Me.cboRSIDeviceType1.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboRSIDeviceType1.Size = New System.Drawing.Size(161, 21)
				Me.cboRSIDeviceType1.TabIndex = 1
				Me.cboRSIDeviceType1.Tag = "RSI 1 Device Type"
				Me.cboRSIDeviceType1.Visible = False
				Label58.BackColor = System.Drawing.SystemColors.Control
				Label58.Cursor = System.Windows.Forms.Cursors.Default
				Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label58.ForeColor = System.Drawing.SystemColors.ControlText
				Label58.Location = New System.Drawing.Point(6, 73)
				Label58.Name = "Label58"
				Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label58.Size = New System.Drawing.Size(147, 17)
				Label58.TabIndex = 307
				Label58.Text = "RSI Supervision"
				Label59.BackColor = System.Drawing.SystemColors.Control
				Label59.Cursor = System.Windows.Forms.Cursors.Default
				Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label59.ForeColor = System.Drawing.SystemColors.ControlText
				Label59.Location = New System.Drawing.Point(6, 251)
				Label59.Name = "Label59"
				Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label59.Size = New System.Drawing.Size(195, 17)
				Label59.TabIndex = 192
				Label59.Text = "RSI Supervision"
				Label60.BackColor = System.Drawing.SystemColors.Control
				Label60.Cursor = System.Windows.Forms.Cursors.Default
				Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label60.ForeColor = System.Drawing.SystemColors.ControlText
				Label60.Location = New System.Drawing.Point(732, 44)
				Label60.Name = "Label60"
				Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label60.Size = New System.Drawing.Size(161, 17)
				Label60.TabIndex = 203
				Label60.Text = "RSI 4"
				Label60.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label61.BackColor = System.Drawing.SystemColors.Control
				Label61.Cursor = System.Windows.Forms.Cursors.Default
				Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label61.ForeColor = System.Drawing.SystemColors.ControlText
				Label61.Location = New System.Drawing.Point(542, 44)
				Label61.Name = "Label61"
				Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label61.Size = New System.Drawing.Size(160, 17)
				Label61.TabIndex = 204
				Label61.Text = "RSI 3"
				Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label62.BackColor = System.Drawing.SystemColors.Control
				Label62.Cursor = System.Windows.Forms.Cursors.Default
				Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label62.ForeColor = System.Drawing.SystemColors.ControlText
				Label62.Location = New System.Drawing.Point(350, 44)
				Label62.Name = "Label62"
				Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label62.Size = New System.Drawing.Size(161, 17)
				Label62.TabIndex = 199
				Label62.Text = "RSI 2"
				Label62.TextAlign = System.Drawing.ContentAlignment.TopCenter
				Label63.BackColor = System.Drawing.SystemColors.Control
				Label63.Cursor = System.Windows.Forms.Cursors.Default
				Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Label63.ForeColor = System.Drawing.SystemColors.ControlText
				Label63.Location = New System.Drawing.Point(159, 44)
				Label63.Name = "Label63"
				Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
				Label63.Size = New System.Drawing.Size(161, 17)
				Label63.TabIndex = 190
				Label63.Text = "RSI 1"
				Label63.TextAlign = System.Drawing.ContentAlignment.TopCenter
				fraSelectedPanels.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
				fraSelectedPanels.BackColor = System.Drawing.SystemColors.Control
				fraSelectedPanels.Controls.Add(cboSelectedPanels)
				fraSelectedPanels.Controls.Add(_Label1_14)
				fraSelectedPanels.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				fraSelectedPanels.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
				fraSelectedPanels.Location = New System.Drawing.Point(12, 40)
				fraSelectedPanels.Name = "fraSelectedPanels"
				fraSelectedPanels.Padding = New System.Windows.Forms.Padding(0)
				fraSelectedPanels.RightToLeft = System.Windows.Forms.RightToLeft.No
				fraSelectedPanels.Size = New System.Drawing.Size(907, 60)
				fraSelectedPanels.TabIndex = 307
				fraSelectedPanels.TabStop = False
				fraSelectedPanels.Text = "Panel"
				fraSelectedPanels.Visible = False
				Me.cboSelectedPanels.BackColor = System.Drawing.SystemColors.Window
				Me.cboSelectedPanels.Cursor = System.Windows.Forms.Cursors.Default
				Me.cboSelectedPanels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
				Me.cboSelectedPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.cboSelectedPanels.ForeColor = System.Drawing.SystemColors.WindowText
				Me.cboSelectedPanels.Location = New System.Drawing.Point(105, 24)
				Me.cboSelectedPanels.Name = "cboSelectedPanels"
				Me.cboSelectedPanels.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.cboSelectedPanels.Size = New System.Drawing.Size(307, 21)
				Me.cboSelectedPanels.TabIndex = 308
				Me.cboSelectedPanels.Tag = "Selected Panel"
				_Label1_14.BackColor = System.Drawing.SystemColors.Control
				_Label1_14.Cursor = System.Windows.Forms.Cursors.Default
				_Label1_14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				_Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
				_Label1_14.Location = New System.Drawing.Point(6, 24)
				_Label1_14.Name = "_Label1_14"
				_Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
				_Label1_14.Size = New System.Drawing.Size(113, 21)
				_Label1_14.TabIndex = 309
				_Label1_14.Text = "Select Panel"
				_Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
				Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
				Me.BackColor = System.Drawing.SystemColors.Control
				Me.ClientSize = New System.Drawing.Size(929, 625)
				Me.ControlBox = False
				Me.Controls.Add(frmResize)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
				Me.ForeColor = System.Drawing.Color.Black
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
				Me.Location = New System.Drawing.Point(11, 30)
				Me.MaximizeBox = False
				Me.Name = "PanelDetails"
				Me.RightToLeft = System.Windows.Forms.RightToLeft.No
				Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
				Me.Text = "Panel Configuration Details"
				frmResize.ResumeLayout(False)
				ssPanel.ResumeLayout(False)
				ssPanel_Tab_Details.ResumeLayout(False)
				gbPanelDetails.ResumeLayout(False)
				gbPanelDetails.PerformLayout()
				gbDSTBack.ResumeLayout(False)
				CType(txtDSTBackHour, System.ComponentModel.ISupportInitialize).EndInit()
				gbDSTForward.ResumeLayout(False)
				CType(txtDSTForwHour, System.ComponentModel.ISupportInitialize).EndInit()
				gbNonConfigFields.ResumeLayout(False)
				gbNonConfigFields.PerformLayout()
				ssPanel_Tab_Outputs.ResumeLayout(False)
				gbPanelOutput.ResumeLayout(False)
				gbPanelOutput.PerformLayout()
				gbUserPat.ResumeLayout(False)
				ssPanel_Tab_Inputs.ResumeLayout(False)
				gbMonInput.ResumeLayout(False)
				gbMonInput.PerformLayout()
				ssPanel_Tab_Release.ResumeLayout(False)
				gbRelease.ResumeLayout(False)
				gbExtract.ResumeLayout(False)
				CType(txtExtractOnTime, System.ComponentModel.ISupportInitialize).EndInit()
				CType(txtReleasePatternOffTime, System.ComponentModel.ISupportInitialize).EndInit()
				CType(txtReleasePatternOnTime, System.ComponentModel.ISupportInitialize).EndInit()
				CType(txtResetInhibitTime, System.ComponentModel.ISupportInitialize).EndInit()
				CType(txtReleaseDelayTime, System.ComponentModel.ISupportInitialize).EndInit()
				gbReleasePatternOnTime.ResumeLayout(False)
				gbReleasePatternOnTime.PerformLayout()
				gbReleasePatternOffTime.ResumeLayout(False)
				gbReleasePatternOffTime.PerformLayout()
				ssPanel_Tab_Relays.ResumeLayout(False)
				gbRelay.ResumeLayout(False)
				gbRelay.PerformLayout()
				ssPanel_Tab_Zones.ResumeLayout(False)
				gbZone.ResumeLayout(False)
				gbZone.PerformLayout()
				ssPanel_Tab_RSI.ResumeLayout(False)
				gbRSI.ResumeLayout(False)
				fraSelectedPanels.ResumeLayout(False)
				Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
