<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DefaultScreen))
        Me.framResize = New System.Windows.Forms.Panel()
        Me.framePanel = New System.Windows.Forms.GroupBox()
        Me.listViewPanels = New System.Windows.Forms.ListView()
        Me.columnNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.lblOSP3 = New System.Windows.Forms.Label()
        Me.lblOSP1 = New System.Windows.Forms.Label()
        Me.frameSite = New System.Windows.Forms.GroupBox()
        Me.lblSiteName = New System.Windows.Forms.Label()
        Me.framResize.SuspendLayout()
        Me.framePanel.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.frameSite.SuspendLayout()
        Me.SuspendLayout()
        '
        'framResize
        '
        Me.framResize.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.framResize.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.framResize.Controls.Add(Me.framePanel)
        Me.framResize.Controls.Add(Me.Picture2)
        Me.framResize.Controls.Add(Me.frameSite)
        Me.framResize.Cursor = System.Windows.Forms.Cursors.Default
        Me.framResize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framResize.Location = New System.Drawing.Point(0, 0)
        Me.framResize.Name = "framResize"
        Me.framResize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framResize.Size = New System.Drawing.Size(931, 599)
        Me.framResize.TabIndex = 1
        '
        'framePanel
        '
        Me.framePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.framePanel.Controls.Add(Me.listViewPanels)
        Me.framePanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.framePanel.Location = New System.Drawing.Point(8, 5)
        Me.framePanel.Name = "framePanel"
        Me.framePanel.Padding = New System.Windows.Forms.Padding(0)
        Me.framePanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePanel.Size = New System.Drawing.Size(511, 70)
        Me.framePanel.TabIndex = 3
        Me.framePanel.TabStop = False
        Me.framePanel.Text = "Panel Information"
        '
        'listViewPanels
        '
        Me.listViewPanels.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.listViewPanels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listViewPanels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnNo, Me.columnDesc})
        Me.listViewPanels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listViewPanels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listViewPanels.FullRowSelect = True
        Me.listViewPanels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listViewPanels.HideSelection = False
        Me.listViewPanels.Location = New System.Drawing.Point(6, 20)
        Me.listViewPanels.MultiSelect = False
        Me.listViewPanels.Name = "listViewPanels"
        Me.listViewPanels.Size = New System.Drawing.Size(500, 41)
        Me.listViewPanels.TabIndex = 6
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
        Me.columnDesc.Width = 500
        '
        'Picture2
        '
        Me.Picture2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Picture2.Controls.Add(Me.lblOSP3)
        Me.Picture2.Controls.Add(Me.lblOSP1)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(10, 472)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(791, 119)
        Me.Picture2.TabIndex = 7
        Me.Picture2.TabStop = True
        '
        'lblOSP3
        '
        Me.lblOSP3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOSP3.BackColor = System.Drawing.Color.Transparent
        Me.lblOSP3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOSP3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblOSP3.Location = New System.Drawing.Point(17, 90)
        Me.lblOSP3.Name = "lblOSP3"
        Me.lblOSP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOSP3.Size = New System.Drawing.Size(492, 25)
        Me.lblOSP3.TabIndex = 9
        Me.lblOSP3.Text = "FIRE DETECTION AND EXTINGUISHING SYSTEM"
        '
        'lblOSP1
        '
        Me.lblOSP1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOSP1.BackColor = System.Drawing.Color.Transparent
        Me.lblOSP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOSP1.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblOSP1.Location = New System.Drawing.Point(8, 13)
        Me.lblOSP1.Name = "lblOSP1"
        Me.lblOSP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOSP1.Size = New System.Drawing.Size(741, 78)
        Me.lblOSP1.TabIndex = 8
        Me.lblOSP1.Text = "Pritalio SRP OSP"
        '
        'frameSite
        '
        Me.frameSite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.frameSite.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frameSite.Controls.Add(Me.lblSiteName)
        Me.frameSite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frameSite.Location = New System.Drawing.Point(8, 8)
        Me.frameSite.Name = "frameSite"
        Me.frameSite.Padding = New System.Windows.Forms.Padding(0)
        Me.frameSite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameSite.Size = New System.Drawing.Size(509, 69)
        Me.frameSite.TabIndex = 1
        Me.frameSite.TabStop = False
        Me.frameSite.Text = "Site Information"
        Me.frameSite.Visible = False
        '
        'lblSiteName
        '
        Me.lblSiteName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSiteName.BackColor = System.Drawing.Color.Transparent
        Me.lblSiteName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSiteName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteName.ForeColor = System.Drawing.Color.Black
        Me.lblSiteName.Location = New System.Drawing.Point(11, 25)
        Me.lblSiteName.Name = "lblSiteName"
        Me.lblSiteName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSiteName.Size = New System.Drawing.Size(485, 39)
        Me.lblSiteName.TabIndex = 2
        Me.lblSiteName.Text = "No Site Selected"
        Me.lblSiteName.UseMnemonic = False
        '
        'DefaultScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(804, 604)
        Me.ControlBox = False
        Me.Controls.Add(Me.framResize)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DefaultScreen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.framResize.ResumeLayout(False)
        Me.framePanel.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.frameSite.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents framResize As System.Windows.Forms.Panel
    Public WithEvents framePanel As System.Windows.Forms.GroupBox
    Public WithEvents listViewPanels As System.Windows.Forms.ListView
    Friend WithEvents columnNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnDesc As System.Windows.Forms.ColumnHeader
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents lblOSP3 As System.Windows.Forms.Label
    Public WithEvents lblOSP1 As System.Windows.Forms.Label
    Public WithEvents frameSite As System.Windows.Forms.GroupBox
    Public WithEvents lblSiteName As System.Windows.Forms.Label
End Class
