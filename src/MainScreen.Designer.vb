<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuToolsCOMMPort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuViewPanelDetails As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuViewEventLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUpload As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDownload As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDiagnosticTools As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuConnectivity As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents timerSerialPort As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsCOMMPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMPortDriverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewPanelDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewEventLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewExportData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnectivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReadEvents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDiagnosticTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.timerSerialPort = New System.Windows.Forms.Timer(Me.components)
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me.Toolbar1_btnS0 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnNew = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnOpen = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnSave = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnClose = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_btnExit = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar1_btnS6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_CommPort = New System.Windows.Forms.ToolStripLabel()
        Me.Toolbar_cmbPorts = New System.Windows.Forms.ToolStripComboBox()
        Me.Toolbar1_btnS7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1_lblSelectedSiteName = New System.Windows.Forms.ToolStripLabel()
        Me.panel_Toolbox = New System.Windows.Forms.Panel()
        Me.frameOptions = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblOptionsS4 = New System.Windows.Forms.Label()
        Me.lblOptionsS3 = New System.Windows.Forms.Label()
        Me.lblOptionsS2 = New System.Windows.Forms.Label()
        Me.lblOptionsS1 = New System.Windows.Forms.Label()
        Me.cmdOptions_4 = New System.Windows.Forms.Button()
        Me.cmdOptions_3 = New System.Windows.Forms.Button()
        Me.cmdOptions_2 = New System.Windows.Forms.Button()
        Me.cmdOptions_1 = New System.Windows.Forms.Button()
        Me.cmdOptions_0 = New System.Windows.Forms.Button()
        Me.panel_StatusBar = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OSPHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.panel_Toolbox.SuspendLayout()
        Me.frameOptions.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools, Me.mnuView, Me.mnuConnectivity, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1028, 24)
        Me.MainMenu1.TabIndex = 11
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileClose, Me.mnuFileSave, Me.mnuFileSaveAs, Me.ToolStripSeparator1, Me.mnuFileExit})
        Me.mnuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileNew.Text = "&Create Site"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileOpen.Text = "&Open Site"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Enabled = False
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuFileClose.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileClose.Text = "&Close"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Enabled = False
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileSave.Text = "&Save Config"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileSaveAs.Text = "Save As Site"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(175, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.mnuFileExit.Size = New System.Drawing.Size(178, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsCOMMPort, Me.COMPortDriverToolStripMenuItem})
        Me.mnuTools.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(48, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuToolsCOMMPort
        '
        Me.mnuToolsCOMMPort.Name = "mnuToolsCOMMPort"
        Me.mnuToolsCOMMPort.Size = New System.Drawing.Size(181, 22)
        Me.mnuToolsCOMMPort.Text = "&Comm Port Settings"
        Me.mnuToolsCOMMPort.Visible = False
        '
        'COMPortDriverToolStripMenuItem
        '
        Me.COMPortDriverToolStripMenuItem.Name = "COMPortDriverToolStripMenuItem"
        Me.COMPortDriverToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.COMPortDriverToolStripMenuItem.Text = "&Port Driver"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewPanelDetails, Me.mnuViewEventLog, Me.mnuViewExportData})
        Me.mnuView.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(44, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuViewPanelDetails
        '
        Me.mnuViewPanelDetails.Name = "mnuViewPanelDetails"
        Me.mnuViewPanelDetails.Size = New System.Drawing.Size(166, 22)
        Me.mnuViewPanelDetails.Text = "&Display Config"
        '
        'mnuViewEventLog
        '
        Me.mnuViewEventLog.Name = "mnuViewEventLog"
        Me.mnuViewEventLog.Size = New System.Drawing.Size(166, 22)
        Me.mnuViewEventLog.Text = "&Event Log Report"
        '
        'mnuViewExportData
        '
        Me.mnuViewExportData.Name = "mnuViewExportData"
        Me.mnuViewExportData.Size = New System.Drawing.Size(166, 22)
        Me.mnuViewExportData.Text = "Export Panel &Data"
        Me.mnuViewExportData.Visible = False
        '
        'mnuConnectivity
        '
        Me.mnuConnectivity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpload, Me.mnuDownload, Me.mnuReadEvents, Me.ToolStripSeparator2, Me.mnuDiagnosticTools})
        Me.mnuConnectivity.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuConnectivity.Name = "mnuConnectivity"
        Me.mnuConnectivity.Size = New System.Drawing.Size(77, 20)
        Me.mnuConnectivity.Text = "&Operations"
        '
        'mnuUpload
        '
        Me.mnuUpload.Name = "mnuUpload"
        Me.mnuUpload.Size = New System.Drawing.Size(139, 22)
        Me.mnuUpload.Text = "&Read Config"
        '
        'mnuDownload
        '
        Me.mnuDownload.Name = "mnuDownload"
        Me.mnuDownload.Size = New System.Drawing.Size(139, 22)
        Me.mnuDownload.Text = "&Send Config"
        '
        'mnuReadEvents
        '
        Me.mnuReadEvents.Name = "mnuReadEvents"
        Me.mnuReadEvents.Size = New System.Drawing.Size(139, 22)
        Me.mnuReadEvents.Text = "Read &Events"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(136, 6)
        '
        'mnuDiagnosticTools
        '
        Me.mnuDiagnosticTools.Name = "mnuDiagnosticTools"
        Me.mnuDiagnosticTools.Size = New System.Drawing.Size(139, 22)
        Me.mnuDiagnosticTools.Text = "Data&logger"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout, Me.OSPHelpToolStripMenuItem})
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(152, 22)
        Me.mnuAbout.Text = "&About"
        '
        'timerSerialPort
        '
        Me.timerSerialPort.Interval = 3000
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolbar1_btnS0, Me.Toolbar1_btnNew, Me.Toolbar1_btnS1, Me.Toolbar1_btnOpen, Me.Toolbar1_btnS2, Me.Toolbar1_btnSave, Me.Toolbar1_btnS3, Me.Toolbar1_btnCancel, Me.Toolbar1_btnS4, Me.Toolbar1_btnClose, Me.Toolbar1_btnS5, Me.Toolbar1_btnExit, Me.Toolbar1_btnS6, Me.Toolbar1_CommPort, Me.Toolbar_cmbPorts, Me.Toolbar1_btnS7, Me.Toolbar1_lblSelectedSiteName})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(1028, 39)
        Me.Toolbar1.TabIndex = 13
        '
        'Toolbar1_btnS0
        '
        Me.Toolbar1_btnS0.Name = "Toolbar1_btnS0"
        Me.Toolbar1_btnS0.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_btnNew
        '
        Me.Toolbar1_btnNew.AutoSize = False
        Me.Toolbar1_btnNew.Image = My.Resources.Resources.Icon_New
        Me.Toolbar1_btnNew.Name = "Toolbar1_btnNew"
        Me.Toolbar1_btnNew.Size = New System.Drawing.Size(67, 36)
        Me.Toolbar1_btnNew.Text = "C&reate Site"
        Me.Toolbar1_btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS1
        '
        Me.Toolbar1_btnS1.AutoSize = False
        Me.Toolbar1_btnS1.Name = "Toolbar1_btnS1"
        Me.Toolbar1_btnS1.Size = New System.Drawing.Size(10, 39)
        '
        'Toolbar1_btnOpen
        '
        Me.Toolbar1_btnOpen.AutoSize = False
        Me.Toolbar1_btnOpen.Image = My.Resources.Resources.Icon_Open
        Me.Toolbar1_btnOpen.Name = "Toolbar1_btnOpen"
        Me.Toolbar1_btnOpen.Size = New System.Drawing.Size(67, 36)
        Me.Toolbar1_btnOpen.Text = "&Open Site"
        Me.Toolbar1_btnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS2
        '
        Me.Toolbar1_btnS2.Name = "Toolbar1_btnS2"
        Me.Toolbar1_btnS2.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_btnSave
        '
        Me.Toolbar1_btnSave.AutoSize = False
        Me.Toolbar1_btnSave.Enabled = False
        Me.Toolbar1_btnSave.Image = My.Resources.Resources.Save_blue
        Me.Toolbar1_btnSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar1_btnSave.ImageTransparentColor = System.Drawing.Color.White
        Me.Toolbar1_btnSave.Name = "Toolbar1_btnSave"
        Me.Toolbar1_btnSave.Size = New System.Drawing.Size(74, 36)
        Me.Toolbar1_btnSave.Text = "&Save Config"
        Me.Toolbar1_btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS3
        '
        Me.Toolbar1_btnS3.Name = "Toolbar1_btnS3"
        Me.Toolbar1_btnS3.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_btnCancel
        '
        Me.Toolbar1_btnCancel.AutoSize = False
        Me.Toolbar1_btnCancel.Enabled = False
        Me.Toolbar1_btnCancel.Image = My.Resources.Resources.undo_red
        Me.Toolbar1_btnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Toolbar1_btnCancel.Name = "Toolbar1_btnCancel"
        Me.Toolbar1_btnCancel.Size = New System.Drawing.Size(67, 36)
        Me.Toolbar1_btnCancel.Text = "C&ancel"
        Me.Toolbar1_btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS4
        '
        Me.Toolbar1_btnS4.Name = "Toolbar1_btnS4"
        Me.Toolbar1_btnS4.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_btnClose
        '
        Me.Toolbar1_btnClose.AutoSize = False
        Me.Toolbar1_btnClose.Enabled = False
        Me.Toolbar1_btnClose.Image = My.Resources.Resources.RedClose
        Me.Toolbar1_btnClose.ImageTransparentColor = System.Drawing.Color.White
        Me.Toolbar1_btnClose.Name = "Toolbar1_btnClose"
        Me.Toolbar1_btnClose.Size = New System.Drawing.Size(67, 36)
        Me.Toolbar1_btnClose.Text = "&Close"
        Me.Toolbar1_btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS5
        '
        Me.Toolbar1_btnS5.Name = "Toolbar1_btnS5"
        Me.Toolbar1_btnS5.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_btnExit
        '
        Me.Toolbar1_btnExit.AutoSize = False
        Me.Toolbar1_btnExit.Image = My.Resources.Resources._Exit
        Me.Toolbar1_btnExit.ImageTransparentColor = System.Drawing.Color.White
        Me.Toolbar1_btnExit.Name = "Toolbar1_btnExit"
        Me.Toolbar1_btnExit.Size = New System.Drawing.Size(67, 36)
        Me.Toolbar1_btnExit.Text = "Exit"
        Me.Toolbar1_btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar1_btnS6
        '
        Me.Toolbar1_btnS6.Name = "Toolbar1_btnS6"
        Me.Toolbar1_btnS6.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_CommPort
        '
        Me.Toolbar1_CommPort.AutoSize = False
        Me.Toolbar1_CommPort.Name = "Toolbar1_CommPort"
        Me.Toolbar1_CommPort.RightToLeftAutoMirrorImage = True
        Me.Toolbar1_CommPort.Size = New System.Drawing.Size(35, 36)
        Me.Toolbar1_CommPort.Text = "Port:"
        Me.Toolbar1_CommPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Toolbar_cmbPorts
        '
        Me.Toolbar_cmbPorts.AutoSize = False
        Me.Toolbar_cmbPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Toolbar_cmbPorts.Name = "Toolbar_cmbPorts"
        Me.Toolbar_cmbPorts.Size = New System.Drawing.Size(70, 23)
        '
        'Toolbar1_btnS7
        '
        Me.Toolbar1_btnS7.Name = "Toolbar1_btnS7"
        Me.Toolbar1_btnS7.Size = New System.Drawing.Size(6, 39)
        '
        'Toolbar1_lblSelectedSiteName
        '
        Me.Toolbar1_lblSelectedSiteName.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Toolbar1_lblSelectedSiteName.Name = "Toolbar1_lblSelectedSiteName"
        Me.Toolbar1_lblSelectedSiteName.Size = New System.Drawing.Size(104, 36)
        Me.Toolbar1_lblSelectedSiteName.Text = "Opened Site: none"
        Me.Toolbar1_lblSelectedSiteName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_Toolbox
        '
        Me.panel_Toolbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel_Toolbox.Controls.Add(Me.frameOptions)
        Me.panel_Toolbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.panel_Toolbox.Dock = System.Windows.Forms.DockStyle.Left
        Me.panel_Toolbox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_Toolbox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panel_Toolbox.Location = New System.Drawing.Point(0, 63)
        Me.panel_Toolbox.Name = "panel_Toolbox"
        Me.panel_Toolbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panel_Toolbox.Size = New System.Drawing.Size(91, 678)
        Me.panel_Toolbox.TabIndex = 15
        Me.panel_Toolbox.TabStop = True
        '
        'frameOptions
        '
        Me.frameOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frameOptions.Controls.Add(Me.PictureBox2)
        Me.frameOptions.Controls.Add(Me.PictureBox1)
        Me.frameOptions.Controls.Add(Me.lblOptionsS4)
        Me.frameOptions.Controls.Add(Me.lblOptionsS3)
        Me.frameOptions.Controls.Add(Me.lblOptionsS2)
        Me.frameOptions.Controls.Add(Me.lblOptionsS1)
        Me.frameOptions.Controls.Add(Me.cmdOptions_4)
        Me.frameOptions.Controls.Add(Me.cmdOptions_3)
        Me.frameOptions.Controls.Add(Me.cmdOptions_2)
        Me.frameOptions.Controls.Add(Me.cmdOptions_1)
        Me.frameOptions.Controls.Add(Me.cmdOptions_0)
        Me.frameOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frameOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameOptions.Location = New System.Drawing.Point(0, 0)
        Me.frameOptions.Name = "frameOptions"
        Me.frameOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.frameOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameOptions.Size = New System.Drawing.Size(91, 678)
        Me.frameOptions.TabIndex = 3
        Me.frameOptions.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.EvlarenLogoBlk
        Me.PictureBox2.Location = New System.Drawing.Point(7, 640)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(80, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.EvlarenLogoBlk
        Me.PictureBox1.Location = New System.Drawing.Point(94, 678)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'lblOptionsS4
        '
        Me.lblOptionsS4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOptionsS4.Location = New System.Drawing.Point(3, 333)
        Me.lblOptionsS4.Name = "lblOptionsS4"
        Me.lblOptionsS4.Size = New System.Drawing.Size(83, 1)
        Me.lblOptionsS4.TabIndex = 13
        '
        'lblOptionsS3
        '
        Me.lblOptionsS3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOptionsS3.Location = New System.Drawing.Point(3, 252)
        Me.lblOptionsS3.Name = "lblOptionsS3"
        Me.lblOptionsS3.Size = New System.Drawing.Size(83, 1)
        Me.lblOptionsS3.TabIndex = 13
        '
        'lblOptionsS2
        '
        Me.lblOptionsS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOptionsS2.Location = New System.Drawing.Point(3, 171)
        Me.lblOptionsS2.Name = "lblOptionsS2"
        Me.lblOptionsS2.Size = New System.Drawing.Size(83, 1)
        Me.lblOptionsS2.TabIndex = 13
        '
        'lblOptionsS1
        '
        Me.lblOptionsS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOptionsS1.Location = New System.Drawing.Point(3, 90)
        Me.lblOptionsS1.Name = "lblOptionsS1"
        Me.lblOptionsS1.Size = New System.Drawing.Size(83, 1)
        Me.lblOptionsS1.TabIndex = 13
        '
        'cmdOptions_4
        '
        Me.cmdOptions_4.BackColor = System.Drawing.Color.Silver
        Me.cmdOptions_4.FlatAppearance.BorderSize = 0
        Me.cmdOptions_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOptions_4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdOptions_4.ForeColor = System.Drawing.Color.Black
        Me.cmdOptions_4.Location = New System.Drawing.Point(3, 337)
        Me.cmdOptions_4.Name = "cmdOptions_4"
        Me.cmdOptions_4.Size = New System.Drawing.Size(85, 75)
        Me.cmdOptions_4.TabIndex = 4
        Me.cmdOptions_4.Text = "&Data Logger"
        Me.cmdOptions_4.UseVisualStyleBackColor = False
        '
        'cmdOptions_3
        '
        Me.cmdOptions_3.BackColor = System.Drawing.Color.Silver
        Me.cmdOptions_3.FlatAppearance.BorderSize = 0
        Me.cmdOptions_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOptions_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptions_3.ForeColor = System.Drawing.Color.Black
        Me.cmdOptions_3.Location = New System.Drawing.Point(2, 175)
        Me.cmdOptions_3.Name = "cmdOptions_3"
        Me.cmdOptions_3.Size = New System.Drawing.Size(85, 75)
        Me.cmdOptions_3.TabIndex = 3
        Me.cmdOptions_3.Text = "&Send Config"
        Me.cmdOptions_3.UseVisualStyleBackColor = False
        '
        'cmdOptions_2
        '
        Me.cmdOptions_2.BackColor = System.Drawing.Color.Silver
        Me.cmdOptions_2.FlatAppearance.BorderSize = 0
        Me.cmdOptions_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOptions_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptions_2.ForeColor = System.Drawing.Color.Black
        Me.cmdOptions_2.Location = New System.Drawing.Point(2, 256)
        Me.cmdOptions_2.Name = "cmdOptions_2"
        Me.cmdOptions_2.Size = New System.Drawing.Size(85, 75)
        Me.cmdOptions_2.TabIndex = 2
        Me.cmdOptions_2.Text = "Read &Events"
        Me.cmdOptions_2.UseVisualStyleBackColor = False
        '
        'cmdOptions_1
        '
        Me.cmdOptions_1.BackColor = System.Drawing.Color.Silver
        Me.cmdOptions_1.FlatAppearance.BorderSize = 0
        Me.cmdOptions_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOptions_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptions_1.ForeColor = System.Drawing.Color.Black
        Me.cmdOptions_1.Location = New System.Drawing.Point(2, 11)
        Me.cmdOptions_1.Name = "cmdOptions_1"
        Me.cmdOptions_1.Size = New System.Drawing.Size(85, 75)
        Me.cmdOptions_1.TabIndex = 1
        Me.cmdOptions_1.Text = "&Display Config"
        Me.cmdOptions_1.UseVisualStyleBackColor = False
        '
        'cmdOptions_0
        '
        Me.cmdOptions_0.BackColor = System.Drawing.Color.Silver
        Me.cmdOptions_0.FlatAppearance.BorderSize = 0
        Me.cmdOptions_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOptions_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptions_0.ForeColor = System.Drawing.Color.Black
        Me.cmdOptions_0.Location = New System.Drawing.Point(2, 93)
        Me.cmdOptions_0.Name = "cmdOptions_0"
        Me.cmdOptions_0.Size = New System.Drawing.Size(85, 75)
        Me.cmdOptions_0.TabIndex = 0
        Me.cmdOptions_0.Text = "&Read Config"
        Me.cmdOptions_0.UseVisualStyleBackColor = False
        '
        'panel_StatusBar
        '
        Me.panel_StatusBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel_StatusBar.Controls.Add(Me.cmdCancel)
        Me.panel_StatusBar.Controls.Add(Me.cmdOK)
        Me.panel_StatusBar.Cursor = System.Windows.Forms.Cursors.Default
        Me.panel_StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel_StatusBar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_StatusBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panel_StatusBar.Location = New System.Drawing.Point(91, 695)
        Me.panel_StatusBar.Name = "panel_StatusBar"
        Me.panel_StatusBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panel_StatusBar.Size = New System.Drawing.Size(937, 46)
        Me.panel_StatusBar.TabIndex = 16
        Me.panel_StatusBar.TabStop = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(760, 9)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(75, 27)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(678, 9)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(75, 27)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Visible = False
        '
        'OSPHelpToolStripMenuItem
        '
        Me.OSPHelpToolStripMenuItem.Name = "OSPHelpToolStripMenuItem"
        Me.OSPHelpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OSPHelpToolStripMenuItem.Text = "&OSP Help"
        '
        'MainScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 741)
        Me.Controls.Add(Me.panel_StatusBar)
        Me.Controls.Add(Me.panel_Toolbox)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(4, 41)
        Me.Name = "MainScreen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pritalio SRP OSP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.panel_Toolbox.ResumeLayout(False)
        Me.frameOptions.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_StatusBar.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Public WithEvents Toolbar1_btnNew As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar1_btnS1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar1_btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Toolbar1_btnS2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents panel_Toolbox As System.Windows.Forms.Panel
    Public WithEvents frameOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblOptionsS4 As System.Windows.Forms.Label
    Friend WithEvents lblOptionsS3 As System.Windows.Forms.Label
    Friend WithEvents lblOptionsS2 As System.Windows.Forms.Label
    Friend WithEvents lblOptionsS1 As System.Windows.Forms.Label
    Friend WithEvents cmdOptions_4 As System.Windows.Forms.Button
    Friend WithEvents cmdOptions_3 As System.Windows.Forms.Button
    Friend WithEvents cmdOptions_2 As System.Windows.Forms.Button
    Friend WithEvents cmdOptions_1 As System.Windows.Forms.Button
    Friend WithEvents cmdOptions_0 As System.Windows.Forms.Button
    Public WithEvents panel_StatusBar As System.Windows.Forms.Panel
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Toolbar1_lblSelectedSiteName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuViewExportData As ToolStripMenuItem
    Friend WithEvents Toolbar1_btnS3 As ToolStripSeparator
    Friend WithEvents Toolbar1_btnS4 As ToolStripSeparator
    Public WithEvents Toolbar1_btnSave As ToolStripButton
    Public WithEvents Toolbar1_btnClose As ToolStripButton
    Public WithEvents Toolbar1_btnExit As ToolStripButton
    Friend WithEvents Toolbar1_btnS5 As ToolStripSeparator
    Friend WithEvents mnuFileSave As ToolStripMenuItem
    Friend WithEvents mnuFileClose As ToolStripMenuItem
    Friend WithEvents Toolbar1_CommPort As ToolStripLabel
    Friend WithEvents Toolbar1_btnS6 As ToolStripSeparator
    Friend WithEvents Toolbar1_btnS0 As ToolStripSeparator
    Friend WithEvents Toolbar1_btnCancel As ToolStripButton
    Friend WithEvents Toolbar1_btnS7 As ToolStripSeparator
    Friend WithEvents Toolbar_cmbPorts As ToolStripComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents COMPortDriverToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuReadEvents As ToolStripMenuItem
    Friend WithEvents OSPHelpToolStripMenuItem As ToolStripMenuItem
End Class
