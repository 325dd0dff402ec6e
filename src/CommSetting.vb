Imports System.IO
Imports System.IO.Ports
Friend Class CommSetting

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Load preselects the four fixed settings, so in practice only cboPort can be -1, which
        ' happens when no serial port was found.
        If cboPort.SelectedIndex = -1 Or cboBaudRate.SelectedIndex = -1 Or cboParity.SelectedIndex = -1 Or cboDataBits.SelectedIndex = -1 Or cboStopBits.SelectedIndex = -1 Then

            MsgBox("Invalid port configuration !", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            Exit Sub

        Else

            ' Mid starts at the fourth character, so "COM12" gives 12; a port name without a
            ' three-letter prefix followed by digits makes CInt throw.
            selected_COMM_port = CInt(Mid(cboPort.Text, 4))
            MainScreen.Toolbar1_CommPort.Text = "COMM Port: COM" & selected_COMM_port.ToString
            get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "COM" & selected_COMM_port.ToString, "")
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' The form is disposed on every close, so each showing needs a new instance.
    ''' </summary>
    Private Sub CommSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub CommSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim str As String

        ' Setting Text selects only an entry already in the list, so each list is refilled before
        ' its fixed value is set; the OK check relies on those selections.
        cboBaudRate.Items.Clear()
        cboBaudRate.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        cboBaudRate.Text = "115200"

        cboDataBits.Items.Clear()
        cboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        cboDataBits.Text = "8"

        cboParity.Items.Clear()
        cboParity.Items.AddRange(New Object() {"Even", "Odd", "None", "Mark", "Space"})
        cboParity.Text = "None"

        cboStopBits.Items.Clear()
        cboStopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
        cboStopBits.Text = "1"

        cboPort.Items.Clear()
        'we add all the available ports to this combobox control
        cboPort.Items.AddRange(SerialPort.GetPortNames())

        If selected_COMM_port = 0 Then
            'if selected_COMM_port variable is 0, it means no COMM port is selected now. In this case, select the first item from the COMM ports list.

            If cboPort.Items.Count <> 0 Then

                cboPort.SelectedIndex = 0

            End If

        Else
            'COM port is selected. Look for the value in OSPConfig.srp file
            'if the value exists for selected COMM port, check the file existence and set that in the combobox.
            'else, set the selected COMM port in the combo box only.

            str = get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "COM" & selected_COMM_port.ToString, "")

            If str = "" Or str = "NA" Or Not File.Exists(str) Then

                ' If that port is no longer present, nothing gets selected and OK reports an
                ' invalid configuration.
                cboPort.SelectedItem = "COM" & selected_COMM_port

            Else

                ' The entry names the port's file; its name is the port, for example "COM5".
                cboPort.SelectedItem = Path.GetFileName(str)
                selected_COMM_port = CInt(Path.GetFileName(str).Substring(3))

            End If

        End If
    End Sub
End Class
