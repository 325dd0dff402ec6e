<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DownloadScreen
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = My.Forms.MainScreen
		My.Forms.MainScreen.Show()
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
	Public WithEvents timerTimeOut As System.Windows.Forms.Timer
	Public WithEvents cmdCancelDownload As System.Windows.Forms.Button
	Public WithEvents ProgressDownload As System.Windows.Forms.ProgressBar
	Public WithEvents frameAccept As System.Windows.Forms.GroupBox
	Public WithEvents timerACKNAK As System.Windows.Forms.Timer
	Public WithEvents cmdDownload As System.Windows.Forms.Button
	Public WithEvents framePanelsList As System.Windows.Forms.GroupBox
	Public WithEvents cmbPanels As System.Windows.Forms.ComboBox
	Public WithEvents lblSelectPanel As System.Windows.Forms.Label
	Public WithEvents frameSelectedPanels As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.frameResize = New System.Windows.Forms.Panel()
        Me.lblNackMessage = New System.Windows.Forms.Label()
        Me.framePanelsList = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.listViewPanels = New System.Windows.Forms.ListView()
        Me.columnNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.frameSelectedPanels = New System.Windows.Forms.GroupBox()
        Me.cmbPanels = New System.Windows.Forms.ComboBox()
        Me.lblSelectPanel = New System.Windows.Forms.Label()
        Me.frameAccept = New System.Windows.Forms.GroupBox()
        Me.cmdDownload = New System.Windows.Forms.Button()
        Me.cmdCancelDownload = New System.Windows.Forms.Button()
        Me.ProgressDownload = New System.Windows.Forms.ProgressBar()
        Me.timerTimeOut = New System.Windows.Forms.Timer(Me.components)
        Me.timerACKNAK = New System.Windows.Forms.Timer(Me.components)
        Me.timerCancelDownload = New System.Windows.Forms.Timer(Me.components)
        Me.frameResize.SuspendLayout()
        Me.framePanelsList.SuspendLayout()
        Me.frameSelectedPanels.SuspendLayout()
        Me.frameAccept.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameResize
        '
        Me.frameResize.BackColor = System.Drawing.SystemColors.Control
        Me.frameResize.Controls.Add(Me.lblNackMessage)
        Me.frameResize.Controls.Add(Me.framePanelsList)
        Me.frameResize.Controls.Add(Me.frameSelectedPanels)
        Me.frameResize.Controls.Add(Me.frameAccept)
        Me.frameResize.Cursor = System.Windows.Forms.Cursors.Default
        Me.frameResize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameResize.Location = New System.Drawing.Point(3, 8)
        Me.frameResize.Name = "frameResize"
        Me.frameResize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameResize.Size = New System.Drawing.Size(921, 555)
        Me.frameResize.TabIndex = 0
        '
        'lblNackMessage
        '
        Me.lblNackMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNackMessage.AutoSize = True
        Me.lblNackMessage.Location = New System.Drawing.Point(150, 245)
        Me.lblNackMessage.Name = "lblNackMessage"
        Me.lblNackMessage.Size = New System.Drawing.Size(0, 14)
        Me.lblNackMessage.TabIndex = 13
        Me.lblNackMessage.Visible = False
        '
        'framePanelsList
        '
        Me.framePanelsList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.framePanelsList.BackColor = System.Drawing.SystemColors.Control
        Me.framePanelsList.Controls.Add(Me.ListView1)
        Me.framePanelsList.Controls.Add(Me.listViewPanels)
        Me.framePanelsList.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePanelsList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framePanelsList.Location = New System.Drawing.Point(8, 30)
        Me.framePanelsList.Name = "framePanelsList"
        Me.framePanelsList.Padding = New System.Windows.Forms.Padding(0)
        Me.framePanelsList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePanelsList.Size = New System.Drawing.Size(909, 139)
        Me.framePanelsList.TabIndex = 4
        Me.framePanelsList.TabStop = False
        Me.framePanelsList.Text = "Panel"
        Me.framePanelsList.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.Control
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(8, 36)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(898, 38)
        Me.ListView1.TabIndex = 7
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 896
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
        Me.listViewPanels.Location = New System.Drawing.Point(8, 33)
        Me.listViewPanels.MultiSelect = False
        Me.listViewPanels.Name = "listViewPanels"
        Me.listViewPanels.Size = New System.Drawing.Size(898, 0)
        Me.listViewPanels.TabIndex = 7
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
        Me.columnDesc.Width = 896
        '
        'frameSelectedPanels
        '
        Me.frameSelectedPanels.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frameSelectedPanels.BackColor = System.Drawing.SystemColors.Control
        Me.frameSelectedPanels.Controls.Add(Me.cmbPanels)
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
        'cmbPanels
        '
        Me.cmbPanels.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPanels.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPanels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPanels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPanels.Location = New System.Drawing.Point(120, 24)
        Me.cmbPanels.Name = "cmbPanels"
        Me.cmbPanels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPanels.Size = New System.Drawing.Size(297, 21)
        Me.cmbPanels.TabIndex = 3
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
        'frameAccept
        '
        Me.frameAccept.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frameAccept.BackColor = System.Drawing.SystemColors.Control
        Me.frameAccept.Controls.Add(Me.cmdDownload)
        Me.frameAccept.Controls.Add(Me.cmdCancelDownload)
        Me.frameAccept.Controls.Add(Me.ProgressDownload)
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
        'cmdDownload
        '
        Me.cmdDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDownload.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDownload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDownload.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDownload.Location = New System.Drawing.Point(16, 63)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDownload.Size = New System.Drawing.Size(108, 27)
        Me.cmdDownload.TabIndex = 12
        Me.cmdDownload.Text = "Send Config"
        Me.cmdDownload.UseVisualStyleBackColor = True
        '
        'cmdCancelDownload
        '
        Me.cmdCancelDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelDownload.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelDownload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelDownload.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelDownload.Location = New System.Drawing.Point(765, 63)
        Me.cmdCancelDownload.Name = "cmdCancelDownload"
        Me.cmdCancelDownload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelDownload.Size = New System.Drawing.Size(124, 27)
        Me.cmdCancelDownload.TabIndex = 10
        Me.cmdCancelDownload.Text = "Cancel"
        Me.cmdCancelDownload.UseVisualStyleBackColor = True
        '
        'ProgressDownload
        '
        Me.ProgressDownload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressDownload.Location = New System.Drawing.Point(16, 40)
        Me.ProgressDownload.Name = "ProgressDownload"
        Me.ProgressDownload.Size = New System.Drawing.Size(873, 17)
        Me.ProgressDownload.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressDownload.TabIndex = 9
        '
        'timerTimeOut
        '
        Me.timerTimeOut.Enabled = True
        Me.timerTimeOut.Interval = 5100
        '
        'timerACKNAK
        '
        Me.timerACKNAK.Enabled = True
        Me.timerACKNAK.Interval = 500
        '
        'timerCancelDownload
        '
        Me.timerCancelDownload.Interval = 3000
        '
        'DownloadScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(935, 605)
        Me.ControlBox = False
        Me.Controls.Add(Me.frameResize)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "DownloadScreen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Send Configuration Data"
        Me.frameResize.ResumeLayout(False)
        Me.frameResize.PerformLayout()
        Me.framePanelsList.ResumeLayout(False)
        Me.frameSelectedPanels.ResumeLayout(False)
        Me.frameAccept.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents frameResize As System.Windows.Forms.Panel
    Public WithEvents listViewPanels As System.Windows.Forms.ListView
    Friend WithEvents columnNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblNackMessage As System.Windows.Forms.Label
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents timerCancelDownload As System.Windows.Forms.Timer
#End Region
End Class
