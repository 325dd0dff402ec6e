<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommSetting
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

    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cboBaudRate As System.Windows.Forms.ComboBox
    Public WithEvents cboPort As System.Windows.Forms.ComboBox
    Public WithEvents cboDataBits As System.Windows.Forms.ComboBox
    Public WithEvents cboParity As System.Windows.Forms.ComboBox
    Public WithEvents cboStopBits As System.Windows.Forms.ComboBox
    Public WithEvents _lblCommPort_4 As System.Windows.Forms.Label
    Public WithEvents _lblCommPort_3 As System.Windows.Forms.Label
    Public WithEvents _lblCommPort_2 As System.Windows.Forms.Label
    Public WithEvents _lblCommPort_1 As System.Windows.Forms.Label
    Public WithEvents _lblCommPort_0 As System.Windows.Forms.Label
    Public WithEvents frameSetting As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.frameSetting = New System.Windows.Forms.GroupBox()
        Me.cboBaudRate = New System.Windows.Forms.ComboBox()
        Me.cboPort = New System.Windows.Forms.ComboBox()
        Me.cboDataBits = New System.Windows.Forms.ComboBox()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboStopBits = New System.Windows.Forms.ComboBox()
        Me._lblCommPort_4 = New System.Windows.Forms.Label()
        Me._lblCommPort_3 = New System.Windows.Forms.Label()
        Me._lblCommPort_2 = New System.Windows.Forms.Label()
        Me._lblCommPort_1 = New System.Windows.Forms.Label()
        Me._lblCommPort_0 = New System.Windows.Forms.Label()
        Me.frameSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(119, 68)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(67, 25)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(189, 68)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(67, 25)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frameSetting
        '
        Me.frameSetting.BackColor = System.Drawing.SystemColors.Control
        Me.frameSetting.Controls.Add(Me.cboBaudRate)
        Me.frameSetting.Controls.Add(Me.cboPort)
        Me.frameSetting.Controls.Add(Me.cboDataBits)
        Me.frameSetting.Controls.Add(Me.cboParity)
        Me.frameSetting.Controls.Add(Me.cboStopBits)
        Me.frameSetting.Controls.Add(Me._lblCommPort_4)
        Me.frameSetting.Controls.Add(Me._lblCommPort_3)
        Me.frameSetting.Controls.Add(Me._lblCommPort_2)
        Me.frameSetting.Controls.Add(Me._lblCommPort_1)
        Me.frameSetting.Controls.Add(Me._lblCommPort_0)
        Me.frameSetting.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSetting.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frameSetting.Location = New System.Drawing.Point(8, 0)
        Me.frameSetting.Name = "frameSetting"
        Me.frameSetting.Padding = New System.Windows.Forms.Padding(0)
        Me.frameSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameSetting.Size = New System.Drawing.Size(257, 56)
        Me.frameSetting.TabIndex = 0
        Me.frameSetting.TabStop = False
        '
        'cboBaudRate
        '
        Me.cboBaudRate.BackColor = System.Drawing.SystemColors.Window
        Me.cboBaudRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaudRate.Enabled = False
        Me.cboBaudRate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaudRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBaudRate.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cboBaudRate.Location = New System.Drawing.Point(112, 56)
        Me.cboBaudRate.Name = "cboBaudRate"
        Me.cboBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBaudRate.Size = New System.Drawing.Size(129, 21)
        Me.cboBaudRate.TabIndex = 4
        '
        'cboPort
        '
        Me.cboPort.BackColor = System.Drawing.SystemColors.Window
        Me.cboPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPort.Location = New System.Drawing.Point(112, 24)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPort.Size = New System.Drawing.Size(129, 21)
        Me.cboPort.TabIndex = 2
        '
        'cboDataBits
        '
        Me.cboDataBits.BackColor = System.Drawing.SystemColors.Window
        Me.cboDataBits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataBits.Enabled = False
        Me.cboDataBits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDataBits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cboDataBits.Location = New System.Drawing.Point(112, 88)
        Me.cboDataBits.Name = "cboDataBits"
        Me.cboDataBits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDataBits.Size = New System.Drawing.Size(129, 21)
        Me.cboDataBits.TabIndex = 6
        '
        'cboParity
        '
        Me.cboParity.BackColor = System.Drawing.SystemColors.Window
        Me.cboParity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParity.Enabled = False
        Me.cboParity.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboParity.Items.AddRange(New Object() {"Even", "Odd", "None", "Mark", "Space"})
        Me.cboParity.Location = New System.Drawing.Point(112, 120)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboParity.Size = New System.Drawing.Size(129, 21)
        Me.cboParity.TabIndex = 8
        '
        'cboStopBits
        '
        Me.cboStopBits.BackColor = System.Drawing.SystemColors.Window
        Me.cboStopBits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStopBits.Enabled = False
        Me.cboStopBits.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStopBits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cboStopBits.Location = New System.Drawing.Point(112, 152)
        Me.cboStopBits.Name = "cboStopBits"
        Me.cboStopBits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStopBits.Size = New System.Drawing.Size(129, 21)
        Me.cboStopBits.TabIndex = 10
        '
        '_lblCommPort_4
        '
        Me._lblCommPort_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblCommPort_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCommPort_4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCommPort_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCommPort_4.Location = New System.Drawing.Point(16, 152)
        Me._lblCommPort_4.Name = "_lblCommPort_4"
        Me._lblCommPort_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCommPort_4.Size = New System.Drawing.Size(89, 17)
        Me._lblCommPort_4.TabIndex = 9
        Me._lblCommPort_4.Text = "Stop Bits"
        '
        '_lblCommPort_3
        '
        Me._lblCommPort_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblCommPort_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCommPort_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCommPort_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCommPort_3.Location = New System.Drawing.Point(16, 120)
        Me._lblCommPort_3.Name = "_lblCommPort_3"
        Me._lblCommPort_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCommPort_3.Size = New System.Drawing.Size(89, 17)
        Me._lblCommPort_3.TabIndex = 7
        Me._lblCommPort_3.Text = "Parity"
        '
        '_lblCommPort_2
        '
        Me._lblCommPort_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblCommPort_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCommPort_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCommPort_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCommPort_2.Location = New System.Drawing.Point(16, 88)
        Me._lblCommPort_2.Name = "_lblCommPort_2"
        Me._lblCommPort_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCommPort_2.Size = New System.Drawing.Size(89, 17)
        Me._lblCommPort_2.TabIndex = 5
        Me._lblCommPort_2.Text = "Data Bits"
        '
        '_lblCommPort_1
        '
        Me._lblCommPort_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblCommPort_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCommPort_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCommPort_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCommPort_1.Location = New System.Drawing.Point(16, 56)
        Me._lblCommPort_1.Name = "_lblCommPort_1"
        Me._lblCommPort_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCommPort_1.Size = New System.Drawing.Size(89, 17)
        Me._lblCommPort_1.TabIndex = 3
        Me._lblCommPort_1.Text = "Baud Rate"
        '
        '_lblCommPort_0
        '
        Me._lblCommPort_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblCommPort_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCommPort_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCommPort_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCommPort_0.Location = New System.Drawing.Point(16, 24)
        Me._lblCommPort_0.Name = "_lblCommPort_0"
        Me._lblCommPort_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCommPort_0.Size = New System.Drawing.Size(89, 17)
        Me._lblCommPort_0.TabIndex = 1
        Me._lblCommPort_0.Text = "Comm Port"
        '
        'CommSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(272, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.frameSetting)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "CommSetting"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comm Port Setting"
        Me.frameSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
