Partial Friend Class PanelDetails
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.frmResize = New System.Windows.Forms.Panel
		Me.ssPanel = New System.Windows.Forms.TabControl
		Me.ssPanel_Tab_Details = New System.Windows.Forms.TabPage
		Me.gbPanelDetails = New System.Windows.Forms.GroupBox
		Me.Label56 = New System.Windows.Forms.Label
		Me.cboAux1PwrSwitched = New System.Windows.Forms.ComboBox
		Me.Label55 = New System.Windows.Forms.Label
		Me.cboAux2PwrSwitched = New System.Windows.Forms.ComboBox
		Me.gbDSTBack = New System.Windows.Forms.GroupBox
		Me.txtDSTBackHour = New System.Windows.Forms.NumericUpDown
		Me.Label54 = New System.Windows.Forms.Label
		Me.Label49 = New System.Windows.Forms.Label
		Me.Label50 = New System.Windows.Forms.Label
		Me.Label51 = New System.Windows.Forms.Label
		Me.Label52 = New System.Windows.Forms.Label
		Me.cboDSTBackWeekNum = New System.Windows.Forms.ComboBox
		Me.cboDSTBackDay = New System.Windows.Forms.ComboBox
		Me.cboDSTBackMonth = New System.Windows.Forms.ComboBox
		Me.gbDSTForward = New System.Windows.Forms.GroupBox
		Me.txtDSTForwHour = New System.Windows.Forms.NumericUpDown
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.cboDSTForwWeekNum = New System.Windows.Forms.ComboBox
		Me.cboDSTForwDay = New System.Windows.Forms.ComboBox
		Me.cboDSTForwMonth = New System.Windows.Forms.ComboBox
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.txtEngr_Access_Code = New System.Windows.Forms.TextBox
		Me.Label39 = New System.Windows.Forms.Label
		Me.txtSupr_Access_Code = New System.Windows.Forms.TextBox
		Me.Label38 = New System.Windows.Forms.Label
		Me.cboDSTOnOff = New System.Windows.Forms.ComboBox
		Me.txtDisplayLine2 = New System.Windows.Forms.TextBox
		Me.txtDisplayLine3 = New System.Windows.Forms.TextBox
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.cboDateFormat = New System.Windows.Forms.ComboBox
		Me.txtUser_Access_Code = New System.Windows.Forms.TextBox
		Me.cboLanguage = New System.Windows.Forms.ComboBox
		Me.txtPanelName = New System.Windows.Forms.TextBox
		Me.gbNonConfigFields = New System.Windows.Forms.GroupBox
		Me.lblTellTaleFlag = New System.Windows.Forms.Label
		Me.lblSoftwareVersion = New System.Windows.Forms.Label
		Me.Label48 = New System.Windows.Forms.Label
		Me.cboTellTaleLEDFlag = New System.Windows.Forms.ComboBox
		Me.txtSoftwareVersion = New System.Windows.Forms.TextBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.ssPanel_Tab_Outputs = New System.Windows.Forms.TabPage
		Me.gbPanelOutput = New System.Windows.Forms.GroupBox
		Me.gbUserPat = New System.Windows.Forms.GroupBox
		Me.btnUP1 = New System.Windows.Forms.Button
		Me.btnUP4 = New System.Windows.Forms.Button
		Me.btnUP3 = New System.Windows.Forms.Button
		Me.btnUP2 = New System.Windows.Forms.Button
		Me.cboOutputFunction3 = New System.Windows.Forms.ComboBox
		Me.cboOutputFunction2 = New System.Windows.Forms.ComboBox
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.cboOutputPatternType3 = New System.Windows.Forms.ComboBox
		Me.cboOutputSilencingType3 = New System.Windows.Forms.ComboBox
		Me.cboOutputState3 = New System.Windows.Forms.ComboBox
		Me.txtOutputName3 = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.cboOutputPatternType2 = New System.Windows.Forms.ComboBox
		Me.cboOutputFunction1 = New System.Windows.Forms.ComboBox
		Me.Label69 = New System.Windows.Forms.Label
		Me.cboOutputSilencingType2 = New System.Windows.Forms.ComboBox
		Me.cboOutputPatternType1 = New System.Windows.Forms.ComboBox
		Me.cboOutputState2 = New System.Windows.Forms.ComboBox
		Me.Label68 = New System.Windows.Forms.Label
		Me.txtOutputName2 = New System.Windows.Forms.TextBox
		Me.cboOutputSilencingType1 = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.cboOutputState1 = New System.Windows.Forms.ComboBox
		Me.txtOutputName1 = New System.Windows.Forms.TextBox
		Me.Label67 = New System.Windows.Forms.Label
		Me.ssPanel_Tab_Inputs = New System.Windows.Forms.TabPage
		Me.gbMonInput = New System.Windows.Forms.GroupBox
		Me.lblMonInputType5 = New System.Windows.Forms.Label
		Me.lblMonInputType4 = New System.Windows.Forms.Label
		Me.lblMonInputType3 = New System.Windows.Forms.Label
		Me.lblMonInputType2 = New System.Windows.Forms.Label
		Me.lblMonInputType1 = New System.Windows.Forms.Label
		Me.cboMonInputType5 = New System.Windows.Forms.ComboBox
		Me.cboMonInputType4 = New System.Windows.Forms.ComboBox
		Me.cboMonInputType3 = New System.Windows.Forms.ComboBox
		Me.cboMonInputType2 = New System.Windows.Forms.ComboBox
		Me.cboMonInputType1 = New System.Windows.Forms.ComboBox
		Me.cboMonInputConn5 = New System.Windows.Forms.ComboBox
		Me.cboMonInputConn4 = New System.Windows.Forms.ComboBox
		Me.cboMonInputConn3 = New System.Windows.Forms.ComboBox
		Me.cboMonInputConn2 = New System.Windows.Forms.ComboBox
		Me.cboMonInputConn1 = New System.Windows.Forms.ComboBox
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.txtMonInputName5 = New System.Windows.Forms.TextBox
		Me.txtMonInputName4 = New System.Windows.Forms.TextBox
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.txtMonInputName3 = New System.Windows.Forms.TextBox
		Me.txtMonInputName2 = New System.Windows.Forms.TextBox
		Me.txtMonInputName1 = New System.Windows.Forms.TextBox
		Me.ssPanel_Tab_Release = New System.Windows.Forms.TabPage
		Me.gbRelease = New System.Windows.Forms.GroupBox
		Me.lblHoldPattern = New System.Windows.Forms.Label
		Me.cboHoldPattern = New System.Windows.Forms.ComboBox
		Me.gbExtract = New System.Windows.Forms.GroupBox
		Me.lblExtraTimesMins = New System.Windows.Forms.Label
		Me.lblExtractonTime = New System.Windows.Forms.Label
		Me.txtExtractOnTime = New System.Windows.Forms.NumericUpDown
		Me.cboExtractActivationType = New System.Windows.Forms.ComboBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.cboManualReleaseType = New System.Windows.Forms.ComboBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtReleasePatternOffTime = New System.Windows.Forms.NumericUpDown
		Me.txtReleasePatternOnTime = New System.Windows.Forms.NumericUpDown
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.cboHoldType = New System.Windows.Forms.ComboBox
		Me.cboReleaseType = New System.Windows.Forms.ComboBox
		Me.txtResetInhibitTime = New System.Windows.Forms.NumericUpDown
		Me.txtReleaseDelayTime = New System.Windows.Forms.NumericUpDown
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.gbReleasePatternOnTime = New System.Windows.Forms.GroupBox
		Me.rbReleasePatternOnTimeForever = New System.Windows.Forms.CheckBox
		Me.rbReleasePatternOnTimeNever = New System.Windows.Forms.CheckBox
		Me.gbReleasePatternOffTime = New System.Windows.Forms.GroupBox
		Me.rbReleasePatternOffTimeForever = New System.Windows.Forms.CheckBox
		Me.rbReleasePatternOffTimeNever = New System.Windows.Forms.CheckBox
		Me.ssPanel_Tab_Relays = New System.Windows.Forms.TabPage
		Me.gbRelay = New System.Windows.Forms.GroupBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.cboRelayState4 = New System.Windows.Forms.ComboBox
		Me.txtRelayName4 = New System.Windows.Forms.TextBox
		Me.cboRelayFollow4 = New System.Windows.Forms.ComboBox
		Me.cboRelayInput4 = New System.Windows.Forms.ComboBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.cboRelayState3 = New System.Windows.Forms.ComboBox
		Me.txtRelayName3 = New System.Windows.Forms.TextBox
		Me.cboRelayFollow3 = New System.Windows.Forms.ComboBox
		Me.cboRelayInput3 = New System.Windows.Forms.ComboBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.cboRelayState2 = New System.Windows.Forms.ComboBox
		Me.txtRelayName2 = New System.Windows.Forms.TextBox
		Me.cboRelayFollow2 = New System.Windows.Forms.ComboBox
		Me.cboRelayInput2 = New System.Windows.Forms.ComboBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.cboRelayState1 = New System.Windows.Forms.ComboBox
		Me.txtRelayName1 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.cboRelayFollow1 = New System.Windows.Forms.ComboBox
		Me.cboRelayInput1 = New System.Windows.Forms.ComboBox
		Me.ssPanel_Tab_Zones = New System.Windows.Forms.TabPage
		Me.gbZone = New System.Windows.Forms.GroupBox
		Me.cboHeatDetSetting = New System.Windows.Forms.ComboBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.cboZoneType4 = New System.Windows.Forms.ComboBox
		Me.cboZoneType3 = New System.Windows.Forms.ComboBox
		Me.cboZoneType2 = New System.Windows.Forms.ComboBox
		Me.cboZoneType1 = New System.Windows.Forms.ComboBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.txtZoneName1 = New System.Windows.Forms.TextBox
		Me.txtZoneName2 = New System.Windows.Forms.TextBox
		Me.txtZoneName3 = New System.Windows.Forms.TextBox
		Me.txtZoneName4 = New System.Windows.Forms.TextBox
		Me._Label2_29 = New System.Windows.Forms.Label
		Me._Label2_20 = New System.Windows.Forms.Label
		Me._Label2_21 = New System.Windows.Forms.Label
		Me._Label2_22 = New System.Windows.Forms.Label
		Me._Label2_23 = New System.Windows.Forms.Label
		Me.ssPanel_Tab_RSI = New System.Windows.Forms.TabPage
		Me.gbRSI = New System.Windows.Forms.GroupBox
		Me.cboRSISupervision8 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision7 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision6 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision5 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision4 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision3 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision2 = New System.Windows.Forms.ComboBox
		Me.cboRSISupervision1 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType8 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType7 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType6 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType5 = New System.Windows.Forms.ComboBox
		Me.Label64 = New System.Windows.Forms.Label
		Me.Label65 = New System.Windows.Forms.Label
		Me.Label66 = New System.Windows.Forms.Label
		Me.Label70 = New System.Windows.Forms.Label
		Me.cboRSIDeviceType4 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType3 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType2 = New System.Windows.Forms.ComboBox
		Me.cboRSIDeviceType1 = New System.Windows.Forms.ComboBox
		Me.Label58 = New System.Windows.Forms.Label
		Me.Label59 = New System.Windows.Forms.Label
		Me.Label60 = New System.Windows.Forms.Label
		Me.Label61 = New System.Windows.Forms.Label
		Me.Label62 = New System.Windows.Forms.Label
		Me.Label63 = New System.Windows.Forms.Label
		Me.fraSelectedPanels = New System.Windows.Forms.GroupBox
		Me.cboSelectedPanels = New System.Windows.Forms.ComboBox
		Me._Label1_14 = New System.Windows.Forms.Label
		Me.frmResize.SuspendLayout()
		Me.ssPanel.SuspendLayout()
		Me.ssPanel_Tab_Details.SuspendLayout()
		Me.gbPanelDetails.SuspendLayout()
		Me.gbDSTBack.SuspendLayout()
		CType(Me.txtDSTBackHour, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbDSTForward.SuspendLayout()
		CType(Me.txtDSTForwHour, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbNonConfigFields.SuspendLayout()
		Me.ssPanel_Tab_Outputs.SuspendLayout()
		Me.gbPanelOutput.SuspendLayout()
		Me.gbUserPat.SuspendLayout()
		Me.ssPanel_Tab_Inputs.SuspendLayout()
		Me.gbMonInput.SuspendLayout()
		Me.ssPanel_Tab_Release.SuspendLayout()
		Me.gbRelease.SuspendLayout()
		Me.gbExtract.SuspendLayout()
		CType(Me.txtExtractOnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReleasePatternOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReleasePatternOnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtResetInhibitTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReleaseDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbReleasePatternOnTime.SuspendLayout()
		Me.gbReleasePatternOffTime.SuspendLayout()
		Me.ssPanel_Tab_Relays.SuspendLayout()
		Me.gbRelay.SuspendLayout()
		Me.ssPanel_Tab_Zones.SuspendLayout()
		Me.gbZone.SuspendLayout()
		Me.ssPanel_Tab_RSI.SuspendLayout()
		Me.gbRSI.SuspendLayout()
		Me.fraSelectedPanels.SuspendLayout()
		Me.SuspendLayout()
		'
		'frmResize
		'
		Me.frmResize.BackColor = System.Drawing.SystemColors.Control
		Me.frmResize.Controls.Add(Me.ssPanel)
		Me.frmResize.Controls.Add(Me.fraSelectedPanels)
		Me.frmResize.Cursor = System.Windows.Forms.Cursors.Default
		Me.frmResize.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frmResize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmResize.Location = New System.Drawing.Point(3, 8)
		Me.frmResize.Name = "frmResize"
		Me.frmResize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmResize.Size = New System.Drawing.Size(926, 572)
		Me.frmResize.TabIndex = 0
		'
		'ssPanel
		'
		Me.ssPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Details)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Outputs)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Inputs)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Release)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Relays)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_Zones)
		Me.ssPanel.Controls.Add(Me.ssPanel_Tab_RSI)
		Me.ssPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ssPanel.ItemSize = New System.Drawing.Size(42, 18)
		Me.ssPanel.Location = New System.Drawing.Point(4, 12)
		Me.ssPanel.Name = "ssPanel"
		Me.ssPanel.SelectedIndex = 0
		Me.ssPanel.Size = New System.Drawing.Size(915, 557)
		Me.ssPanel.TabIndex = 1
		'
		'ssPanel_Tab_Details
		'
		Me.ssPanel_Tab_Details.AutoScroll = True
		Me.ssPanel_Tab_Details.Controls.Add(Me.gbPanelDetails)
		Me.ssPanel_Tab_Details.Location = New System.Drawing.Point(4, 22)
		Me.ssPanel_Tab_Details.Name = "ssPanel_Tab_Details"
		Me.ssPanel_Tab_Details.Size = New System.Drawing.Size(907, 531)
		Me.ssPanel_Tab_Details.TabIndex = 1
		Me.ssPanel_Tab_Details.Text = "Panel General Data"
		'
		'gbPanelDetails
		'
		Me.gbPanelDetails.BackColor = System.Drawing.SystemColors.Control
		Me.gbPanelDetails.Controls.Add(Me.Label56)
		Me.gbPanelDetails.Controls.Add(Me.cboAux1PwrSwitched)
		Me.gbPanelDetails.Controls.Add(Me.Label55)
		Me.gbPanelDetails.Controls.Add(Me.cboAux2PwrSwitched)
		Me.gbPanelDetails.Controls.Add(Me.gbDSTBack)
		Me.gbPanelDetails.Controls.Add(Me.gbDSTForward)
		Me.gbPanelDetails.Controls.Add(Me.Label43)
		Me.gbPanelDetails.Controls.Add(Me.Label42)
		Me.gbPanelDetails.Controls.Add(Me.txtEngr_Access_Code)
		Me.gbPanelDetails.Controls.Add(Me.Label39)
		Me.gbPanelDetails.Controls.Add(Me.txtSupr_Access_Code)
		Me.gbPanelDetails.Controls.Add(Me.Label38)
		Me.gbPanelDetails.Controls.Add(Me.cboDSTOnOff)
		Me.gbPanelDetails.Controls.Add(Me.txtDisplayLine2)
		Me.gbPanelDetails.Controls.Add(Me.txtDisplayLine3)
		Me.gbPanelDetails.Controls.Add(Me._Label1_6)
		Me.gbPanelDetails.Controls.Add(Me._Label1_7)
		Me.gbPanelDetails.Controls.Add(Me.Label13)
		Me.gbPanelDetails.Controls.Add(Me.Label3)
		Me.gbPanelDetails.Controls.Add(Me.cboDateFormat)
		Me.gbPanelDetails.Controls.Add(Me.txtUser_Access_Code)
		Me.gbPanelDetails.Controls.Add(Me.cboLanguage)
		Me.gbPanelDetails.Controls.Add(Me.txtPanelName)
		Me.gbPanelDetails.Controls.Add(Me.gbNonConfigFields)
		Me.gbPanelDetails.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gbPanelDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.gbPanelDetails.Location = New System.Drawing.Point(4, 12)
		Me.gbPanelDetails.Name = "gbPanelDetails"
		Me.gbPanelDetails.Padding = New System.Windows.Forms.Padding(0)
		Me.gbPanelDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.gbPanelDetails.Size = New System.Drawing.Size(900, 495)
		Me.gbPanelDetails.TabIndex = 54
		Me.gbPanelDetails.TabStop = False
		Me.gbPanelDetails.Text = "Panel Details"
		'
		'Label56
		'
		Me.Label56.BackColor = System.Drawing.SystemColors.Control
		Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label56.Location = New System.Drawing.Point(6, 128)
		Me.Label56.Name = "Label56"
		Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label56.Size = New System.Drawing.Size(92, 33)
		Me.Label56.TabIndex = 307
		Me.Label56.Text = "Aux 1 Power On Reset"
		'
		'cboAux1PwrSwitched
		'
		Me.cboAux1PwrSwitched.BackColor = System.Drawing.SystemColors.Window
		Me.cboAux1PwrSwitched.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboAux1PwrSwitched.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAux1PwrSwitched.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboAux1PwrSwitched.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboAux1PwrSwitched.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboAux1PwrSwitched.Location = New System.Drawing.Point(131, 126)
		Me.cboAux1PwrSwitched.Name = "cboAux1PwrSwitched"
		Me.cboAux1PwrSwitched.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboAux1PwrSwitched.Size = New System.Drawing.Size(161, 21)
		Me.cboAux1PwrSwitched.TabIndex = 3
		Me.cboAux1PwrSwitched.Tag = "Aux 1 Power"
		'
		'Label55
		'
		Me.Label55.BackColor = System.Drawing.SystemColors.Control
		Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label55.Location = New System.Drawing.Point(320, 129)
		Me.Label55.Name = "Label55"
		Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label55.Size = New System.Drawing.Size(92, 32)
		Me.Label55.TabIndex = 305
		Me.Label55.Text = "Aux 2 Power On Reset"
		'
		'cboAux2PwrSwitched
		'
		Me.cboAux2PwrSwitched.BackColor = System.Drawing.SystemColors.Window
		Me.cboAux2PwrSwitched.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboAux2PwrSwitched.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAux2PwrSwitched.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboAux2PwrSwitched.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboAux2PwrSwitched.Location = New System.Drawing.Point(438, 126)
		Me.cboAux2PwrSwitched.Name = "cboAux2PwrSwitched"
		Me.cboAux2PwrSwitched.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboAux2PwrSwitched.Size = New System.Drawing.Size(161, 21)
		Me.cboAux2PwrSwitched.TabIndex = 4
		Me.cboAux2PwrSwitched.Tag = "Aux 2 Power"
		'
		'gbDSTBack
		'
		Me.gbDSTBack.Controls.Add(Me.txtDSTBackHour)
		Me.gbDSTBack.Controls.Add(Me.Label54)
		Me.gbDSTBack.Controls.Add(Me.Label49)
		Me.gbDSTBack.Controls.Add(Me.Label50)
		Me.gbDSTBack.Controls.Add(Me.Label51)
		Me.gbDSTBack.Controls.Add(Me.Label52)
		Me.gbDSTBack.Controls.Add(Me.cboDSTBackWeekNum)
		Me.gbDSTBack.Controls.Add(Me.cboDSTBackDay)
		Me.gbDSTBack.Controls.Add(Me.cboDSTBackMonth)
		Me.gbDSTBack.Location = New System.Drawing.Point(620, 261)
		Me.gbDSTBack.Name = "gbDSTBack"
		Me.gbDSTBack.Size = New System.Drawing.Size(277, 209)
		Me.gbDSTBack.TabIndex = 302
		Me.gbDSTBack.TabStop = False
		Me.gbDSTBack.Text = "DST Back"
		'
		'txtDSTBackHour
		'
		Me.txtDSTBackHour.BackColor = System.Drawing.SystemColors.Window
		Me.txtDSTBackHour.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtDSTBackHour.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDSTBackHour.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDSTBackHour.Location = New System.Drawing.Point(113, 177)
		Me.txtDSTBackHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
		Me.txtDSTBackHour.Name = "txtDSTBackHour"
		Me.txtDSTBackHour.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDSTBackHour.Size = New System.Drawing.Size(43, 21)
		Me.txtDSTBackHour.TabIndex = 16
		Me.txtDSTBackHour.Tag = "DST Back Hour"
		Me.txtDSTBackHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label54
		'
		Me.Label54.BackColor = System.Drawing.SystemColors.Control
		Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label54.Location = New System.Drawing.Point(158, 179)
		Me.Label54.Name = "Label54"
		Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label54.Size = New System.Drawing.Size(78, 17)
		Me.Label54.TabIndex = 308
		Me.Label54.Text = "(00 - 23)"
		Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label49
		'
		Me.Label49.BackColor = System.Drawing.SystemColors.Control
		Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label49.Location = New System.Drawing.Point(14, 178)
		Me.Label49.Name = "Label49"
		Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label49.Size = New System.Drawing.Size(92, 17)
		Me.Label49.TabIndex = 305
		Me.Label49.Text = "Hour"
		Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label50
		'
		Me.Label50.BackColor = System.Drawing.SystemColors.Control
		Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label50.Location = New System.Drawing.Point(14, 69)
		Me.Label50.Name = "Label50"
		Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label50.Size = New System.Drawing.Size(92, 27)
		Me.Label50.TabIndex = 304
		Me.Label50.Text = "Week Number"
		Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label51
		'
		Me.Label51.BackColor = System.Drawing.SystemColors.Control
		Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label51.Location = New System.Drawing.Point(14, 128)
		Me.Label51.Name = "Label51"
		Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label51.Size = New System.Drawing.Size(94, 17)
		Me.Label51.TabIndex = 303
		Me.Label51.Text = "Day"
		Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label52
		'
		Me.Label52.BackColor = System.Drawing.SystemColors.Control
		Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Location = New System.Drawing.Point(14, 22)
		Me.Label52.Name = "Label52"
		Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label52.Size = New System.Drawing.Size(92, 17)
		Me.Label52.TabIndex = 302
		Me.Label52.Text = "Month"
		Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboDSTBackWeekNum
		'
		Me.cboDSTBackWeekNum.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTBackWeekNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTBackWeekNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTBackWeekNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTBackWeekNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTBackWeekNum.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTBackWeekNum.Location = New System.Drawing.Point(113, 73)
		Me.cboDSTBackWeekNum.Name = "cboDSTBackWeekNum"
		Me.cboDSTBackWeekNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTBackWeekNum.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTBackWeekNum.TabIndex = 14
		Me.cboDSTBackWeekNum.Tag = "DST Back Week Number"
		'
		'cboDSTBackDay
		'
		Me.cboDSTBackDay.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTBackDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTBackDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTBackDay.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTBackDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTBackDay.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTBackDay.Location = New System.Drawing.Point(113, 127)
		Me.cboDSTBackDay.Name = "cboDSTBackDay"
		Me.cboDSTBackDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTBackDay.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTBackDay.TabIndex = 15
		Me.cboDSTBackDay.Tag = "DST Back Day"
		'
		'cboDSTBackMonth
		'
		Me.cboDSTBackMonth.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTBackMonth.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTBackMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTBackMonth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTBackMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTBackMonth.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTBackMonth.Location = New System.Drawing.Point(113, 21)
		Me.cboDSTBackMonth.Name = "cboDSTBackMonth"
		Me.cboDSTBackMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTBackMonth.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTBackMonth.TabIndex = 13
		Me.cboDSTBackMonth.Tag = "DST Back Month"
		'
		'gbDSTForward
		'
		Me.gbDSTForward.Controls.Add(Me.txtDSTForwHour)
		Me.gbDSTForward.Controls.Add(Me.Label53)
		Me.gbDSTForward.Controls.Add(Me.Label47)
		Me.gbDSTForward.Controls.Add(Me.Label46)
		Me.gbDSTForward.Controls.Add(Me.Label45)
		Me.gbDSTForward.Controls.Add(Me.Label44)
		Me.gbDSTForward.Controls.Add(Me.cboDSTForwWeekNum)
		Me.gbDSTForward.Controls.Add(Me.cboDSTForwDay)
		Me.gbDSTForward.Controls.Add(Me.cboDSTForwMonth)
		Me.gbDSTForward.Location = New System.Drawing.Point(325, 261)
		Me.gbDSTForward.Name = "gbDSTForward"
		Me.gbDSTForward.Size = New System.Drawing.Size(278, 209)
		Me.gbDSTForward.TabIndex = 301
		Me.gbDSTForward.TabStop = False
		Me.gbDSTForward.Text = "DST Forward"
		'
		'txtDSTForwHour
		'
		Me.txtDSTForwHour.BackColor = System.Drawing.SystemColors.Window
		Me.txtDSTForwHour.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtDSTForwHour.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDSTForwHour.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDSTForwHour.Location = New System.Drawing.Point(113, 177)
		Me.txtDSTForwHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
		Me.txtDSTForwHour.Name = "txtDSTForwHour"
		Me.txtDSTForwHour.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDSTForwHour.Size = New System.Drawing.Size(43, 21)
		Me.txtDSTForwHour.TabIndex = 12
		Me.txtDSTForwHour.Tag = "DST Forward Hour"
		Me.txtDSTForwHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label53
		'
		Me.Label53.BackColor = System.Drawing.SystemColors.Control
		Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label53.Location = New System.Drawing.Point(158, 179)
		Me.Label53.Name = "Label53"
		Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label53.Size = New System.Drawing.Size(78, 17)
		Me.Label53.TabIndex = 307
		Me.Label53.Text = "(00 - 23)"
		Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label47
		'
		Me.Label47.BackColor = System.Drawing.SystemColors.Control
		Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label47.Location = New System.Drawing.Point(18, 179)
		Me.Label47.Name = "Label47"
		Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label47.Size = New System.Drawing.Size(89, 17)
		Me.Label47.TabIndex = 305
		Me.Label47.Text = "Hour"
		Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label46
		'
		Me.Label46.BackColor = System.Drawing.SystemColors.Control
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(18, 70)
		Me.Label46.Name = "Label46"
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(92, 27)
		Me.Label46.TabIndex = 304
		Me.Label46.Text = "Week Number"
		Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label45
		'
		Me.Label45.BackColor = System.Drawing.SystemColors.Control
		Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Location = New System.Drawing.Point(18, 128)
		Me.Label45.Name = "Label45"
		Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label45.Size = New System.Drawing.Size(90, 17)
		Me.Label45.TabIndex = 303
		Me.Label45.Text = "Day"
		Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label44
		'
		Me.Label44.BackColor = System.Drawing.SystemColors.Control
		Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(18, 22)
		Me.Label44.Name = "Label44"
		Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label44.Size = New System.Drawing.Size(89, 17)
		Me.Label44.TabIndex = 302
		Me.Label44.Text = "Month"
		Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboDSTForwWeekNum
		'
		Me.cboDSTForwWeekNum.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTForwWeekNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTForwWeekNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTForwWeekNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTForwWeekNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTForwWeekNum.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTForwWeekNum.Location = New System.Drawing.Point(113, 74)
		Me.cboDSTForwWeekNum.Name = "cboDSTForwWeekNum"
		Me.cboDSTForwWeekNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTForwWeekNum.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTForwWeekNum.TabIndex = 10
		Me.cboDSTForwWeekNum.Tag = "DST Forward Week Number"
		'
		'cboDSTForwDay
		'
		Me.cboDSTForwDay.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTForwDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTForwDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTForwDay.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTForwDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTForwDay.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTForwDay.Location = New System.Drawing.Point(113, 126)
		Me.cboDSTForwDay.Name = "cboDSTForwDay"
		Me.cboDSTForwDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTForwDay.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTForwDay.TabIndex = 11
		Me.cboDSTForwDay.Tag = "DST Forward Day"
		'
		'cboDSTForwMonth
		'
		Me.cboDSTForwMonth.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTForwMonth.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTForwMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTForwMonth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTForwMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTForwMonth.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTForwMonth.Location = New System.Drawing.Point(113, 21)
		Me.cboDSTForwMonth.Name = "cboDSTForwMonth"
		Me.cboDSTForwMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTForwMonth.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTForwMonth.TabIndex = 9
		Me.cboDSTForwMonth.Tag = "DST Forward Month"
		'
		'Label43
		'
		Me.Label43.BackColor = System.Drawing.SystemColors.Control
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(628, 56)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(104, 34)
		Me.Label43.TabIndex = 290
		Me.Label43.Text = "Engineer Level Access Code"
		'
		'Label42
		'
		Me.Label42.BackColor = System.Drawing.SystemColors.Control
		Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Location = New System.Drawing.Point(320, 56)
		Me.Label42.Name = "Label42"
		Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label42.Size = New System.Drawing.Size(117, 34)
		Me.Label42.TabIndex = 289
		Me.Label42.Text = "Supervisor Level Access Code"
		'
		'txtEngr_Access_Code
		'
		Me.txtEngr_Access_Code.BackColor = System.Drawing.SystemColors.Window
		Me.txtEngr_Access_Code.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEngr_Access_Code.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEngr_Access_Code.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEngr_Access_Code.Location = New System.Drawing.Point(733, 56)
		Me.txtEngr_Access_Code.MaxLength = 4
		Me.txtEngr_Access_Code.Name = "txtEngr_Access_Code"
		Me.txtEngr_Access_Code.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEngr_Access_Code.Size = New System.Drawing.Size(161, 21)
		Me.txtEngr_Access_Code.TabIndex = 2
		Me.txtEngr_Access_Code.Tag = "Engineer Access Code"
		'
		'Label39
		'
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(6, 56)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(113, 31)
		Me.Label39.TabIndex = 287
		Me.Label39.Text = "User Level Access Code"
		'
		'txtSupr_Access_Code
		'
		Me.txtSupr_Access_Code.BackColor = System.Drawing.SystemColors.Window
		Me.txtSupr_Access_Code.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSupr_Access_Code.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSupr_Access_Code.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSupr_Access_Code.Location = New System.Drawing.Point(438, 56)
		Me.txtSupr_Access_Code.MaxLength = 4
		Me.txtSupr_Access_Code.Name = "txtSupr_Access_Code"
		Me.txtSupr_Access_Code.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSupr_Access_Code.Size = New System.Drawing.Size(161, 21)
		Me.txtSupr_Access_Code.TabIndex = 1
		Me.txtSupr_Access_Code.Tag = "Supervisor Access Code"
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(628, 197)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(93, 29)
		Me.Label38.TabIndex = 285
		Me.Label38.Text = "DST Setting"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboDSTOnOff
		'
		Me.cboDSTOnOff.BackColor = System.Drawing.SystemColors.Window
		Me.cboDSTOnOff.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDSTOnOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDSTOnOff.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDSTOnOff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDSTOnOff.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDSTOnOff.Location = New System.Drawing.Point(733, 202)
		Me.cboDSTOnOff.Name = "cboDSTOnOff"
		Me.cboDSTOnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDSTOnOff.Size = New System.Drawing.Size(161, 21)
		Me.cboDSTOnOff.TabIndex = 8
		Me.cboDSTOnOff.Tag = "DST Setting"
		'
		'txtDisplayLine2
		'
		Me.txtDisplayLine2.AcceptsReturn = True
		Me.txtDisplayLine2.BackColor = System.Drawing.SystemColors.Window
		Me.txtDisplayLine2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDisplayLine2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDisplayLine2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDisplayLine2.Location = New System.Drawing.Point(131, 202)
		Me.txtDisplayLine2.MaxLength = 20
		Me.txtDisplayLine2.Name = "txtDisplayLine2"
		Me.txtDisplayLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDisplayLine2.Size = New System.Drawing.Size(162, 20)
		Me.txtDisplayLine2.TabIndex = 6
		Me.txtDisplayLine2.Tag = "Main Display Line 2"
		'
		'txtDisplayLine3
		'
		Me.txtDisplayLine3.AcceptsReturn = True
		Me.txtDisplayLine3.BackColor = System.Drawing.SystemColors.Window
		Me.txtDisplayLine3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDisplayLine3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDisplayLine3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDisplayLine3.Location = New System.Drawing.Point(438, 200)
		Me.txtDisplayLine3.MaxLength = 20
		Me.txtDisplayLine3.Name = "txtDisplayLine3"
		Me.txtDisplayLine3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDisplayLine3.Size = New System.Drawing.Size(161, 20)
		Me.txtDisplayLine3.TabIndex = 7
		Me.txtDisplayLine3.Tag = "Main Display Line 3"
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(6, 200)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(101, 38)
		Me._Label1_6.TabIndex = 280
		Me._Label1_6.Text = "Main Display Line 2"
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(320, 200)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(92, 31)
		Me._Label1_7.TabIndex = 283
		Me._Label1_7.Text = "Main Display Line 3 "
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(628, 129)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(98, 22)
		Me.Label13.TabIndex = 68
		Me.Label13.Text = "Date Format"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(6, 23)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(129, 17)
		Me.Label3.TabIndex = 67
		Me.Label3.Text = "Current Language"
		Me.Label3.Visible = False
		'
		'cboDateFormat
		'
		Me.cboDateFormat.BackColor = System.Drawing.SystemColors.Window
		Me.cboDateFormat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDateFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDateFormat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDateFormat.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDateFormat.Items.AddRange(New Object() {"English", "Spanish"})
		Me.cboDateFormat.Location = New System.Drawing.Point(733, 126)
		Me.cboDateFormat.Name = "cboDateFormat"
		Me.cboDateFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDateFormat.Size = New System.Drawing.Size(161, 21)
		Me.cboDateFormat.TabIndex = 5
		Me.cboDateFormat.Tag = "Date Format"
		'
		'txtUser_Access_Code
		'
		Me.txtUser_Access_Code.AcceptsReturn = True
		Me.txtUser_Access_Code.BackColor = System.Drawing.SystemColors.Window
		Me.txtUser_Access_Code.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUser_Access_Code.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUser_Access_Code.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUser_Access_Code.Location = New System.Drawing.Point(131, 56)
		Me.txtUser_Access_Code.MaxLength = 4
		Me.txtUser_Access_Code.Name = "txtUser_Access_Code"
		Me.txtUser_Access_Code.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUser_Access_Code.Size = New System.Drawing.Size(161, 21)
		Me.txtUser_Access_Code.TabIndex = 0
		Me.txtUser_Access_Code.Tag = "User Access Code"
		'
		'cboLanguage
		'
		Me.cboLanguage.BackColor = System.Drawing.SystemColors.Window
		Me.cboLanguage.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboLanguage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboLanguage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboLanguage.Location = New System.Drawing.Point(143, 20)
		Me.cboLanguage.Name = "cboLanguage"
		Me.cboLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboLanguage.Size = New System.Drawing.Size(161, 21)
		Me.cboLanguage.TabIndex = 58
		Me.cboLanguage.Tag = "Current Language"
		Me.cboLanguage.Visible = False
		'
		'txtPanelName
		'
		Me.txtPanelName.AcceptsReturn = True
		Me.txtPanelName.BackColor = System.Drawing.SystemColors.Window
		Me.txtPanelName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPanelName.Enabled = False
		Me.txtPanelName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPanelName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPanelName.Location = New System.Drawing.Point(733, 446)
		Me.txtPanelName.MaxLength = 20
		Me.txtPanelName.Name = "txtPanelName"
		Me.txtPanelName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPanelName.Size = New System.Drawing.Size(161, 21)
		Me.txtPanelName.TabIndex = 303
		Me.txtPanelName.Tag = "Panel Name"
		Me.txtPanelName.Visible = False
		'
		'gbNonConfigFields
		'
		Me.gbNonConfigFields.Controls.Add(Me.lblTellTaleFlag)
		Me.gbNonConfigFields.Controls.Add(Me.lblSoftwareVersion)
		Me.gbNonConfigFields.Controls.Add(Me.Label48)
		Me.gbNonConfigFields.Controls.Add(Me.cboTellTaleLEDFlag)
		Me.gbNonConfigFields.Controls.Add(Me.txtSoftwareVersion)
		Me.gbNonConfigFields.Controls.Add(Me._Label1_0)
		Me.gbNonConfigFields.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
