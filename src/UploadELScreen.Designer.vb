<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadELScreen
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = MainScreen
		MainScreen.Show()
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
	Public WithEvents cboSelectedPanels As System.Windows.Forms.ComboBox
	Public WithEvents lblSelectPanel As System.Windows.Forms.Label
	Public WithEvents frameSelectedPanels As System.Windows.Forms.GroupBox
	Public WithEvents framePanelsList As System.Windows.Forms.GroupBox
	Public WithEvents cmdUploadEvents As System.Windows.Forms.Button
	Public WithEvents cmdAcceptUpload As System.Windows.Forms.Button
	Public WithEvents cmdCancelUpload As System.Windows.Forms.Button
	Public WithEvents cboAcceptUploadSaveAs As System.Windows.Forms.ComboBox
	Public WithEvents pbEvents As System.Windows.Forms.ProgressBar
	Public WithEvents lblUploadProcess As System.Windows.Forms.Label
	Public WithEvents lblEventLogCounter As System.Windows.Forms.Label
	Public WithEvents frameAccept As System.Windows.Forms.GroupBox
	Public WithEvents frameResize As System.Windows.Forms.Panel

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.frameResize = New System.Windows.Forms.Panel()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.cmdUploadEvents = New System.Windows.Forms.Button()
        Me.frameAccept = New System.Windows.Forms.GroupBox()
        Me.cmdCancelUpload = New System.Windows.Forms.Button()
        Me.cboAcceptUploadSaveAs = New System.Windows.Forms.ComboBox()
        Me.pbEvents = New System.Windows.Forms.ProgressBar()
        Me.lblUploadProcess = New System.Windows.Forms.Label()
        Me.lblEventLogCounter = New System.Windows.Forms.Label()
        Me.cmdAcceptUpload = New System.Windows.Forms.Button()
        Me.frameSelectedPanels = New System.Windows.Forms.GroupBox()
        Me.cboSelectedPanels = New System.Windows.Forms.ComboBox()
        Me.lblSelectPanel = New System.Windows.Forms.Label()
        Me.framePanelsList = New System.Windows.Forms.GroupBox()
        Me.listViewPanels = New System.Windows.Forms.ListView()
        Me.columnNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tmrTimeOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNoActivity = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLoggerFrame = New System.Windows.Forms.Timer(Me.components)
        Me.timerCancelUpload = New System.Windows.Forms.Timer(Me.components)
        Me.frameResize.SuspendLayout()
        Me.frameAccept.SuspendLayout()
        Me.frameSelectedPanels.SuspendLayout()
        Me.framePanelsList.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameResize
        '
        Me.frameResize.BackColor = System.Drawing.SystemColors.Control
        Me.frameResize.Controls.Add(Me.lblProgress)
        Me.frameResize.Controls.Add(Me.cmdUploadEvents)
        Me.frameResize.Controls.Add(Me.frameAccept)
        Me.frameResize.Controls.Add(Me.frameSelectedPanels)
        Me.frameResize.Controls.Add(Me.framePanelsList)
        Me.frameResize.Cursor = System.Windows.Forms.Cursors.Default
        Me.frameResize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameResize.Location = New System.Drawing.Point(3, 8)
        Me.frameResize.Name = "frameResize"
        Me.frameResize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameResize.Size = New System.Drawing.Size(921, 555)
        Me.frameResize.TabIndex = 0
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(150, 245)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(0, 14)
        Me.lblProgress.TabIndex = 17
        Me.lblProgress.Visible = False
        '
        'cmdUploadEvents
        '
        Me.cmdUploadEvents.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdUploadEvents.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUploadEvents.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUploadEvents.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUploadEvents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUploadEvents.Location = New System.Drawing.Point(24, 238)
        Me.cmdUploadEvents.Name = "cmdUploadEvents"
        Me.cmdUploadEvents.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUploadEvents.Size = New System.Drawing.Size(108, 27)
        Me.cmdUploadEvents.TabIndex = 15
        Me.cmdUploadEvents.Text = "Read Events"
        Me.cmdUploadEvents.UseVisualStyleBackColor = True
        '
        'frameAccept
        '
        Me.frameAccept.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frameAccept.BackColor = System.Drawing.SystemColors.Control
        Me.frameAccept.Controls.Add(Me.cmdCancelUpload)
        Me.frameAccept.Controls.Add(Me.cboAcceptUploadSaveAs)
        Me.frameAccept.Controls.Add(Me.pbEvents)
        Me.frameAccept.Controls.Add(Me.lblUploadProcess)
        Me.frameAccept.Controls.Add(Me.lblEventLogCounter)
        Me.frameAccept.Controls.Add(Me.cmdAcceptUpload)
        Me.frameAccept.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameAccept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameAccept.Location = New System.Drawing.Point(8, 175)
        Me.frameAccept.Name = "frameAccept"
        Me.frameAccept.Padding = New System.Windows.Forms.Padding(0)
        Me.frameAccept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameAccept.Size = New System.Drawing.Size(909, 114)
        Me.frameAccept.TabIndex = 8
        Me.frameAccept.TabStop = False
        '
        'cmdCancelUpload
        '
        Me.cmdCancelUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelUpload.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelUpload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelUpload.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelUpload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelUpload.Location = New System.Drawing.Point(765, 63)
        Me.cmdCancelUpload.Name = "cmdCancelUpload"
        Me.cmdCancelUpload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelUpload.Size = New System.Drawing.Size(124, 27)
        Me.cmdCancelUpload.TabIndex = 13
        Me.cmdCancelUpload.Text = "Cancel"
        Me.cmdCancelUpload.UseVisualStyleBackColor = True
        '
        'cboAcceptUploadSaveAs
        '
        Me.cboAcceptUploadSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAcceptUploadSaveAs.BackColor = System.Drawing.SystemColors.Window
        Me.cboAcceptUploadSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAcceptUploadSaveAs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcceptUploadSaveAs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcceptUploadSaveAs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAcceptUploadSaveAs.Location = New System.Drawing.Point(592, 17)
        Me.cboAcceptUploadSaveAs.Name = "cboAcceptUploadSaveAs"
        Me.cboAcceptUploadSaveAs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAcceptUploadSaveAs.Size = New System.Drawing.Size(297, 21)
        Me.cboAcceptUploadSaveAs.TabIndex = 10
        Me.cboAcceptUploadSaveAs.Visible = False
        '
        'pbEvents
        '
        Me.pbEvents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbEvents.Location = New System.Drawing.Point(16, 40)
        Me.pbEvents.Name = "pbEvents"
        Me.pbEvents.Size = New System.Drawing.Size(873, 17)
        Me.pbEvents.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbEvents.TabIndex = 11
        '
        'lblUploadProcess
        '
        Me.lblUploadProcess.BackColor = System.Drawing.SystemColors.Control
        Me.lblUploadProcess.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUploadProcess.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadProcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUploadProcess.Location = New System.Drawing.Point(8, 18)
        Me.lblUploadProcess.Name = "lblUploadProcess"
        Me.lblUploadProcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUploadProcess.Size = New System.Drawing.Size(537, 25)
        Me.lblUploadProcess.TabIndex = 9
        Me.lblUploadProcess.Visible = False
        '
        'lblEventLogCounter
        '
        Me.lblEventLogCounter.AutoSize = True
        Me.lblEventLogCounter.BackColor = System.Drawing.SystemColors.Control
        Me.lblEventLogCounter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEventLogCounter.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventLogCounter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventLogCounter.Location = New System.Drawing.Point(8, 82)
        Me.lblEventLogCounter.Name = "lblEventLogCounter"
        Me.lblEventLogCounter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEventLogCounter.Size = New System.Drawing.Size(0, 23)
        Me.lblEventLogCounter.TabIndex = 12
        '
        'cmdAcceptUpload
        '
        Me.cmdAcceptUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAcceptUpload.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAcceptUpload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAcceptUpload.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcceptUpload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAcceptUpload.Location = New System.Drawing.Point(748, 63)
        Me.cmdAcceptUpload.Name = "cmdAcceptUpload"
        Me.cmdAcceptUpload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAcceptUpload.Size = New System.Drawing.Size(141, 27)
        Me.cmdAcceptUpload.TabIndex = 14
        Me.cmdAcceptUpload.Text = "Accept Upload"
        Me.cmdAcceptUpload.UseVisualStyleBackColor = True
        Me.cmdAcceptUpload.Visible = False
        '
        'frameSelectedPanels
        '
        Me.frameSelectedPanels.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frameSelectedPanels.BackColor = System.Drawing.SystemColors.Control
        Me.frameSelectedPanels.Controls.Add(Me.cboSelectedPanels)
        Me.frameSelectedPanels.Controls.Add(Me.lblSelectPanel)
        Me.frameSelectedPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSelectedPanels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameSelectedPanels.Location = New System.Drawing.Point(8, 0)
        Me.frameSelectedPanels.Name = "frameSelectedPanels"
        Me.frameSelectedPanels.Padding = New System.Windows.Forms.Padding(0)
        Me.frameSelectedPanels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameSelectedPanels.Size = New System.Drawing.Size(909, 60)
        Me.frameSelectedPanels.TabIndex = 1
        Me.frameSelectedPanels.TabStop = False
        Me.frameSelectedPanels.Text = "Panel"
        Me.frameSelectedPanels.Visible = False
        '
        'cboSelectedPanels
        '
        Me.cboSelectedPanels.BackColor = System.Drawing.SystemColors.Window
        Me.cboSelectedPanels.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSelectedPanels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectedPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectedPanels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSelectedPanels.Location = New System.Drawing.Point(120, 24)
        Me.cboSelectedPanels.Name = "cboSelectedPanels"
        Me.cboSelectedPanels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSelectedPanels.Size = New System.Drawing.Size(297, 21)
        Me.cboSelectedPanels.TabIndex = 3
        '
        'lblSelectPanel
        '
        Me.lblSelectPanel.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelectPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelectPanel.Location = New System.Drawing.Point(16, 24)
        Me.lblSelectPanel.Name = "lblSelectPanel"
        Me.lblSelectPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelectPanel.Size = New System.Drawing.Size(97, 17)
        Me.lblSelectPanel.TabIndex = 2
        Me.lblSelectPanel.Text = "Select Panel :"
        '
        'framePanelsList
        '
        Me.framePanelsList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.framePanelsList.BackColor = System.Drawing.SystemColors.Control
        Me.framePanelsList.Controls.Add(Me.listViewPanels)
        Me.framePanelsList.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePanelsList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framePanelsList.Location = New System.Drawing.Point(8, 30)
        Me.framePanelsList.Name = "framePanelsList"
        Me.framePanelsList.Padding = New System.Windows.Forms.Padding(0)
        Me.framePanelsList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePanelsList.Size = New System.Drawing.Size(909, 316)
        Me.framePanelsList.TabIndex = 4
        Me.framePanelsList.TabStop = False
        Me.framePanelsList.Text = "Panel"
        Me.framePanelsList.Visible = False
        '
        'listViewPanels
        '
        Me.listViewPanels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listViewPanels.BackColor = System.Drawing.SystemColors.Control
        Me.listViewPanels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listViewPanels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnNo, Me.columnDesc})
        Me.listViewPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listViewPanels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listViewPanels.FullRowSelect = True
        Me.listViewPanels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listViewPanels.Location = New System.Drawing.Point(16, 21)
        Me.listViewPanels.MultiSelect = False
        Me.listViewPanels.Name = "listViewPanels"
        Me.listViewPanels.Size = New System.Drawing.Size(873, 276)
        Me.listViewPanels.TabIndex = 8
        Me.listViewPanels.UseCompatibleStateImageBehavior = False
        Me.listViewPanels.View = System.Windows.Forms.View.Details
        '
        'columnNo
        '
        Me.columnNo.Text = "No"
        Me.columnNo.Width = 0
        '
        'columnDesc
        '
        Me.columnDesc.Text = "Description"
        Me.columnDesc.Width = 876
        '
        'tmrTimeOut
        '
        Me.tmrTimeOut.Interval = 8000
        '
        'tmrNoActivity
        '
        Me.tmrNoActivity.Interval = 40000
        '
        'tmrLoggerFrame
        '
        Me.tmrLoggerFrame.Interval = 50
        '
        'timerCancelUpload
        '
        Me.timerCancelUpload.Interval = 3000
        '
        'UploadELScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(934, 605)
        Me.ControlBox = False
        Me.Controls.Add(Me.frameResize)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "UploadELScreen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Read Events"
        Me.frameResize.ResumeLayout(False)
        Me.frameResize.PerformLayout()
        Me.frameAccept.ResumeLayout(False)
        Me.frameAccept.PerformLayout()
        Me.frameSelectedPanels.ResumeLayout(False)
        Me.framePanelsList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents listViewPanels As System.Windows.Forms.ListView
    Friend WithEvents columnNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Public WithEvents tmrTimeOut As System.Windows.Forms.Timer
    Public WithEvents tmrNoActivity As System.Windows.Forms.Timer
    Public WithEvents tmrLoggerFrame As System.Windows.Forms.Timer
    Public WithEvents timerCancelUpload As System.Windows.Forms.Timer
#End Region
End Class
