Partial Class UserPatterns
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.frmResize = New System.Windows.Forms.Panel
		Me.pnScroll = New System.Windows.Forms.Panel
		Me.gbUser1Patterns = New System.Windows.Forms.Panel
		Me.gbU1P14 = New System.Windows.Forms.GroupBox
		Me.rbU1P14OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P14OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P14Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P14OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P14StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P14OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label121 = New System.Windows.Forms.Label
		Me.gbU1P1 = New System.Windows.Forms.GroupBox
		Me.rbU1P1OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P1OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P1Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P1OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P1StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P1OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label62 = New System.Windows.Forms.Label
		Me.gbU1P2 = New System.Windows.Forms.GroupBox
		Me.rbU1P2OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P2OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P2Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P2OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P2StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P2OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label77 = New System.Windows.Forms.Label
		Me.gbU1P3 = New System.Windows.Forms.GroupBox
		Me.rbU1P3OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P3OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P3Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P3OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P3StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P3OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label81 = New System.Windows.Forms.Label
		Me.gbU1P4 = New System.Windows.Forms.GroupBox
		Me.rbU1P4OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P4OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P4Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P4OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P4StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P4OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label97 = New System.Windows.Forms.Label
		Me.gbU1P5 = New System.Windows.Forms.GroupBox
		Me.rbU1P5OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P5OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P5Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P5OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P5StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P5OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label85 = New System.Windows.Forms.Label
		Me.gbU1P6 = New System.Windows.Forms.GroupBox
		Me.rbU1P6OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P6OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P6Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P6OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P6StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P6OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label93 = New System.Windows.Forms.Label
		Me.gbU1P7 = New System.Windows.Forms.GroupBox
		Me.rbU1P7OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P7OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P7Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P7OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P7StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P7OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label89 = New System.Windows.Forms.Label
		Me.gbU1P8 = New System.Windows.Forms.GroupBox
		Me.rbU1P8OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P8OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P8Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P8OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P8StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P8OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label73 = New System.Windows.Forms.Label
		Me.gbU1P9 = New System.Windows.Forms.GroupBox
		Me.rbU1P9OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P9OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P9Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P9OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P9StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P9OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label66 = New System.Windows.Forms.Label
		Me.gbU1P10 = New System.Windows.Forms.GroupBox
		Me.rbU1P10OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P10OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P10Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P10OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P10StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P10OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label105 = New System.Windows.Forms.Label
		Me.gbU1P11 = New System.Windows.Forms.GroupBox
		Me.rbU1P11OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P11OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P11Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P11OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P11StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P11OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label109 = New System.Windows.Forms.Label
		Me.gbU1P12 = New System.Windows.Forms.GroupBox
		Me.rbU1P12OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P12OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P12Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P12OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P12StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P12OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label113 = New System.Windows.Forms.Label
		Me.gbU1P13 = New System.Windows.Forms.GroupBox
		Me.rbU1P13OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P13OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P13Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P13OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P13StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P13OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label117 = New System.Windows.Forms.Label
		Me.gbU1P15 = New System.Windows.Forms.GroupBox
		Me.rbU1P15OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P15OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P15Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P15OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P15StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P15OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label125 = New System.Windows.Forms.Label
		Me.gbU1P16 = New System.Windows.Forms.GroupBox
		Me.rbU1P16OffTime = New System.Windows.Forms.CheckBox
		Me.rbU1P16OnTime = New System.Windows.Forms.CheckBox
		Me.txtU1P16Iter = New System.Windows.Forms.NumericUpDown
		Me.txtU1P16OffTime = New System.Windows.Forms.NumericUpDown
		Me.cboU1P16StartState = New System.Windows.Forms.ComboBox
		Me.txtU1P16OnTime = New System.Windows.Forms.NumericUpDown
		Me.Label129 = New System.Windows.Forms.Label
		Me.gbPatt = New System.Windows.Forms.GroupBox
		Me.pnHeaders = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label61 = New System.Windows.Forms.Label
		Me.Label57 = New System.Windows.Forms.Label
		Me.Label56 = New System.Windows.Forms.Label
		Me.Label58 = New System.Windows.Forms.Label
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.gbUsers = New System.Windows.Forms.GroupBox
		Me.btnRemove = New System.Windows.Forms.Button
		Me.btnAdd = New System.Windows.Forms.Button
		Me.cboSelectedPattern = New System.Windows.Forms.ComboBox
		Me.lblUser = New System.Windows.Forms.Label
		Me.frmResize.SuspendLayout()
		Me.pnScroll.SuspendLayout()
		Me.gbUser1Patterns.SuspendLayout()
		Me.gbU1P14.SuspendLayout()
		CType(Me.txtU1P14Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P14OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P14OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P1.SuspendLayout()
		CType(Me.txtU1P1Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P1OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P1OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P2.SuspendLayout()
		CType(Me.txtU1P2Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P2OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P2OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P3.SuspendLayout()
		CType(Me.txtU1P3Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P3OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P3OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P4.SuspendLayout()
		CType(Me.txtU1P4Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P4OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P4OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P5.SuspendLayout()
		CType(Me.txtU1P5Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P5OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P5OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P6.SuspendLayout()
		CType(Me.txtU1P6Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P6OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P6OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P7.SuspendLayout()
		CType(Me.txtU1P7Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P7OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P7OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P8.SuspendLayout()
		CType(Me.txtU1P8Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P8OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P8OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P9.SuspendLayout()
		CType(Me.txtU1P9Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P9OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P9OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P10.SuspendLayout()
		CType(Me.txtU1P10Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P10OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P10OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P11.SuspendLayout()
		CType(Me.txtU1P11Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P11OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P11OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P12.SuspendLayout()
		CType(Me.txtU1P12Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P12OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P12OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P13.SuspendLayout()
		CType(Me.txtU1P13Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P13OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P13OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P15.SuspendLayout()
		CType(Me.txtU1P15Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P15OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P15OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbU1P16.SuspendLayout()
		CType(Me.txtU1P16Iter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P16OffTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtU1P16OnTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbPatt.SuspendLayout()
		Me.pnHeaders.SuspendLayout()
		Me.gbUsers.SuspendLayout()
		Me.SuspendLayout()
		'
		'frmResize
		'
		Me.frmResize.BackColor = System.Drawing.SystemColors.Control
		Me.frmResize.Controls.Add(Me.pnScroll)
		Me.frmResize.Controls.Add(Me.gbPatt)
		Me.frmResize.Controls.Add(Me.gbUsers)
		Me.frmResize.Cursor = System.Windows.Forms.Cursors.Default
		Me.frmResize.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frmResize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmResize.Location = New System.Drawing.Point(3, 8)
		Me.frmResize.Name = "frmResize"
		Me.frmResize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmResize.Size = New System.Drawing.Size(921, 555)
		Me.frmResize.TabIndex = 0
		'
		'pnScroll
		'
		Me.pnScroll.Controls.Add(Me.gbUser1Patterns)
		Me.pnScroll.Location = New System.Drawing.Point(13, 69)
		Me.pnScroll.Name = "pnScroll"
		Me.pnScroll.Size = New System.Drawing.Size(894, 431)
		Me.pnScroll.TabIndex = 309
		'
		'gbUser1Patterns
		'
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P14)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P1)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P2)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P3)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P4)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P5)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P6)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P7)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P8)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P9)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P10)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P11)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P12)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P13)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P15)
		Me.gbUser1Patterns.Controls.Add(Me.gbU1P16)
		Me.gbUser1Patterns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gbUser1Patterns.Location = New System.Drawing.Point(13, 0)
		Me.gbUser1Patterns.Name = "gbUser1Patterns"
		Me.gbUser1Patterns.Size = New System.Drawing.Size(857, 1250)
		Me.gbUser1Patterns.TabIndex = 2
		'
		'gbU1P14
		'
		Me.gbU1P14.Controls.Add(Me.rbU1P14OffTime)
		Me.gbU1P14.Controls.Add(Me.rbU1P14OnTime)
		Me.gbU1P14.Controls.Add(Me.txtU1P14Iter)
		Me.gbU1P14.Controls.Add(Me.txtU1P14OffTime)
		Me.gbU1P14.Controls.Add(Me.cboU1P14StartState)
		Me.gbU1P14.Controls.Add(Me.txtU1P14OnTime)
		Me.gbU1P14.Controls.Add(Me.Label121)
		Me.gbU1P14.Location = New System.Drawing.Point(9, 1040)
		Me.gbU1P14.Name = "gbU1P14"
		Me.gbU1P14.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P14.TabIndex = 81
		Me.gbU1P14.TabStop = False
		'
		'rbU1P14OffTime
		'
		Me.rbU1P14OffTime.AutoSize = True
		Me.rbU1P14OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P14OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P14OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P14OffTime.Name = "rbU1P14OffTime"
		Me.rbU1P14OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P14OffTime.TabIndex = 84
		Me.rbU1P14OffTime.Text = "Forever"
		Me.rbU1P14OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P14OnTime
		'
		Me.rbU1P14OnTime.AutoSize = True
		Me.rbU1P14OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P14OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P14OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P14OnTime.Name = "rbU1P14OnTime"
		Me.rbU1P14OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P14OnTime.TabIndex = 82
		Me.rbU1P14OnTime.Text = "Forever"
		Me.rbU1P14OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P14Iter
		'
		Me.txtU1P14Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P14Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P14Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P14Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P14Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P14Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P14Iter.Name = "txtU1P14Iter"
		Me.txtU1P14Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P14Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P14Iter.TabIndex = 86
		Me.txtU1P14Iter.Tag = "Pulse 14 Iterations"
		Me.txtU1P14Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P14OffTime
		'
		Me.txtU1P14OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P14OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P14OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P14OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P14OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P14OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P14OffTime.Name = "txtU1P14OffTime"
		Me.txtU1P14OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P14OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P14OffTime.TabIndex = 83
		Me.txtU1P14OffTime.Tag = "Pulse 14 Off Time"
		Me.txtU1P14OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P14StartState
		'
		Me.cboU1P14StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P14StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P14StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P14StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P14StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P14StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P14StartState.Name = "cboU1P14StartState"
		Me.cboU1P14StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P14StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P14StartState.TabIndex = 85
		Me.cboU1P14StartState.Tag = "Pulse 14 Starting State"
		'
		'txtU1P14OnTime
		'
		Me.txtU1P14OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P14OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P14OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P14OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P14OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P14OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P14OnTime.Name = "txtU1P14OnTime"
		Me.txtU1P14OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P14OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P14OnTime.TabIndex = 81
		Me.txtU1P14OnTime.Tag = "Pulse 14 On Time"
		Me.txtU1P14OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label121
		'
		Me.Label121.AutoSize = True
		Me.Label121.BackColor = System.Drawing.SystemColors.Control
		Me.Label121.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label121.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label121.Location = New System.Drawing.Point(29, 17)
		Me.Label121.Name = "Label121"
		Me.Label121.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label121.Size = New System.Drawing.Size(62, 13)
		Me.Label121.TabIndex = 368
		Me.Label121.Text = "Pulse 14"
		Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P1
		'
		Me.gbU1P1.Controls.Add(Me.rbU1P1OffTime)
		Me.gbU1P1.Controls.Add(Me.rbU1P1OnTime)
		Me.gbU1P1.Controls.Add(Me.txtU1P1Iter)
		Me.gbU1P1.Controls.Add(Me.txtU1P1OffTime)
		Me.gbU1P1.Controls.Add(Me.cboU1P1StartState)
		Me.gbU1P1.Controls.Add(Me.txtU1P1OnTime)
		Me.gbU1P1.Controls.Add(Me.Label62)
		Me.gbU1P1.Location = New System.Drawing.Point(9, 0)
		Me.gbU1P1.Name = "gbU1P1"
		Me.gbU1P1.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P1.TabIndex = 4
		Me.gbU1P1.TabStop = False
		'
		'rbU1P1OffTime
		'
		Me.rbU1P1OffTime.AutoSize = True
		Me.rbU1P1OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P1OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P1OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P1OffTime.Name = "rbU1P1OffTime"
		Me.rbU1P1OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P1OffTime.TabIndex = 6
		Me.rbU1P1OffTime.Text = "Forever"
		Me.rbU1P1OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P1OnTime
		'
		Me.rbU1P1OnTime.AutoSize = True
		Me.rbU1P1OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P1OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P1OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P1OnTime.Name = "rbU1P1OnTime"
		Me.rbU1P1OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P1OnTime.TabIndex = 4
		Me.rbU1P1OnTime.Text = "Forever"
		Me.rbU1P1OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P1Iter
		'
		Me.txtU1P1Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P1Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P1Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P1Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P1Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P1Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P1Iter.Name = "txtU1P1Iter"
		Me.txtU1P1Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P1Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P1Iter.TabIndex = 8
		Me.txtU1P1Iter.Tag = "Pulse 1 Iterations"
		Me.txtU1P1Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P1OffTime
		'
		Me.txtU1P1OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P1OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P1OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P1OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P1OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P1OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P1OffTime.Name = "txtU1P1OffTime"
		Me.txtU1P1OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P1OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P1OffTime.TabIndex = 5
		Me.txtU1P1OffTime.Tag = "Pulse 1 Off Time"
		Me.txtU1P1OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P1StartState
		'
		Me.cboU1P1StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P1StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P1StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P1StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P1StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P1StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P1StartState.Name = "cboU1P1StartState"
		Me.cboU1P1StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P1StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P1StartState.TabIndex = 7
		Me.cboU1P1StartState.Tag = "Pulse 1 Starting State"
		'
		'txtU1P1OnTime
		'
		Me.txtU1P1OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P1OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P1OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P1OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P1OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P1OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P1OnTime.Name = "txtU1P1OnTime"
		Me.txtU1P1OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P1OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P1OnTime.TabIndex = 3
		Me.txtU1P1OnTime.Tag = "Pulse 1 On Time"
		Me.txtU1P1OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label62
		'
		Me.Label62.AutoSize = True
		Me.Label62.BackColor = System.Drawing.SystemColors.Control
		Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label62.Location = New System.Drawing.Point(29, 17)
		Me.Label62.Name = "Label62"
		Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label62.Size = New System.Drawing.Size(54, 13)
		Me.Label62.TabIndex = 368
		Me.Label62.Text = "Pulse 1"
		Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P2
		'
		Me.gbU1P2.Controls.Add(Me.rbU1P2OffTime)
		Me.gbU1P2.Controls.Add(Me.rbU1P2OnTime)
		Me.gbU1P2.Controls.Add(Me.txtU1P2Iter)
		Me.gbU1P2.Controls.Add(Me.txtU1P2OffTime)
		Me.gbU1P2.Controls.Add(Me.cboU1P2StartState)
		Me.gbU1P2.Controls.Add(Me.txtU1P2OnTime)
		Me.gbU1P2.Controls.Add(Me.Label77)
		Me.gbU1P2.Location = New System.Drawing.Point(9, 80)
		Me.gbU1P2.Name = "gbU1P2"
		Me.gbU1P2.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P2.TabIndex = 9
		Me.gbU1P2.TabStop = False
		'
		'rbU1P2OffTime
		'
		Me.rbU1P2OffTime.AutoSize = True
		Me.rbU1P2OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P2OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P2OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P2OffTime.Name = "rbU1P2OffTime"
		Me.rbU1P2OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P2OffTime.TabIndex = 12
		Me.rbU1P2OffTime.Text = "Forever"
		Me.rbU1P2OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P2OnTime
		'
		Me.rbU1P2OnTime.AutoSize = True
		Me.rbU1P2OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P2OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P2OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P2OnTime.Name = "rbU1P2OnTime"
		Me.rbU1P2OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P2OnTime.TabIndex = 10
		Me.rbU1P2OnTime.Text = "Forever"
		Me.rbU1P2OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P2Iter
		'
		Me.txtU1P2Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P2Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P2Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P2Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P2Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P2Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P2Iter.Name = "txtU1P2Iter"
		Me.txtU1P2Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P2Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P2Iter.TabIndex = 14
		Me.txtU1P2Iter.Tag = "Pulse 2 Iterations"
		Me.txtU1P2Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P2OffTime
		'
		Me.txtU1P2OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P2OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P2OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P2OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P2OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P2OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P2OffTime.Name = "txtU1P2OffTime"
		Me.txtU1P2OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P2OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P2OffTime.TabIndex = 11
		Me.txtU1P2OffTime.Tag = "Pulse 2 Off Time"
		Me.txtU1P2OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P2StartState
		'
		Me.cboU1P2StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P2StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P2StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P2StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P2StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P2StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P2StartState.Name = "cboU1P2StartState"
		Me.cboU1P2StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P2StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P2StartState.TabIndex = 13
		Me.cboU1P2StartState.Tag = "Pulse 2 Starting State"
		'
		'txtU1P2OnTime
		'
		Me.txtU1P2OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P2OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P2OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P2OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P2OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P2OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P2OnTime.Name = "txtU1P2OnTime"
		Me.txtU1P2OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P2OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P2OnTime.TabIndex = 9
		Me.txtU1P2OnTime.Tag = "Pulse 2 On Time"
		Me.txtU1P2OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label77
		'
		Me.Label77.AutoSize = True
		Me.Label77.BackColor = System.Drawing.SystemColors.Control
		Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label77.Location = New System.Drawing.Point(29, 17)
		Me.Label77.Name = "Label77"
		Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label77.Size = New System.Drawing.Size(54, 13)
		Me.Label77.TabIndex = 368
		Me.Label77.Text = "Pulse 2"
		Me.Label77.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P3
		'
		Me.gbU1P3.Controls.Add(Me.rbU1P3OffTime)
		Me.gbU1P3.Controls.Add(Me.rbU1P3OnTime)
		Me.gbU1P3.Controls.Add(Me.txtU1P3Iter)
		Me.gbU1P3.Controls.Add(Me.txtU1P3OffTime)
		Me.gbU1P3.Controls.Add(Me.cboU1P3StartState)
		Me.gbU1P3.Controls.Add(Me.txtU1P3OnTime)
		Me.gbU1P3.Controls.Add(Me.Label81)
		Me.gbU1P3.Location = New System.Drawing.Point(9, 160)
		Me.gbU1P3.Name = "gbU1P3"
		Me.gbU1P3.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P3.TabIndex = 15
		Me.gbU1P3.TabStop = False
		'
		'rbU1P3OffTime
		'
		Me.rbU1P3OffTime.AutoSize = True
		Me.rbU1P3OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P3OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P3OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P3OffTime.Name = "rbU1P3OffTime"
		Me.rbU1P3OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P3OffTime.TabIndex = 18
		Me.rbU1P3OffTime.Text = "Forever"
		Me.rbU1P3OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P3OnTime
		'
		Me.rbU1P3OnTime.AutoSize = True
		Me.rbU1P3OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P3OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P3OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P3OnTime.Name = "rbU1P3OnTime"
		Me.rbU1P3OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P3OnTime.TabIndex = 16
		Me.rbU1P3OnTime.Text = "Forever"
		Me.rbU1P3OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P3Iter
		'
		Me.txtU1P3Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P3Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P3Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P3Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P3Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P3Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P3Iter.Name = "txtU1P3Iter"
		Me.txtU1P3Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P3Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P3Iter.TabIndex = 20
		Me.txtU1P3Iter.Tag = "Pulse 3 Iterations"
		Me.txtU1P3Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P3OffTime
		'
		Me.txtU1P3OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P3OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P3OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P3OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P3OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P3OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P3OffTime.Name = "txtU1P3OffTime"
		Me.txtU1P3OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P3OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P3OffTime.TabIndex = 17
		Me.txtU1P3OffTime.Tag = "Pulse 3 Off Time"
		Me.txtU1P3OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P3StartState
		'
		Me.cboU1P3StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P3StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P3StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P3StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P3StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P3StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P3StartState.Name = "cboU1P3StartState"
		Me.cboU1P3StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P3StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P3StartState.TabIndex = 19
		Me.cboU1P3StartState.Tag = "Pulse 3 Starting State"
		'
		'txtU1P3OnTime
		'
		Me.txtU1P3OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P3OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P3OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P3OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P3OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P3OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P3OnTime.Name = "txtU1P3OnTime"
		Me.txtU1P3OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P3OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P3OnTime.TabIndex = 15
		Me.txtU1P3OnTime.Tag = "Pulse 3 On Time"
		Me.txtU1P3OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label81
		'
		Me.Label81.AutoSize = True
		Me.Label81.BackColor = System.Drawing.SystemColors.Control
		Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label81.Location = New System.Drawing.Point(29, 17)
		Me.Label81.Name = "Label81"
		Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label81.Size = New System.Drawing.Size(54, 13)
		Me.Label81.TabIndex = 368
		Me.Label81.Text = "Pulse 3"
		Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P4
		'
		Me.gbU1P4.Controls.Add(Me.rbU1P4OffTime)
		Me.gbU1P4.Controls.Add(Me.rbU1P4OnTime)
		Me.gbU1P4.Controls.Add(Me.txtU1P4Iter)
		Me.gbU1P4.Controls.Add(Me.txtU1P4OffTime)
		Me.gbU1P4.Controls.Add(Me.cboU1P4StartState)
		Me.gbU1P4.Controls.Add(Me.txtU1P4OnTime)
		Me.gbU1P4.Controls.Add(Me.Label97)
		Me.gbU1P4.Location = New System.Drawing.Point(9, 240)
		Me.gbU1P4.Name = "gbU1P4"
		Me.gbU1P4.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P4.TabIndex = 21
		Me.gbU1P4.TabStop = False
		'
		'rbU1P4OffTime
		'
		Me.rbU1P4OffTime.AutoSize = True
		Me.rbU1P4OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P4OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P4OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P4OffTime.Name = "rbU1P4OffTime"
		Me.rbU1P4OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P4OffTime.TabIndex = 24
		Me.rbU1P4OffTime.Text = "Forever"
		Me.rbU1P4OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P4OnTime
		'
		Me.rbU1P4OnTime.AutoSize = True
		Me.rbU1P4OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P4OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P4OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P4OnTime.Name = "rbU1P4OnTime"
		Me.rbU1P4OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P4OnTime.TabIndex = 22
		Me.rbU1P4OnTime.Text = "Forever"
		Me.rbU1P4OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P4Iter
		'
		Me.txtU1P4Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P4Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P4Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P4Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P4Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P4Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P4Iter.Name = "txtU1P4Iter"
		Me.txtU1P4Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P4Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P4Iter.TabIndex = 26
		Me.txtU1P4Iter.Tag = "Pulse 4 Iterations"
		Me.txtU1P4Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P4OffTime
		'
		Me.txtU1P4OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P4OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P4OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P4OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P4OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P4OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P4OffTime.Name = "txtU1P4OffTime"
		Me.txtU1P4OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P4OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P4OffTime.TabIndex = 23
		Me.txtU1P4OffTime.Tag = "Pulse 4 Off Time"
		Me.txtU1P4OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P4StartState
		'
		Me.cboU1P4StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P4StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P4StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P4StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P4StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P4StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P4StartState.Name = "cboU1P4StartState"
		Me.cboU1P4StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P4StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P4StartState.TabIndex = 25
		Me.cboU1P4StartState.Tag = "Pulse 4 Starting State"
		'
		'txtU1P4OnTime
		'
		Me.txtU1P4OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P4OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P4OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P4OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P4OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P4OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P4OnTime.Name = "txtU1P4OnTime"
		Me.txtU1P4OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P4OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P4OnTime.TabIndex = 21
		Me.txtU1P4OnTime.Tag = "Pulse 4 On Time"
		Me.txtU1P4OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.BackColor = System.Drawing.SystemColors.Control
		Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label97.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label97.Location = New System.Drawing.Point(29, 17)
		Me.Label97.Name = "Label97"
		Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label97.Size = New System.Drawing.Size(54, 13)
		Me.Label97.TabIndex = 368
		Me.Label97.Text = "Pulse 4"
		Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P5
		'
		Me.gbU1P5.Controls.Add(Me.rbU1P5OffTime)
		Me.gbU1P5.Controls.Add(Me.rbU1P5OnTime)
		Me.gbU1P5.Controls.Add(Me.txtU1P5Iter)
		Me.gbU1P5.Controls.Add(Me.txtU1P5OffTime)
		Me.gbU1P5.Controls.Add(Me.cboU1P5StartState)
		Me.gbU1P5.Controls.Add(Me.txtU1P5OnTime)
		Me.gbU1P5.Controls.Add(Me.Label85)
		Me.gbU1P5.Location = New System.Drawing.Point(9, 320)
		Me.gbU1P5.Name = "gbU1P5"
		Me.gbU1P5.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P5.TabIndex = 27
		Me.gbU1P5.TabStop = False
		'
		'rbU1P5OffTime
		'
		Me.rbU1P5OffTime.AutoSize = True
		Me.rbU1P5OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P5OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P5OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P5OffTime.Name = "rbU1P5OffTime"
		Me.rbU1P5OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P5OffTime.TabIndex = 30
		Me.rbU1P5OffTime.Text = "Forever"
		Me.rbU1P5OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P5OnTime
		'
		Me.rbU1P5OnTime.AutoSize = True
		Me.rbU1P5OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P5OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P5OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P5OnTime.Name = "rbU1P5OnTime"
		Me.rbU1P5OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P5OnTime.TabIndex = 28
		Me.rbU1P5OnTime.Text = "Forever"
		Me.rbU1P5OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P5Iter
		'
		Me.txtU1P5Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P5Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P5Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P5Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P5Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P5Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P5Iter.Name = "txtU1P5Iter"
		Me.txtU1P5Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P5Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P5Iter.TabIndex = 32
		Me.txtU1P5Iter.Tag = "Pulse 5 Iterations"
		Me.txtU1P5Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P5OffTime
		'
		Me.txtU1P5OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P5OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P5OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P5OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P5OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P5OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P5OffTime.Name = "txtU1P5OffTime"
		Me.txtU1P5OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P5OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P5OffTime.TabIndex = 29
		Me.txtU1P5OffTime.Tag = "Pulse 5 Off Time"
		Me.txtU1P5OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P5StartState
		'
		Me.cboU1P5StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P5StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P5StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P5StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P5StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P5StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P5StartState.Name = "cboU1P5StartState"
		Me.cboU1P5StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P5StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P5StartState.TabIndex = 31
		Me.cboU1P5StartState.Tag = "Pulse 5 Starting State"
		'
		'txtU1P5OnTime
		'
		Me.txtU1P5OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P5OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P5OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P5OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P5OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P5OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P5OnTime.Name = "txtU1P5OnTime"
		Me.txtU1P5OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P5OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P5OnTime.TabIndex = 27
		Me.txtU1P5OnTime.Tag = "Pulse 5 On Time"
		Me.txtU1P5OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label85
		'
		Me.Label85.AutoSize = True
		Me.Label85.BackColor = System.Drawing.SystemColors.Control
		Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label85.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label85.Location = New System.Drawing.Point(29, 17)
		Me.Label85.Name = "Label85"
		Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label85.Size = New System.Drawing.Size(54, 13)
		Me.Label85.TabIndex = 368
		Me.Label85.Text = "Pulse 5"
		Me.Label85.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P6
		'
		Me.gbU1P6.Controls.Add(Me.rbU1P6OffTime)
		Me.gbU1P6.Controls.Add(Me.rbU1P6OnTime)
		Me.gbU1P6.Controls.Add(Me.txtU1P6Iter)
		Me.gbU1P6.Controls.Add(Me.txtU1P6OffTime)
		Me.gbU1P6.Controls.Add(Me.cboU1P6StartState)
		Me.gbU1P6.Controls.Add(Me.txtU1P6OnTime)
		Me.gbU1P6.Controls.Add(Me.Label93)
		Me.gbU1P6.Location = New System.Drawing.Point(9, 400)
		Me.gbU1P6.Name = "gbU1P6"
		Me.gbU1P6.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P6.TabIndex = 33
		Me.gbU1P6.TabStop = False
		'
		'rbU1P6OffTime
		'
		Me.rbU1P6OffTime.AutoSize = True
		Me.rbU1P6OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P6OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P6OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P6OffTime.Name = "rbU1P6OffTime"
		Me.rbU1P6OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P6OffTime.TabIndex = 36
		Me.rbU1P6OffTime.Text = "Forever"
		Me.rbU1P6OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P6OnTime
		'
		Me.rbU1P6OnTime.AutoSize = True
		Me.rbU1P6OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P6OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P6OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P6OnTime.Name = "rbU1P6OnTime"
		Me.rbU1P6OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P6OnTime.TabIndex = 34
		Me.rbU1P6OnTime.Text = "Forever"
		Me.rbU1P6OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P6Iter
		'
		Me.txtU1P6Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P6Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P6Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P6Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P6Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P6Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P6Iter.Name = "txtU1P6Iter"
		Me.txtU1P6Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P6Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P6Iter.TabIndex = 38
		Me.txtU1P6Iter.Tag = "Pulse 6 Iterations"
		Me.txtU1P6Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P6OffTime
		'
		Me.txtU1P6OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P6OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P6OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P6OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P6OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P6OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P6OffTime.Name = "txtU1P6OffTime"
		Me.txtU1P6OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P6OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P6OffTime.TabIndex = 35
		Me.txtU1P6OffTime.Tag = "Pulse 6 Off Time"
		Me.txtU1P6OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P6StartState
		'
		Me.cboU1P6StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P6StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P6StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P6StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P6StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P6StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P6StartState.Name = "cboU1P6StartState"
		Me.cboU1P6StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P6StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P6StartState.TabIndex = 37
		Me.cboU1P6StartState.Tag = "Pulse 6 Starting State"
		'
		'txtU1P6OnTime
		'
		Me.txtU1P6OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P6OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P6OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P6OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P6OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P6OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P6OnTime.Name = "txtU1P6OnTime"
		Me.txtU1P6OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P6OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P6OnTime.TabIndex = 33
		Me.txtU1P6OnTime.Tag = "Pulse 6 On Time"
		Me.txtU1P6OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label93
		'
		Me.Label93.AutoSize = True
		Me.Label93.BackColor = System.Drawing.SystemColors.Control
		Me.Label93.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label93.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label93.Location = New System.Drawing.Point(29, 17)
		Me.Label93.Name = "Label93"
		Me.Label93.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label93.Size = New System.Drawing.Size(54, 13)
		Me.Label93.TabIndex = 368
		Me.Label93.Text = "Pulse 6"
		Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P7
		'
		Me.gbU1P7.Controls.Add(Me.rbU1P7OffTime)
		Me.gbU1P7.Controls.Add(Me.rbU1P7OnTime)
		Me.gbU1P7.Controls.Add(Me.txtU1P7Iter)
		Me.gbU1P7.Controls.Add(Me.txtU1P7OffTime)
		Me.gbU1P7.Controls.Add(Me.cboU1P7StartState)
		Me.gbU1P7.Controls.Add(Me.txtU1P7OnTime)
		Me.gbU1P7.Controls.Add(Me.Label89)
		Me.gbU1P7.Location = New System.Drawing.Point(9, 480)
		Me.gbU1P7.Name = "gbU1P7"
		Me.gbU1P7.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P7.TabIndex = 39
		Me.gbU1P7.TabStop = False
		'
		'rbU1P7OffTime
		'
		Me.rbU1P7OffTime.AutoSize = True
		Me.rbU1P7OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P7OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P7OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P7OffTime.Name = "rbU1P7OffTime"
		Me.rbU1P7OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P7OffTime.TabIndex = 42
		Me.rbU1P7OffTime.Text = "Forever"
		Me.rbU1P7OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P7OnTime
		'
		Me.rbU1P7OnTime.AutoSize = True
		Me.rbU1P7OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P7OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P7OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P7OnTime.Name = "rbU1P7OnTime"
		Me.rbU1P7OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P7OnTime.TabIndex = 40
		Me.rbU1P7OnTime.Text = "Forever"
		Me.rbU1P7OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P7Iter
		'
		Me.txtU1P7Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P7Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P7Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P7Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P7Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P7Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P7Iter.Name = "txtU1P7Iter"
		Me.txtU1P7Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P7Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P7Iter.TabIndex = 44
		Me.txtU1P7Iter.Tag = "Pulse 7 Iterations"
		Me.txtU1P7Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P7OffTime
		'
		Me.txtU1P7OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P7OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P7OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P7OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P7OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P7OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P7OffTime.Name = "txtU1P7OffTime"
		Me.txtU1P7OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P7OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P7OffTime.TabIndex = 41
		Me.txtU1P7OffTime.Tag = "Pulse 7 Off Time"
		Me.txtU1P7OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P7StartState
		'
		Me.cboU1P7StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P7StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P7StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P7StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P7StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P7StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P7StartState.Name = "cboU1P7StartState"
		Me.cboU1P7StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P7StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P7StartState.TabIndex = 43
		Me.cboU1P7StartState.Tag = "Pulse 7 Starting State"
		'
		'txtU1P7OnTime
		'
		Me.txtU1P7OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P7OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P7OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P7OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P7OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P7OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P7OnTime.Name = "txtU1P7OnTime"
		Me.txtU1P7OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P7OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P7OnTime.TabIndex = 39
		Me.txtU1P7OnTime.Tag = "Pulse 7 On Time"
		Me.txtU1P7OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label89
		'
		Me.Label89.AutoSize = True
		Me.Label89.BackColor = System.Drawing.SystemColors.Control
		Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label89.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label89.Location = New System.Drawing.Point(29, 17)
		Me.Label89.Name = "Label89"
		Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label89.Size = New System.Drawing.Size(54, 13)
		Me.Label89.TabIndex = 368
		Me.Label89.Text = "Pulse 7"
		Me.Label89.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P8
		'
		Me.gbU1P8.Controls.Add(Me.rbU1P8OffTime)
		Me.gbU1P8.Controls.Add(Me.rbU1P8OnTime)
		Me.gbU1P8.Controls.Add(Me.txtU1P8Iter)
		Me.gbU1P8.Controls.Add(Me.txtU1P8OffTime)
		Me.gbU1P8.Controls.Add(Me.cboU1P8StartState)
		Me.gbU1P8.Controls.Add(Me.txtU1P8OnTime)
		Me.gbU1P8.Controls.Add(Me.Label73)
		Me.gbU1P8.Location = New System.Drawing.Point(9, 560)
		Me.gbU1P8.Name = "gbU1P8"
		Me.gbU1P8.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P8.TabIndex = 45
		Me.gbU1P8.TabStop = False
		'
		'rbU1P8OffTime
		'
		Me.rbU1P8OffTime.AutoSize = True
		Me.rbU1P8OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P8OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P8OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P8OffTime.Name = "rbU1P8OffTime"
		Me.rbU1P8OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P8OffTime.TabIndex = 48
		Me.rbU1P8OffTime.Text = "Forever"
		Me.rbU1P8OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P8OnTime
		'
		Me.rbU1P8OnTime.AutoSize = True
		Me.rbU1P8OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P8OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P8OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P8OnTime.Name = "rbU1P8OnTime"
		Me.rbU1P8OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P8OnTime.TabIndex = 46
		Me.rbU1P8OnTime.Text = "Forever"
		Me.rbU1P8OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P8Iter
		'
		Me.txtU1P8Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P8Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P8Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P8Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P8Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P8Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P8Iter.Name = "txtU1P8Iter"
		Me.txtU1P8Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P8Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P8Iter.TabIndex = 50
		Me.txtU1P8Iter.Tag = "Pulse 8 Iterations"
		Me.txtU1P8Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P8OffTime
		'
		Me.txtU1P8OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P8OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P8OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P8OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P8OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P8OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P8OffTime.Name = "txtU1P8OffTime"
		Me.txtU1P8OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P8OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P8OffTime.TabIndex = 47
		Me.txtU1P8OffTime.Tag = "Pulse 8 Off Time"
		Me.txtU1P8OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P8StartState
		'
		Me.cboU1P8StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P8StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P8StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P8StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P8StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P8StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P8StartState.Name = "cboU1P8StartState"
		Me.cboU1P8StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P8StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P8StartState.TabIndex = 49
		Me.cboU1P8StartState.Tag = "Pulse 8 Starting State"
		'
		'txtU1P8OnTime
		'
		Me.txtU1P8OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P8OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P8OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P8OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P8OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P8OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P8OnTime.Name = "txtU1P8OnTime"
		Me.txtU1P8OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P8OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P8OnTime.TabIndex = 45
		Me.txtU1P8OnTime.Tag = "Pulse 8 On Time"
		Me.txtU1P8OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label73
		'
		Me.Label73.AutoSize = True
		Me.Label73.BackColor = System.Drawing.SystemColors.Control
		Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label73.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label73.Location = New System.Drawing.Point(29, 17)
		Me.Label73.Name = "Label73"
		Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label73.Size = New System.Drawing.Size(54, 13)
		Me.Label73.TabIndex = 368
		Me.Label73.Text = "Pulse 8"
		Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P9
		'
		Me.gbU1P9.Controls.Add(Me.rbU1P9OffTime)
		Me.gbU1P9.Controls.Add(Me.rbU1P9OnTime)
		Me.gbU1P9.Controls.Add(Me.txtU1P9Iter)
		Me.gbU1P9.Controls.Add(Me.txtU1P9OffTime)
		Me.gbU1P9.Controls.Add(Me.cboU1P9StartState)
		Me.gbU1P9.Controls.Add(Me.txtU1P9OnTime)
		Me.gbU1P9.Controls.Add(Me.Label66)
		Me.gbU1P9.Location = New System.Drawing.Point(9, 640)
		Me.gbU1P9.Name = "gbU1P9"
		Me.gbU1P9.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P9.TabIndex = 51
		Me.gbU1P9.TabStop = False
		'
		'rbU1P9OffTime
		'
		Me.rbU1P9OffTime.AutoSize = True
		Me.rbU1P9OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P9OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P9OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P9OffTime.Name = "rbU1P9OffTime"
		Me.rbU1P9OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P9OffTime.TabIndex = 54
		Me.rbU1P9OffTime.Text = "Forever"
		Me.rbU1P9OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P9OnTime
		'
		Me.rbU1P9OnTime.AutoSize = True
		Me.rbU1P9OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P9OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P9OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P9OnTime.Name = "rbU1P9OnTime"
		Me.rbU1P9OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P9OnTime.TabIndex = 52
		Me.rbU1P9OnTime.Text = "Forever"
		Me.rbU1P9OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P9Iter
		'
		Me.txtU1P9Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P9Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P9Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P9Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P9Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P9Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P9Iter.Name = "txtU1P9Iter"
		Me.txtU1P9Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P9Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P9Iter.TabIndex = 56
		Me.txtU1P9Iter.Tag = "Pulse 9 Iterations"
		Me.txtU1P9Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P9OffTime
		'
		Me.txtU1P9OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P9OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P9OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P9OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P9OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P9OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P9OffTime.Name = "txtU1P9OffTime"
		Me.txtU1P9OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P9OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P9OffTime.TabIndex = 53
		Me.txtU1P9OffTime.Tag = "Pulse 9 Off Time"
		Me.txtU1P9OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P9StartState
		'
		Me.cboU1P9StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P9StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P9StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P9StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P9StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P9StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P9StartState.Name = "cboU1P9StartState"
		Me.cboU1P9StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P9StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P9StartState.TabIndex = 55
		Me.cboU1P9StartState.Tag = "Pulse 9 Starting State"
		'
		'txtU1P9OnTime
		'
		Me.txtU1P9OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P9OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P9OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P9OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P9OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P9OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P9OnTime.Name = "txtU1P9OnTime"
		Me.txtU1P9OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P9OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P9OnTime.TabIndex = 51
		Me.txtU1P9OnTime.Tag = "Pulse 9 On Time"
		Me.txtU1P9OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label66
		'
		Me.Label66.AutoSize = True
		Me.Label66.BackColor = System.Drawing.SystemColors.Control
		Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label66.Location = New System.Drawing.Point(29, 17)
		Me.Label66.Name = "Label66"
		Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label66.Size = New System.Drawing.Size(54, 13)
		Me.Label66.TabIndex = 368
		Me.Label66.Text = "Pulse 9"
		Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P10
		'
		Me.gbU1P10.Controls.Add(Me.rbU1P10OffTime)
		Me.gbU1P10.Controls.Add(Me.rbU1P10OnTime)
		Me.gbU1P10.Controls.Add(Me.txtU1P10Iter)
		Me.gbU1P10.Controls.Add(Me.txtU1P10OffTime)
		Me.gbU1P10.Controls.Add(Me.cboU1P10StartState)
		Me.gbU1P10.Controls.Add(Me.txtU1P10OnTime)
		Me.gbU1P10.Controls.Add(Me.Label105)
		Me.gbU1P10.Location = New System.Drawing.Point(9, 720)
		Me.gbU1P10.Name = "gbU1P10"
		Me.gbU1P10.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P10.TabIndex = 57
		Me.gbU1P10.TabStop = False
		'
		'rbU1P10OffTime
		'
		Me.rbU1P10OffTime.AutoSize = True
		Me.rbU1P10OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P10OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P10OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P10OffTime.Name = "rbU1P10OffTime"
		Me.rbU1P10OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P10OffTime.TabIndex = 60
		Me.rbU1P10OffTime.Text = "Forever"
		Me.rbU1P10OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P10OnTime
		'
		Me.rbU1P10OnTime.AutoSize = True
		Me.rbU1P10OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P10OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P10OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P10OnTime.Name = "rbU1P10OnTime"
		Me.rbU1P10OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P10OnTime.TabIndex = 58
		Me.rbU1P10OnTime.Text = "Forever"
		Me.rbU1P10OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P10Iter
		'
		Me.txtU1P10Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P10Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P10Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P10Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P10Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P10Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P10Iter.Name = "txtU1P10Iter"
		Me.txtU1P10Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P10Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P10Iter.TabIndex = 62
		Me.txtU1P10Iter.Tag = "Pulse 10 Iterations"
		Me.txtU1P10Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P10OffTime
		'
		Me.txtU1P10OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P10OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P10OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P10OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P10OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P10OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P10OffTime.Name = "txtU1P10OffTime"
		Me.txtU1P10OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P10OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P10OffTime.TabIndex = 59
		Me.txtU1P10OffTime.Tag = "Pulse 10 Off Time"
		Me.txtU1P10OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P10StartState
		'
		Me.cboU1P10StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P10StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P10StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P10StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P10StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P10StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P10StartState.Name = "cboU1P10StartState"
		Me.cboU1P10StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P10StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P10StartState.TabIndex = 61
		Me.cboU1P10StartState.Tag = "Pulse 10 Starting State"
		'
		'txtU1P10OnTime
		'
		Me.txtU1P10OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P10OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P10OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P10OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P10OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P10OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P10OnTime.Name = "txtU1P10OnTime"
		Me.txtU1P10OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P10OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P10OnTime.TabIndex = 57
		Me.txtU1P10OnTime.Tag = "Pulse 10 On Time"
		Me.txtU1P10OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label105
		'
		Me.Label105.AutoSize = True
		Me.Label105.BackColor = System.Drawing.SystemColors.Control
		Me.Label105.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label105.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label105.Location = New System.Drawing.Point(29, 17)
		Me.Label105.Name = "Label105"
		Me.Label105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label105.Size = New System.Drawing.Size(62, 13)
		Me.Label105.TabIndex = 368
		Me.Label105.Text = "Pulse 10"
		Me.Label105.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P11
		'
		Me.gbU1P11.Controls.Add(Me.rbU1P11OffTime)
		Me.gbU1P11.Controls.Add(Me.rbU1P11OnTime)
		Me.gbU1P11.Controls.Add(Me.txtU1P11Iter)
		Me.gbU1P11.Controls.Add(Me.txtU1P11OffTime)
		Me.gbU1P11.Controls.Add(Me.cboU1P11StartState)
		Me.gbU1P11.Controls.Add(Me.txtU1P11OnTime)
		Me.gbU1P11.Controls.Add(Me.Label109)
		Me.gbU1P11.Location = New System.Drawing.Point(9, 800)
		Me.gbU1P11.Name = "gbU1P11"
		Me.gbU1P11.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P11.TabIndex = 63
		Me.gbU1P11.TabStop = False
		'
		'rbU1P11OffTime
		'
		Me.rbU1P11OffTime.AutoSize = True
		Me.rbU1P11OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P11OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P11OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P11OffTime.Name = "rbU1P11OffTime"
		Me.rbU1P11OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P11OffTime.TabIndex = 66
		Me.rbU1P11OffTime.Text = "Forever"
		Me.rbU1P11OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P11OnTime
		'
		Me.rbU1P11OnTime.AutoSize = True
		Me.rbU1P11OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P11OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P11OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P11OnTime.Name = "rbU1P11OnTime"
		Me.rbU1P11OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P11OnTime.TabIndex = 64
		Me.rbU1P11OnTime.Text = "Forever"
		Me.rbU1P11OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P11Iter
		'
		Me.txtU1P11Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P11Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P11Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P11Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P11Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P11Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P11Iter.Name = "txtU1P11Iter"
		Me.txtU1P11Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P11Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P11Iter.TabIndex = 68
		Me.txtU1P11Iter.Tag = "Pulse 11 Iterations"
		Me.txtU1P11Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P11OffTime
		'
		Me.txtU1P11OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P11OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P11OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P11OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P11OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P11OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P11OffTime.Name = "txtU1P11OffTime"
		Me.txtU1P11OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P11OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P11OffTime.TabIndex = 65
		Me.txtU1P11OffTime.Tag = "Pulse 11 Off Time"
		Me.txtU1P11OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P11StartState
		'
		Me.cboU1P11StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P11StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P11StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P11StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P11StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P11StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P11StartState.Name = "cboU1P11StartState"
		Me.cboU1P11StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P11StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P11StartState.TabIndex = 67
		Me.cboU1P11StartState.Tag = "Pulse 11 Starting State"
		'
		'txtU1P11OnTime
		'
		Me.txtU1P11OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P11OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P11OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P11OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P11OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P11OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P11OnTime.Name = "txtU1P11OnTime"
		Me.txtU1P11OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P11OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P11OnTime.TabIndex = 63
		Me.txtU1P11OnTime.Tag = "Pulse 11 On Time"
		Me.txtU1P11OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label109
		'
		Me.Label109.AutoSize = True
		Me.Label109.BackColor = System.Drawing.SystemColors.Control
		Me.Label109.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label109.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label109.Location = New System.Drawing.Point(29, 17)
		Me.Label109.Name = "Label109"
		Me.Label109.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label109.Size = New System.Drawing.Size(62, 13)
		Me.Label109.TabIndex = 368
		Me.Label109.Text = "Pulse 11"
		Me.Label109.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P12
		'
		Me.gbU1P12.Controls.Add(Me.rbU1P12OffTime)
		Me.gbU1P12.Controls.Add(Me.rbU1P12OnTime)
		Me.gbU1P12.Controls.Add(Me.txtU1P12Iter)
		Me.gbU1P12.Controls.Add(Me.txtU1P12OffTime)
		Me.gbU1P12.Controls.Add(Me.cboU1P12StartState)
		Me.gbU1P12.Controls.Add(Me.txtU1P12OnTime)
		Me.gbU1P12.Controls.Add(Me.Label113)
		Me.gbU1P12.Location = New System.Drawing.Point(9, 880)
		Me.gbU1P12.Name = "gbU1P12"
		Me.gbU1P12.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P12.TabIndex = 69
		Me.gbU1P12.TabStop = False
		'
		'rbU1P12OffTime
		'
		Me.rbU1P12OffTime.AutoSize = True
		Me.rbU1P12OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P12OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P12OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P12OffTime.Name = "rbU1P12OffTime"
		Me.rbU1P12OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P12OffTime.TabIndex = 72
		Me.rbU1P12OffTime.Text = "Forever"
		Me.rbU1P12OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P12OnTime
		'
		Me.rbU1P12OnTime.AutoSize = True
		Me.rbU1P12OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P12OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P12OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P12OnTime.Name = "rbU1P12OnTime"
		Me.rbU1P12OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P12OnTime.TabIndex = 70
		Me.rbU1P12OnTime.Text = "Forever"
		Me.rbU1P12OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P12Iter
		'
		Me.txtU1P12Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P12Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P12Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P12Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P12Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P12Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P12Iter.Name = "txtU1P12Iter"
		Me.txtU1P12Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P12Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P12Iter.TabIndex = 74
		Me.txtU1P12Iter.Tag = "Pulse 12 Iterations"
		Me.txtU1P12Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P12OffTime
		'
		Me.txtU1P12OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P12OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P12OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P12OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P12OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P12OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P12OffTime.Name = "txtU1P12OffTime"
		Me.txtU1P12OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P12OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P12OffTime.TabIndex = 71
		Me.txtU1P12OffTime.Tag = "Pulse 12 Off Time"
		Me.txtU1P12OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P12StartState
		'
		Me.cboU1P12StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P12StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P12StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P12StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P12StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P12StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P12StartState.Name = "cboU1P12StartState"
		Me.cboU1P12StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P12StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P12StartState.TabIndex = 73
		Me.cboU1P12StartState.Tag = "Pulse 12 Starting State"
		'
		'txtU1P12OnTime
		'
		Me.txtU1P12OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P12OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P12OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P12OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P12OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P12OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P12OnTime.Name = "txtU1P12OnTime"
		Me.txtU1P12OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P12OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P12OnTime.TabIndex = 69
		Me.txtU1P12OnTime.Tag = "Pulse 12 On Time"
		Me.txtU1P12OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label113
		'
		Me.Label113.AutoSize = True
		Me.Label113.BackColor = System.Drawing.SystemColors.Control
		Me.Label113.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label113.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label113.Location = New System.Drawing.Point(29, 17)
		Me.Label113.Name = "Label113"
		Me.Label113.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label113.Size = New System.Drawing.Size(62, 13)
		Me.Label113.TabIndex = 368
		Me.Label113.Text = "Pulse 12"
		Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P13
		'
		Me.gbU1P13.Controls.Add(Me.rbU1P13OffTime)
		Me.gbU1P13.Controls.Add(Me.rbU1P13OnTime)
		Me.gbU1P13.Controls.Add(Me.txtU1P13Iter)
		Me.gbU1P13.Controls.Add(Me.txtU1P13OffTime)
		Me.gbU1P13.Controls.Add(Me.cboU1P13StartState)
		Me.gbU1P13.Controls.Add(Me.txtU1P13OnTime)
		Me.gbU1P13.Controls.Add(Me.Label117)
		Me.gbU1P13.Location = New System.Drawing.Point(9, 960)
		Me.gbU1P13.Name = "gbU1P13"
		Me.gbU1P13.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P13.TabIndex = 75
		Me.gbU1P13.TabStop = False
		'
		'rbU1P13OffTime
		'
		Me.rbU1P13OffTime.AutoSize = True
		Me.rbU1P13OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P13OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P13OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P13OffTime.Name = "rbU1P13OffTime"
		Me.rbU1P13OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P13OffTime.TabIndex = 78
		Me.rbU1P13OffTime.Text = "Forever"
		Me.rbU1P13OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P13OnTime
		'
		Me.rbU1P13OnTime.AutoSize = True
		Me.rbU1P13OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P13OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P13OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P13OnTime.Name = "rbU1P13OnTime"
		Me.rbU1P13OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P13OnTime.TabIndex = 76
		Me.rbU1P13OnTime.Text = "Forever"
		Me.rbU1P13OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P13Iter
		'
		Me.txtU1P13Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P13Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P13Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P13Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P13Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P13Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P13Iter.Name = "txtU1P13Iter"
		Me.txtU1P13Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P13Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P13Iter.TabIndex = 80
		Me.txtU1P13Iter.Tag = "Pulse 13 Iterations"
		Me.txtU1P13Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P13OffTime
		'
		Me.txtU1P13OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P13OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P13OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P13OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P13OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P13OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P13OffTime.Name = "txtU1P13OffTime"
		Me.txtU1P13OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P13OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P13OffTime.TabIndex = 77
		Me.txtU1P13OffTime.Tag = "Pulse 13 Off Time"
		Me.txtU1P13OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P13StartState
		'
		Me.cboU1P13StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P13StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P13StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P13StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P13StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P13StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P13StartState.Name = "cboU1P13StartState"
		Me.cboU1P13StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P13StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P13StartState.TabIndex = 79
		Me.cboU1P13StartState.Tag = "Pulse 13 Starting State"
		'
		'txtU1P13OnTime
		'
		Me.txtU1P13OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P13OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P13OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P13OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P13OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P13OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P13OnTime.Name = "txtU1P13OnTime"
		Me.txtU1P13OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P13OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P13OnTime.TabIndex = 75
		Me.txtU1P13OnTime.Tag = "Pulse 13 On Time"
		Me.txtU1P13OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label117
		'
		Me.Label117.AutoSize = True
		Me.Label117.BackColor = System.Drawing.SystemColors.Control
		Me.Label117.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label117.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label117.Location = New System.Drawing.Point(29, 17)
		Me.Label117.Name = "Label117"
		Me.Label117.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label117.Size = New System.Drawing.Size(62, 13)
		Me.Label117.TabIndex = 368
		Me.Label117.Text = "Pulse 13"
		Me.Label117.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P15
		'
		Me.gbU1P15.Controls.Add(Me.rbU1P15OffTime)
		Me.gbU1P15.Controls.Add(Me.rbU1P15OnTime)
		Me.gbU1P15.Controls.Add(Me.txtU1P15Iter)
		Me.gbU1P15.Controls.Add(Me.txtU1P15OffTime)
		Me.gbU1P15.Controls.Add(Me.cboU1P15StartState)
		Me.gbU1P15.Controls.Add(Me.txtU1P15OnTime)
		Me.gbU1P15.Controls.Add(Me.Label125)
		Me.gbU1P15.Location = New System.Drawing.Point(9, 1120)
		Me.gbU1P15.Name = "gbU1P15"
		Me.gbU1P15.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P15.TabIndex = 87
		Me.gbU1P15.TabStop = False
		'
		'rbU1P15OffTime
		'
		Me.rbU1P15OffTime.AutoSize = True
		Me.rbU1P15OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P15OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P15OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P15OffTime.Name = "rbU1P15OffTime"
		Me.rbU1P15OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P15OffTime.TabIndex = 90
		Me.rbU1P15OffTime.Text = "Forever"
		Me.rbU1P15OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P15OnTime
		'
		Me.rbU1P15OnTime.AutoSize = True
		Me.rbU1P15OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P15OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P15OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P15OnTime.Name = "rbU1P15OnTime"
		Me.rbU1P15OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P15OnTime.TabIndex = 88
		Me.rbU1P15OnTime.Text = "Forever"
		Me.rbU1P15OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P15Iter
		'
		Me.txtU1P15Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P15Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P15Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P15Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P15Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P15Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P15Iter.Name = "txtU1P15Iter"
		Me.txtU1P15Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P15Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P15Iter.TabIndex = 92
		Me.txtU1P15Iter.Tag = "Pulse 15 Iterations"
		Me.txtU1P15Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P15OffTime
		'
		Me.txtU1P15OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P15OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P15OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P15OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P15OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P15OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P15OffTime.Name = "txtU1P15OffTime"
		Me.txtU1P15OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P15OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P15OffTime.TabIndex = 89
		Me.txtU1P15OffTime.Tag = "Pulse 15 Off Time"
		Me.txtU1P15OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P15StartState
		'
		Me.cboU1P15StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P15StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P15StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P15StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P15StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P15StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P15StartState.Name = "cboU1P15StartState"
		Me.cboU1P15StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P15StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P15StartState.TabIndex = 91
		Me.cboU1P15StartState.Tag = "Pulse 15 Starting State"
		'
		'txtU1P15OnTime
		'
		Me.txtU1P15OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P15OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P15OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P15OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P15OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P15OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P15OnTime.Name = "txtU1P15OnTime"
		Me.txtU1P15OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P15OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P15OnTime.TabIndex = 87
		Me.txtU1P15OnTime.Tag = "Pulse 15 On Time"
		Me.txtU1P15OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label125
		'
		Me.Label125.AutoSize = True
		Me.Label125.BackColor = System.Drawing.SystemColors.Control
		Me.Label125.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label125.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label125.Location = New System.Drawing.Point(29, 17)
		Me.Label125.Name = "Label125"
		Me.Label125.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label125.Size = New System.Drawing.Size(62, 13)
		Me.Label125.TabIndex = 368
		Me.Label125.Text = "Pulse 15"
		Me.Label125.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbU1P16
		'
		Me.gbU1P16.Controls.Add(Me.rbU1P16OffTime)
		Me.gbU1P16.Controls.Add(Me.rbU1P16OnTime)
		Me.gbU1P16.Controls.Add(Me.txtU1P16Iter)
		Me.gbU1P16.Controls.Add(Me.txtU1P16OffTime)
		Me.gbU1P16.Controls.Add(Me.cboU1P16StartState)
		Me.gbU1P16.Controls.Add(Me.txtU1P16OnTime)
		Me.gbU1P16.Controls.Add(Me.Label129)
		Me.gbU1P16.Location = New System.Drawing.Point(9, 1200)
		Me.gbU1P16.Name = "gbU1P16"
		Me.gbU1P16.Size = New System.Drawing.Size(838, 43)
		Me.gbU1P16.TabIndex = 93
		Me.gbU1P16.TabStop = False
		'
		'rbU1P16OffTime
		'
		Me.rbU1P16OffTime.AutoSize = True
		Me.rbU1P16OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P16OffTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P16OffTime.Location = New System.Drawing.Point(473, 17)
		Me.rbU1P16OffTime.Name = "rbU1P16OffTime"
		Me.rbU1P16OffTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P16OffTime.TabIndex = 96
		Me.rbU1P16OffTime.Text = "Forever"
		Me.rbU1P16OffTime.UseVisualStyleBackColor = True
		'
		'rbU1P16OnTime
		'
		Me.rbU1P16OnTime.AutoSize = True
		Me.rbU1P16OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbU1P16OnTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbU1P16OnTime.Location = New System.Drawing.Point(286, 17)
		Me.rbU1P16OnTime.Name = "rbU1P16OnTime"
		Me.rbU1P16OnTime.Size = New System.Drawing.Size(70, 17)
		Me.rbU1P16OnTime.TabIndex = 94
		Me.rbU1P16OnTime.Text = "Forever"
		Me.rbU1P16OnTime.UseVisualStyleBackColor = True
		'
		'txtU1P16Iter
		'
		Me.txtU1P16Iter.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P16Iter.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P16Iter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P16Iter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P16Iter.Location = New System.Drawing.Point(752, 14)
		Me.txtU1P16Iter.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P16Iter.Name = "txtU1P16Iter"
		Me.txtU1P16Iter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P16Iter.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P16Iter.TabIndex = 98
		Me.txtU1P16Iter.Tag = "Pulse 16 Iterations"
		Me.txtU1P16Iter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'txtU1P16OffTime
		'
		Me.txtU1P16OffTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P16OffTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P16OffTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P16OffTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P16OffTime.Location = New System.Drawing.Point(387, 14)
		Me.txtU1P16OffTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P16OffTime.Name = "txtU1P16OffTime"
		Me.txtU1P16OffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P16OffTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P16OffTime.TabIndex = 95
		Me.txtU1P16OffTime.Tag = "Pulse 16 Off Time"
		Me.txtU1P16OffTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'cboU1P16StartState
		'
		Me.cboU1P16StartState.BackColor = System.Drawing.SystemColors.Window
		Me.cboU1P16StartState.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboU1P16StartState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboU1P16StartState.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboU1P16StartState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboU1P16StartState.Location = New System.Drawing.Point(594, 14)
		Me.cboU1P16StartState.Name = "cboU1P16StartState"
		Me.cboU1P16StartState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboU1P16StartState.Size = New System.Drawing.Size(80, 21)
		Me.cboU1P16StartState.TabIndex = 97
		Me.cboU1P16StartState.Tag = "User 1 Pattern 16 Starting State "
		'
		'txtU1P16OnTime
		'
		Me.txtU1P16OnTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtU1P16OnTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtU1P16OnTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtU1P16OnTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtU1P16OnTime.Location = New System.Drawing.Point(200, 14)
		Me.txtU1P16OnTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
		Me.txtU1P16OnTime.Name = "txtU1P16OnTime"
		Me.txtU1P16OnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtU1P16OnTime.Size = New System.Drawing.Size(80, 21)
		Me.txtU1P16OnTime.TabIndex = 93
		Me.txtU1P16OnTime.Tag = "Pulse 16 On Time"
		Me.txtU1P16OnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		'
		'Label129
		'
		Me.Label129.AutoSize = True
		Me.Label129.BackColor = System.Drawing.SystemColors.Control
		Me.Label129.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label129.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label129.Location = New System.Drawing.Point(29, 17)
		Me.Label129.Name = "Label129"
		Me.Label129.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label129.Size = New System.Drawing.Size(62, 13)
		Me.Label129.TabIndex = 368
		Me.Label129.Text = "Pulse 16"
		Me.Label129.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'gbPatt
		'
		Me.gbPatt.Controls.Add(Me.pnHeaders)
		Me.gbPatt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gbPatt.Location = New System.Drawing.Point(10, 21)
		Me.gbPatt.Name = "gbPatt"
		Me.gbPatt.Size = New System.Drawing.Size(902, 486)
		Me.gbPatt.TabIndex = 392
		Me.gbPatt.TabStop = False
		Me.gbPatt.Text = "Pattern Details"
		'
		'pnHeaders
		'
		Me.pnHeaders.Controls.Add(Me.Label1)
		Me.pnHeaders.Controls.Add(Me.Label61)
		Me.pnHeaders.Controls.Add(Me.Label57)
		Me.pnHeaders.Controls.Add(Me.Label56)
		Me.pnHeaders.Controls.Add(Me.Label58)
		Me.pnHeaders.Controls.Add(Me.ShapeContainer1)
		Me.pnHeaders.Location = New System.Drawing.Point(13, 15)
		Me.pnHeaders.Name = "pnHeaders"
		Me.pnHeaders.Size = New System.Drawing.Size(860, 27)
		Me.pnHeaders.TabIndex = 310
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(41, 5)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(42, 13)
		Me.Label1.TabIndex = 402
		Me.Label1.Text = "Pulse"
		'
		'Label61
		'
		Me.Label61.AutoSize = True
		Me.Label61.BackColor = System.Drawing.SystemColors.Control
		Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label61.Location = New System.Drawing.Point(209, 5)
		Me.Label61.Name = "Label61"
		Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label61.Size = New System.Drawing.Size(111, 13)
		Me.Label61.TabIndex = 367
		Me.Label61.Text = "On Time (mSec)"
		'
		'Label57
		'
		Me.Label57.AutoSize = True
		Me.Label57.BackColor = System.Drawing.SystemColors.Control
		Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label57.Location = New System.Drawing.Point(603, 5)
		Me.Label57.Name = "Label57"
		Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label57.Size = New System.Drawing.Size(97, 13)
		Me.Label57.TabIndex = 376
		Me.Label57.Text = "Starting State"
		'
		'Label56
		'
		Me.Label56.AutoSize = True
		Me.Label56.BackColor = System.Drawing.SystemColors.Control
		Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label56.Location = New System.Drawing.Point(761, 5)
		Me.Label56.Name = "Label56"
		Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label56.Size = New System.Drawing.Size(72, 13)
		Me.Label56.TabIndex = 377
		Me.Label56.Text = "Iterations"
		'
		'Label58
		'
		Me.Label58.AutoSize = True
		Me.Label58.BackColor = System.Drawing.SystemColors.Control
		Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label58.Location = New System.Drawing.Point(396, 5)
		Me.Label58.Name = "Label58"
		Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label58.Size = New System.Drawing.Size(113, 13)
		Me.Label58.TabIndex = 401
		Me.Label58.Text = "Off Time (mSec)"
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(860, 27)
		Me.ShapeContainer1.TabIndex = 403
		Me.ShapeContainer1.TabStop = False
		'
		'LineShape1
		'
		Me.LineShape1.Name = "LineShape1"
		Me.LineShape1.X1 = 10
		Me.LineShape1.X2 = 855
		Me.LineShape1.Y1 = 26
		Me.LineShape1.Y2 = 26
		'
		'gbUsers
		'
		Me.gbUsers.Controls.Add(Me.btnRemove)
		Me.gbUsers.Controls.Add(Me.btnAdd)
		Me.gbUsers.Controls.Add(Me.cboSelectedPattern)
		Me.gbUsers.Controls.Add(Me.lblUser)
		Me.gbUsers.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gbUsers.Location = New System.Drawing.Point(10, 21)
		Me.gbUsers.Name = "gbUsers"
		Me.gbUsers.Size = New System.Drawing.Size(902, 90)
		Me.gbUsers.TabIndex = 0
		Me.gbUsers.TabStop = False
		Me.gbUsers.Text = "User Patterns"
		Me.gbUsers.Visible = False
		'
		'btnRemove
		'
		Me.btnRemove.Location = New System.Drawing.Point(619, 34)
		Me.btnRemove.Name = "btnRemove"
		Me.btnRemove.Size = New System.Drawing.Size(75, 23)
		Me.btnRemove.TabIndex = 3
		Me.btnRemove.Text = "&Hide"
		Me.btnRemove.UseVisualStyleBackColor = True
		'
		'btnAdd
		'
		Me.btnAdd.Location = New System.Drawing.Point(523, 34)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(75, 23)
		Me.btnAdd.TabIndex = 2
		Me.btnAdd.Text = "&Show"
		Me.btnAdd.UseVisualStyleBackColor = True
		'
		'cboSelectedPattern
		'
		Me.cboSelectedPattern.BackColor = System.Drawing.SystemColors.Window
		Me.cboSelectedPattern.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSelectedPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSelectedPattern.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSelectedPattern.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSelectedPattern.Location = New System.Drawing.Point(334, 34)
		Me.cboSelectedPattern.Name = "cboSelectedPattern"
		Me.cboSelectedPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSelectedPattern.Size = New System.Drawing.Size(168, 21)
		Me.cboSelectedPattern.TabIndex = 1
		Me.cboSelectedPattern.Tag = "Selected Panel"
		'
		'lblUser
		'
		Me.lblUser.BackColor = System.Drawing.SystemColors.Control
		Me.lblUser.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUser.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUser.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUser.Location = New System.Drawing.Point(219, 33)
		Me.lblUser.Name = "lblUser"
		Me.lblUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUser.Size = New System.Drawing.Size(104, 21)
		Me.lblUser.TabIndex = 310
		Me.lblUser.Text = "User1 Patterns"
		Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'UserPatterns
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(929, 625)
		Me.ControlBox = False
		Me.Controls.Add(Me.frmResize)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(11, 30)
		Me.MaximizeBox = False
		Me.Name = "UserPatterns"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "User Pattern Details"
		Me.frmResize.ResumeLayout(False)
		Me.pnScroll.ResumeLayout(False)
		Me.gbUser1Patterns.ResumeLayout(False)
		Me.gbU1P14.ResumeLayout(False)
		Me.gbU1P14.PerformLayout()
		CType(Me.txtU1P14Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P14OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P14OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P1.ResumeLayout(False)
		Me.gbU1P1.PerformLayout()
		CType(Me.txtU1P1Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P1OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P1OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P2.ResumeLayout(False)
		Me.gbU1P2.PerformLayout()
		CType(Me.txtU1P2Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P2OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P2OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P3.ResumeLayout(False)
		Me.gbU1P3.PerformLayout()
		CType(Me.txtU1P3Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P3OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P3OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P4.ResumeLayout(False)
		Me.gbU1P4.PerformLayout()
		CType(Me.txtU1P4Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P4OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P4OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P5.ResumeLayout(False)
		Me.gbU1P5.PerformLayout()
		CType(Me.txtU1P5Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P5OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P5OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P6.ResumeLayout(False)
		Me.gbU1P6.PerformLayout()
		CType(Me.txtU1P6Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P6OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P6OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P7.ResumeLayout(False)
		Me.gbU1P7.PerformLayout()
		CType(Me.txtU1P7Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P7OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P7OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P8.ResumeLayout(False)
		Me.gbU1P8.PerformLayout()
		CType(Me.txtU1P8Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P8OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P8OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P9.ResumeLayout(False)
		Me.gbU1P9.PerformLayout()
		CType(Me.txtU1P9Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P9OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P9OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P10.ResumeLayout(False)
		Me.gbU1P10.PerformLayout()
		CType(Me.txtU1P10Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P10OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P10OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P11.ResumeLayout(False)
		Me.gbU1P11.PerformLayout()
		CType(Me.txtU1P11Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P11OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P11OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P12.ResumeLayout(False)
		Me.gbU1P12.PerformLayout()
		CType(Me.txtU1P12Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P12OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P12OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P13.ResumeLayout(False)
		Me.gbU1P13.PerformLayout()
		CType(Me.txtU1P13Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P13OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P13OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P15.ResumeLayout(False)
		Me.gbU1P15.PerformLayout()
		CType(Me.txtU1P15Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P15OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P15OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbU1P16.ResumeLayout(False)
		Me.gbU1P16.PerformLayout()
		CType(Me.txtU1P16Iter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P16OffTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtU1P16OnTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbPatt.ResumeLayout(False)
		Me.pnHeaders.ResumeLayout(False)
		Me.pnHeaders.PerformLayout()
		Me.gbUsers.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
