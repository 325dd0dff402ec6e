' Sends a selected panel's configuration from the site database to the panel over the serial port,
' 256 payload bytes per frame, and waits for the panel to answer each frame before sending the
' next. cmdDownload_Click reads the chosen panel number, prepare_download_data fills the shared
' Read_Outputs, Read_Inputs, Read_Release, Read_Relays, Read_General, Read_Zones and Read_RSIs
' buffers, StartDownload resets the counters, and send_write_config_frame sends the first frame.
' From then on timerACKNAK polls for the reply and then sends the next frame, retries or finishes,
' while timerTimeOut resends when no reply comes. The two timers share frame_number, packet_number
' and trycount, so NACK retries and timeouts draw on one count. Cancel and completion end in
' StopDownload or download_packets_over, which stop the timers and close the port.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Friend Class DownloadScreen
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Shared retry count for the current frame: NACK handling and the timeout timer both read and
    ''' raise it, and an ACK sets it back to 0.
    ''' </summary>
    Dim trycount As Integer
    ''' <summary>
    ''' Set to "ACKNAK" by send_write_config_frame; timerACKNAK only reads replies while it holds
    ''' that value.
    ''' </summary>
    Dim current_action As String
    Dim sDownDataString As String
    Dim sSendData As String
    ''' <summary>
    ''' Readable name of the frame last sent, used in status text and added to
    ''' writeConfigCommandsfailed when a class is given up.
    ''' </summary>
    Dim frameName As String
    Dim writeConfigCommandValue As Integer

    ''' <summary>
    ''' Names of config classes the panel kept refusing, each prefixed with a new line; if anything
    ''' is left after trimming, download_packets_over reports failure.
    ''' </summary>
    Dim writeConfigCommandsfailed As String = ""
    ''' <summary>
    ''' Closes the port and halts both reply timers at once, but leaves the rest of the teardown to
    ''' timerCancelDownload, so StopDownload runs on a later tick after the current handler has
    ''' returned. The timer handlers also call this with Nothing or a new EventArgs, so it does not
    ''' use its arguments.
    ''' </summary>
    Private Sub cmdCancelDownload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelDownload.Click
        lblNackMessage.Text = "Cancelling operation..."
        lblNackMessage.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)

        PortStatus("Close", selected_COMM_port, cst_baud_rate)
        Me.timerACKNAK.Enabled = False
        Me.timerTimeOut.Enabled = False
        serial_buffer = ""
        Me.timerCancelDownload.Enabled = True

        MainScreen.downloading = False
    End Sub

	''' <summary>
	''' Called by download_packets_over after a successful send; closing raises FormClosed, which
	''' disposes this form, before the default screen is shown and the COM port menu is re-enabled.
	''' </summary>
	Friend Sub cmdClose_Click()
		Me.Close()
        EllaRix.DefaultScreen.Show()
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True
	End Sub

    ''' <summary>
    ''' Builds a 266-byte array: six bytes before the payload, 256 payload bytes copied from the
    ''' class's buffer at index 6, and indices 262 to 265 after it; attachHeader gets the frame and
    ''' packet numbers and getCheckSum returns the array that is written. The source offset is 256 ×
    ''' (packetNumber − 1), so packet 3 of class &amp;H81 reads bytes 512 to 767. Only &amp;H81 has
    ''' five packets; every other class is one packet. A frame number outside the seven cases sends
    ''' an all-zero payload under the previous frameName.
    ''' </summary>
    Private Sub send_write_config_frame(ByVal frameno As Integer, Optional ByVal packetNumber As Integer = 1)
        Dim totalPacket As Integer = 1
        Dim msgData(265) As Byte
        Dim returnData(255) As String

        On Error GoTo send_write_config_frame_Error

        Me.cmdDownload.Enabled = False
        Select Case frameno
            Case &H81
                Array.ConstrainedCopy(Read_Outputs, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Monitored Output config data"
                totalPacket = 5
            Case &H83
                Array.ConstrainedCopy(Read_Inputs, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Monitored Input config data"
            Case &H85
                Array.ConstrainedCopy(Read_Release, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Release and Hold config data"
            Case &H87
                Array.ConstrainedCopy(Read_Relays, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Relay config data"
            Case &H89
                Array.ConstrainedCopy(Read_General, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Panel General config data"
            Case &H8B
                Array.ConstrainedCopy(Read_Zones, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "Zone config data"
            Case &H8D
                Array.ConstrainedCopy(Read_RSIs, (256 * packetNumber) - 256, msgData, 6, 256)
                frameName = "RSI config data"
        End Select

        attachHeader(msgData, frameno, packetNumber, totalPacket)
        msgData = getCheckSum(msgData)
        
        ' Leftover reply bytes are discarded before the frame goes out, and current_action plus
        ' timerACKNAK then start polling for the answer to this frame.
        serial_buffer = ""
        MainScreen.downloading = True
        MainScreen.SerialPort1.Write(msgData, 0, msgData.Length)
        Me.timerTimeOut.Enabled = True
        current_action = "ACKNAK"
        Me.timerACKNAK.Enabled = True
        lblNackMessage.Text = "Sending " + frameName + "..."
        lblNackMessage.Visible = True

        Exit Sub

send_write_config_frame_Error:
        If Err.Number = 57 Then ' Device I/O error
            comportErr()
        Else
            ErrorProcedure(Err, "send_write_config_frame", Erl, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the port must be open and the buffers filled before StartDownload sets
    ''' frame_number to &amp;H81, which the first send_write_config_frame call reads.
    ''' </summary>
    Private Sub cmdDownload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDownload.Click
        On Error GoTo cmdDownload_ClickErr
        If cmbPanels.Text = "" Then
            VB.MsgBox("Please select the panel.", MsgBoxStyle.Information, "Pritalio SRP OSP")
            Exit Sub
        End If

        If isCheckRequired() Then
            Exit Sub
        End If

        If PortStatus("Open", selected_COMM_port, cst_baud_rate) = False Then
            lblNackMessage.Text = "COM Port problem. Please try again later"
            Exit Sub
        End If

        ' Combo items are a three-digit id, a colon and the name, so "007: Main" gives panel 7.
        selected_panel_no = Val(VB.Left(cmbPanels.Text, 3))

        lblNackMessage.Text = "Preparing Data for Send Operation"
        lblNackMessage.Visible = True

        ignoreData()

        If Not prepare_download_data() Then
            Me.lblNackMessage.Text = "Error Preparing Data"
            Exit Sub
        End If

        StartDownload()

        send_write_config_frame(frame_number)

        Exit Sub

cmdDownload_ClickErr:
        ErrorProcedure(Err, "Send Config", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Reads the Panel row and the Pattern rows for selected_panel_no and lays them out byte by
    ''' byte in the shared buffers that send_write_config_frame slices into packets. Returns False
    ''' if the connection cannot be opened or any step raises an error; the handler then reports it
    ''' and closes the reader and connection.
    ''' </summary>
    Private Function prepare_download_data() As Boolean
        Dim Cnn As OleDbConnection = New OleDbConnection
        Dim cmd As New OleDbCommand
        Dim data_reader As OleDbDataReader
        Dim i, index, j As Integer
        Dim byteData() As Byte
        Dim theString() As String

        On Error GoTo prepare_download_data_Error

        If OpenDatabaseConn(Cnn, selected_site_path) = False Then
            Return False
        End If

        cmd.Connection = Cnn

        cmd.CommandText = "Select * from Panel where PanelId = " & selected_panel_no & " "
        data_reader = cmd.ExecuteReader
        ' With no matching row, the first .Item access raises an error, so the handler returns
        ' False.
        data_reader.Read()
        With data_reader
            index = 0
            For i = 1 To 3
                Read_Outputs(index) = CInt(.Item("Output_" + CStr(i) + "_Function").ToString.Trim)
                Read_Outputs(index + 1) = CInt(.Item("Output_" + CStr(i) + "_State").ToString.Trim)
                Read_Outputs(index + 2) = CInt(.Item("Output_" + CStr(i) + "_Pattern").ToString.Trim)
                Read_Outputs(index + 3) = CInt(.Item("Output_" + CStr(i) + "_Silenceable_Setting").ToString.Trim)

                ' Each output record is 4 setting bytes, a 14-character nickname and one skipped
                ' byte, 19 bytes in all: output 1 at 0, output 2 at 19, output 3 at 38.
                ' The ANSI code page, which Asc also uses, gives one byte per character on a
                ' single-byte page.
                byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Output_" + CStr(i) + "_Nickname").ToString.TrimEnd.PadRight(14, " "c))
                index = index + 4
                For j = 0 To byteData.Length - 1
                    Read_Outputs(index) = byteData(j)
                    index = index + 1
                Next
                index = index + 1
            Next

            ' Each input record is 2 setting bytes, a 14-byte nickname and one skipped byte, 17
            ' bytes in all: inputs start at 0, 17, 34, 51 and 68.
            index = 0
            For i = 1 To 5
                Read_Inputs(index) = CInt(.Item("Input_" + CStr(i) + "_Type").ToString.Trim)
                Read_Inputs(index + 1) = CInt(.Item("Input_" + CStr(i) + "_Connection_type").ToString.Trim)

                byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Input_" + CStr(i) + "_Nickname").ToString.TrimEnd.PadRight(14, " "c))
                index = index + 2
                For j = 0 To byteData.Length - 1
                    Read_Inputs(index) = byteData(j)
                    index = index + 1
                Next
                index = index + 1
            Next

            ' Release and hold data is a fixed 25-byte layout: single bytes at 0 to 2, 11 and 20,
            ' and four-byte values from convertNumToBytes at 3–6, 7–10, 12–15, 16–19 and 21–24.
            Read_Release(0) = CInt(.Item("Release_Type").ToString.Trim)
            Read_Release(1) = CInt(.Item("Hold_Type").ToString.Trim)
            Read_Release(2) = CInt(.Item("Hold_Pattern").ToString.Trim)

            ReDim theString(3)

            theString = convertNumToBytes(.Item("Release_Delay_Time").ToString.Trim, 4)
            Read_Release(3) = theString(0)
            Read_Release(4) = theString(1)
            Read_Release(5) = theString(2)
            Read_Release(6) = theString(3)

            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Reset_Inhibit_Time").ToString.Trim, 4)
            Read_Release(7) = theString(0)
            Read_Release(8) = theString(1)
            Read_Release(9) = theString(2)
            Read_Release(10) = theString(3)

            Read_Release(11) = CInt(.Item("Manual_Release_Type").ToString.Trim)
            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Release_Pattern_On_Time").ToString.Trim, 4)

            Read_Release(12) = theString(0)
            Read_Release(13) = theString(1)
            Read_Release(14) = theString(2)
            Read_Release(15) = theString(3)

            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Release_Pattern_Off_Time").ToString.Trim, 4)

            Read_Release(16) = theString(0)
            Read_Release(17) = theString(1)
            Read_Release(18) = theString(2)
            Read_Release(19) = theString(3)

            Read_Release(20) = CInt(.Item("Extract_Activation_Type").ToString.Trim)
            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Extract_On_Time").ToString.Trim, 4)

            Read_Release(21) = theString(0)
            Read_Release(22) = theString(1)
            Read_Release(23) = theString(2)
            Read_Release(24) = theString(3)

            ' Each relay record is 3 setting bytes, a 14-byte nickname and one skipped byte, 18
            ' bytes: relays start at 0, 18, 36 and 54.
            index = 0
            For i = 1 To 4
                Read_Relays(index) = CInt(.Item("Relay_" + CStr(i) + "_State_To_Follow").ToString.Trim)
                Read_Relays(index + 1) = CInt(.Item("Relay_" + CStr(i) + "_Input_To_Follow").ToString.Trim)
                Read_Relays(index + 2) = CInt(.Item("Relay_" + CStr(i) + "_Follow_Logic_Function").ToString.Trim)

                byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Relay_" + CStr(i) + "_Nickname").ToString.TrimEnd.PadRight(14, " "c))
                index = index + 3
                For j = 0 To byteData.Length - 1
                    Read_Relays(index) = byteData(j)
                    index = index + 1
                Next
                index = index + 1
            Next

            ' Each zone record is 1 type byte, a 14-byte nickname and one skipped byte, 16 bytes,
            ' so after four zones index is 64, where the heat detector setting goes.
            index = 0
            For i = 1 To 4
                Read_Zones(index) = CInt(.Item("Zone_" + CStr(i) + "_Type").ToString.Trim)

                byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Zone_" + CStr(i) + "_Nickname").ToString.TrimEnd.PadRight(14, " "c))
                index = index + 1
                For j = 0 To byteData.Length - 1
                    Read_Zones(index) = byteData(j)
                    index = index + 1
                Next
                index = index + 1
            Next

            Read_Zones(index) = CInt(.Item("Pritalio_Heat_Det_Setting").ToString.Trim)

            ' The stored language value is reduced by one before sending, so a stored 1 becomes
            ' byte 0.
            Read_General(0) = CInt(.Item("Current_Language").ToString.Trim) - 1
            Read_General(1) = CInt(.Item("Date_Format").ToString)
            Read_General(2) = CInt(.Item("DST_On_Off_Setting").ToString.Trim)
            Read_General(3) = CInt(.Item("DST_Forward_Month").ToString.Trim)
            Read_General(4) = CInt(.Item("DST_Forward_Day").ToString.Trim)
            Read_General(5) = CInt(.Item("DST_Forward_Week").ToString.Trim)
            Read_General(6) = CInt(.Item("DST_Forward_Hour").ToString.Trim)
            Read_General(7) = CInt(.Item("DST_Back_Month").ToString.Trim)
            Read_General(8) = CInt(.Item("DST_Back_Day").ToString.Trim)
            Read_General(9) = CInt(.Item("DST_Back_Week").ToString.Trim)
            Read_General(10) = CInt(.Item("DST_Back_Hour").ToString.Trim)

            ' Bytes 11 to 14 are always filled with &H20, the ASCII space.
            Read_General(11) = &H20
            Read_General(12) = &H20
            Read_General(13) = &H20
            Read_General(14) = &H20

            Array.Clear(theString, 0, theString.Length)
            ReDim theString(1)
            ' Each access code takes two bytes from convertNumToBytes, at 15–16, 17–18 and 19–20.
            theString = convertNumToBytes(.Item("User_Access_Code").ToString.Trim, 2)

            Read_General(15) = theString(0)
            Read_General(16) = theString(1)

            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Supr_Access_Code").ToString.Trim, 2)

            Read_General(17) = theString(0)
            Read_General(18) = theString(1)

            Array.Clear(theString, 0, theString.Length)
            theString = convertNumToBytes(.Item("Engr_Access_Code").ToString.Trim, 2)

            Read_General(19) = theString(0)
            Read_General(20) = theString(1)

            i = 21
            byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Main_Display_Line2").ToString.TrimEnd.PadRight(20, " "c))
            For j = 0 To byteData.Length - 1
                Read_General(i) = byteData(j)
                i = i + 1
            Next
            i = i + 1
            byteData = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage).GetBytes(.Item("Main_Display_Line3").ToString.TrimEnd.PadRight(20, " "c))
            For j = 0 To byteData.Length - 1
                Read_General(i) = byteData(j)
                i = i + 1
            Next

            Read_General(63) = &H20
            Read_General(64) = CInt(.Item("Aux_1_Pwr_Switched").ToString.Trim)
            Read_General(65) = CInt(.Item("Aux_2_Pwr_Switched").ToString.Trim)

            ' Each of the eight RSIs takes two bytes, filling bytes 0 to 15.
            index = 0
            For i = 1 To 8
                Read_RSIs(index) = CInt(.Item("RSI_" + CStr(i) + "_Device_Type").ToString.Trim)
                Read_RSIs(index + 1) = CInt(.Item("RSI_" + CStr(i) + "_Supervision").ToString.Trim)
                index = index + 2
            Next

        End With

        data_reader.Close()

        ' Pattern rows go into Read_Outputs after its first 256-byte packet, one row per later
        ' packet.
        cmd.CommandText = "Select * from Pattern where PanelId = " & selected_panel_no & " "
        data_reader = cmd.ExecuteReader
        With data_reader

            index = 0
            If (.HasRows) Then

                ' Length / 5 is a Double converted to Integer under Option Strict Off; when
                ' Read_Outputs holds the five 256-byte packets of class &H81 it is 256, the start
                ' of packet 2.
                Dim start_index As Integer = Read_Outputs.Length / 5
                While (.Read())

                    ' Each pulse writes 13 bytes: four on-time, four off-time, one starting state
                    ' and four iterations, so a row uses 104 bytes and the first row fills 256 to
                    ' 359.
                    For i = 1 To 8
                        ' Re-sized for every pulse so the &HFF fill below always writes four
                        ' bytes, whatever an earlier convertNumToBytes call left in theString.
                        ReDim theString(3)
                        ' The text "FFFFFFFF" is not converted; it is sent as four &HFF bytes.
                        If .Item("Pulse" + CStr(i) + "_On_Time").ToString.Trim <> "FFFFFFFF" Then
                            theString = convertNumToBytes(.Item("Pulse" + CStr(i) + "_On_Time").ToString.Trim(), 4)
                            For j = 0 To theString.Length - 1
                                Read_Outputs(start_index) = CInt((theString(j).Trim.PadLeft(2, "0"c)))
                                start_index = start_index + 1
                            Next
                        Else
                            For j = 0 To theString.Length - 1
                                Read_Outputs(start_index) = &HFF
                                start_index = start_index + 1
                            Next
                        End If

                        If .Item("Pulse" + CStr(i) + "_Off_Time").ToString.Trim <> "FFFFFFFF" Then
                            theString = convertNumToBytes(.Item("Pulse" + CStr(i) + "_Off_Time").ToString.Trim, 4)
                            For j = 0 To theString.Length - 1
                                Read_Outputs(start_index) = CInt((theString(j).Trim.PadLeft(2, "0"c)))
                                start_index = start_index + 1
                            Next
                        Else
                            For j = 0 To theString.Length - 1
                                Read_Outputs(start_index) = &HFF
                                start_index = start_index + 1
                            Next
                        End If

                        Read_Outputs(start_index) = CInt(.Item("Pulse" + CStr(i) + "_Starting_State").ToString.Trim)
                        start_index = start_index + 1

                        theString = convertNumToBytes(.Item("Pulse" + CStr(i) + "_Iterations").ToString.Trim, 4)
                        For j = 0 To theString.Length - 1
                            Read_Outputs(start_index) = CInt((theString(j).Trim.PadLeft(2, "0"c)))
                            start_index = start_index + 1
                        Next

                    Next

                    index = index + 1
                    ' Each further row starts at the next 256-byte boundary: the second row at
                    ' 512, the third at 768.
                    start_index = 256 + (index * 256)
                End While
            End If
        End With
        data_reader.Close()
        Cnn.Close()

        Return True

prepare_download_data_Error:
        ErrorProcedure(Err, "prepare_download_data", Erl, Me.Text)
        If Not IsNothing(data_reader) Then data_reader.Close()
        Cnn.Close()
        Return False
    End Function

    ''' <summary>
    ''' Resets the shared transfer state for a new run: trycount starts at 1, frame &amp;H81 packet
    ''' 1, an empty failure list and an empty progress bar. The main screen's close button and COM
    ''' port menu are disabled while the transfer runs.
    ''' </summary>
    Private Sub StartDownload()
        On Error GoTo StartDownload_Error

        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.downloading = True
        trycount = 1
        frame_number = 1
        packet_number = 1
        frame_number = &H81

        writeConfigCommandsfailed = ""

        Me.ProgressDownload.Maximum = cst_DownloadMaxBytes
        Me.ProgressDownload.Value = 0

        cmdCancelDownload.Enabled = True
        Me.cmdDownload.Enabled = False

        MainScreen.COMPortDriverToolStripMenuItem.Enabled = False

        Me.timerTimeOut.Enabled = False
        lblNackMessage.Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        lblNackMessage.Text = "Starting Send Operation..."

        Exit Sub

StartDownload_Error:
        ErrorProcedure(Err, "Start Send ", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Returns the form and main screen to the idle state and closes SerialPort1; used when
    ''' timeouts run out and, through timerCancelDownload, on cancel. Stopping both timers and
    ''' clearing serial_buffer means no tick handles a further reply.
    ''' </summary>
    Private Sub StopDownload()

        On Error GoTo StopDownload_Error
        MainScreen.Toolbar1_btnClose.Enabled = True

        Me.ProgressDownload.Value = 0


        cmdCancelDownload.Enabled = False
        Me.cmdDownload.Enabled = True

        MainScreen.Toolbar1_btnClose.Enabled = True
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True


        Me.timerACKNAK.Enabled = False
        Me.timerTimeOut.Enabled = False
        serial_buffer = ""
        writeConfigCommandsfailed = ""

        MainScreen.downloading = False


        MainScreen.SerialPort1.Close()

        Exit Sub

StopDownload_Error:
        If Err.Number = 57 Then ' Device I/O error
            comportErr()
        Else
            ErrorProcedure(Err, "Stop Send ", Erl, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Ends a run once frame_number has passed &amp;H8D. Trim strips the leading new lines, so any
    ''' recorded class name makes the length exceed 1 and the run is reported as failed; otherwise
    ''' success is shown and the form is closed through cmdClose_Click before the port is closed.
    ''' </summary>
    Private Sub download_packets_over()
        On Error GoTo download_packets_over_Error
        Me.timerACKNAK.Enabled = False
        Me.timerTimeOut.Enabled = False

        cmdCancelDownload.Enabled = False
        Me.cmdDownload.Enabled = True

        MainScreen.downloading = False

        ' The bar is filled here because the ACK handler never steps it up to Maximum.
        Me.ProgressDownload.Value = Me.ProgressDownload.Maximum


        If writeConfigCommandsfailed.Trim.Length > 1 Then
            VB.MsgBox("Panel has sent NACK for below Config Class(es)" + vbCrLf + writeConfigCommandsfailed.Trim, MsgBoxStyle.Information, "Pritalio SRP OSP")
            Me.lblNackMessage.Text = "Panel has sent NACK. Send Operation unsuccessfully"
            MainScreen.Toolbar1_btnClose.Enabled = True
            MainScreen.COMPortDriverToolStripMenuItem.Enabled = True
        Else
            Me.lblNackMessage.Text = "Configuration data successfully sent"
            VB.MsgBox("Configuration data successfully sent", MsgBoxStyle.Information, "Pritalio SRP OSP")
            cmdClose_Click()
        End If
        MainScreen.SerialPort1.Close()

        lblNackMessage.Visible = True

        Exit Sub

download_packets_over_Error:
        If Err.Number = 57 Then ' Device I/O error
            comportErr()
        Else
            ErrorProcedure(Err, "Send packets over ", Erl, Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills the panel list, which selects the first entry, then reselects the panel whose
    ''' three-digit prefix matches the global selected_panel_no, if one does.
    ''' </summary>
    Private Sub DownloadScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ScreenResize(Me, frameResize)

        MainScreen.Toolbar1_btnClose.Enabled = True

        currentOpenScreen = "Download"

        Dim k As Integer

        Me.timerACKNAK.Enabled = False
        Me.timerTimeOut.Enabled = False

        FillPanels()

        For k = 0 To cmbPanels.Items.Count - 1
            If Val(VB.Left(cmbPanels.Items.Item(k).ToString, 3)) = selected_panel_no Then
                cmbPanels.SelectedIndex = k
                Exit For
            End If
        Next

        Me.cmdCancelDownload.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills both the combo box and the list view from the Panel table in id order, each entry
    ''' labelled with the id padded to three digits; with no panels it shows a message and disables
    ''' the list view.
    ''' </summary>
    Private Sub FillPanels()
        Dim Cnn1 As OleDbConnection = New OleDbConnection
        Dim cmd1 As New OleDbCommand
        Dim data_reader As OleDbDataReader

        On Error GoTo FillPanels_Error

        If OpenDatabaseConn(Cnn1, selected_site_path) = False Then
            Exit Sub
        End If

        cmd1.Connection = Cnn1

        cmd1.CommandText = "SELECT PanelId,PanelName From Panel order by PanelId"
        data_reader = cmd1.ExecuteReader
        Me.cmbPanels.Items.Clear()
        While data_reader.Read

            Me.cmbPanels.Items.Add(VB.Format(Val(data_reader.Item("PanelId")), "000") + ": " + data_reader.Item("PanelName").ToString)
            Me.listViewPanels.Items.Add("P" + VB.Format(Val(data_reader.Item("PanelId")), "000"), VB.Format(Val(data_reader.Item("PanelId")), "000"), "")
            Me.listViewPanels.Items(Me.listViewPanels.Items.Count - 1).SubItems.Add(data_reader.Item("PanelName").ToString)
        End While

        If cmbPanels.Items.Count <> 0 Then
            cmbPanels.SelectedIndex = 0
            listViewPanels.Enabled = True
        Else
            VB.MsgBox("Panels details not available.", MsgBoxStyle.Information, "Pritalio SRP OSP")
            listViewPanels.Enabled = False
        End If

        data_reader.Close()

        Cnn1.Close()

        Exit Sub

FillPanels_Error:
        ErrorProcedure(Err, "FillPanels", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Disposing here frees the form as soon as it closes, so a new instance is needed to show it
    ''' again.
    ''' </summary>
    Private Sub DownloadScreen_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainScreen.Toolbar1_btnClose.Enabled = False
        currentOpenScreen = ""
        Me.Dispose()
    End Sub

    Private Sub DownloadScreen_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        prevent_form_move(Me)
    End Sub


    ''' <summary>
    ''' Focus entering either list view moves to the combo box, so the panel is always chosen
    ''' through cmbPanels.
    ''' </summary>
    Private Sub listViewPanels_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listViewPanels.Enter, ListView1.Enter
        cmbPanels.Focus()
    End Sub

    ''' <summary>
    ''' Polls for the panel's reply to the last frame. The timer turns itself off first and back on
    ''' at the end, so ticks do not overlap while a frame is being sent; the paths that finish or
    ''' cancel the run exit early and leave it off, which ends the polling.
    ''' </summary>
    Private Sub timerACKNAK_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerACKNAK.Tick
        Dim reply() As Byte

        Me.timerACKNAK.Enabled = False

        On Error GoTo TIMERACKNAK_Tick_Error

        If current_action = "ACKNAK" Then
            reply = validPacket()

            ' No complete reply yet: keep polling and keep the timeout running.
            If IsNothing(reply) Then
                timerACKNAK.Enabled = True
                timerTimeOut.Enabled = True
                Exit Sub
            End If

            timerTimeOut.Enabled = False
            ' reply(1) is 0 for ACK and 1 to &HA for the NACK codes passed to handleNACKs. An ACK
            ' whose checksum fails and any other value are dropped, and the timeout resends.
            Select Case reply(1)

                Case 0
                    If isChecksumOK(reply) Then
                        ' After checkFramePacketNumbers, frame_number and packet_number are tested
                        ' below to send the next frame or, once past &H8D, to end the run.
                        checkFramePacketNumbers(&H81)

                        ' The bar only advances while it stays below Maximum, so it never reaches
                        ' Maximum here.
                        If Me.ProgressDownload.Value + packetLength < Me.ProgressDownload.Maximum Then
                            Me.ProgressDownload.Value = Me.ProgressDownload.Value + packetLength
                        End If

                        lblNackMessage.Text = frameName + " sent successfully"
                        lblNackMessage.Visible = True
                        resetSerialBuffer()
                        ' An ACK resets the shared count, giving the next frame its full set of
                        ' retries.
                        trycount = 0
                        timerTimeOut.Enabled = False
                        Select Case frame_number
                            Case &H81
                                writeConfigCommandValue = 129
                            Case &H83
                                writeConfigCommandValue = 130
                            Case &H85
                                writeConfigCommandValue = 131
                            Case &H87
                                writeConfigCommandValue = 132
                            Case &H89
                                writeConfigCommandValue = 133
                            Case &H8B
                                writeConfigCommandValue = 134
                            Case &H8D
                                writeConfigCommandValue = 135
                        End Select

                        ' &H81 to &H8D spans the seven classes that send_write_config_frame
                        ' handles.
                        If (frame_number >= &H81) And (frame_number <= &H8D) Then
                            send_write_config_frame(frame_number, packet_number)
                        ElseIf (frame_number > &H8D) Then
                            download_packets_over()
                            timerACKNAK.Enabled = False
                            Exit Sub
                        End If

                    Else
                        resetSerialBuffer()
                        timerTimeOut.Enabled = True
                    End If

                Case &H1 To &HA
                    Dim retry As Boolean = handleNACKs(reply(1), "Operation")
                    lblNackMessage.Text = frameName + vbNewLine + nackMessage
                    lblNackMessage.Visible = True

                    ' Example: with trycount 0 after an ACK, the first two NACKs resend (trycount
                    ' 1, then 2) and the third records frameName as failed and moves on through
                    ' checkFramePacketNumbers(&H80); the first frame of a run starts at trycount
                    ' 1, so its second NACK does this.
                    If retry Then
                        If (trycount >= 2) Then
                            writeConfigCommandsfailed += vbNewLine + frameName
                            trycount = 0
                            checkFramePacketNumbers(&H80)

                            If (frame_number >= &H81) And (frame_number <= &H8D) Then
                                send_write_config_frame(frame_number, packet_number)
                                timerTimeOut.Enabled = True
                            End If
                        ElseIf (trycount < 2) Then
                            trycount = trycount + 1
                            If (frame_number >= &H81) And (frame_number <= &H8D) Then
                                send_write_config_frame(frame_number, packet_number)
                                timerTimeOut.Enabled = True
                            End If
                        End If
                    ElseIf retry = False Then
                        ' A NACK that handleNACKs does not mark for retry cancels the whole run;
                        ' exiting here skips re-enabling timerACKNAK.
                        VB.MsgBox(nackMessage, MsgBoxStyle.Information, "Pritalio SRP OSP")
                        cmdCancelDownload_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                    ' Giving up on the last class can move frame_number past &H8D, which ends the
                    ' run the same way an ACK would.
                    If (frame_number > &H8D) Then
                        download_packets_over()
                        timerACKNAK.Enabled = False
                        Exit Sub
                    End If

                Case Else
                    resetSerialBuffer()
                    timerTimeOut.Enabled = True
            End Select

        End If
        Me.timerACKNAK.Enabled = True

        Exit Sub

TIMERACKNAK_Tick_Error:
        ErrorProcedure(Err, "Download Timer", Erl, Me.Text)
        Me.timerACKNAK.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs when no usable reply arrived in time. Starting from trycount 0, ticks at counts 0, 1
    ''' and 2 resend the frame, the tick at 3 only waits, and the tick at 4 stops the run, so the
    ''' fifth timeout in a row fails the send. NACK handling raises the same count, so mixed NACKs
    ''' and timeouts reach the limit sooner.
    ''' </summary>
    Private Sub timerTimeOut_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerTimeOut.Tick
        Me.timerTimeOut.Enabled = False
        On Error GoTo TIMERTIMEOUT_Tick_Error
        If trycount >= 4 Then
            StopDownload()
            lblNackMessage.Text = "Send Data Communication Failed"
            lblNackMessage.Visible = True
            VB.MsgBox("Send Data Communication Failed", MsgBoxStyle.Information, "Pritalio SRP OSP")
            ' StopDownload has already run; this call also starts timerCancelDownload, which runs
            ' StopDownload again and changes the label to "Operation Cancelled".
            cmdCancelDownload_Click(cmdCancelDownload, New System.EventArgs)
            Exit Sub
        End If

        If trycount < 3 Then
            send_write_config_frame(frame_number, packet_number)
        End If
        trycount = trycount + 1

        Me.timerTimeOut.Enabled = True

        Exit Sub

TIMERTIMEOUT_Tick_Error:
        ErrorProcedure(Err, "Timeout Timer", Erl, Me.Text)
        Me.timerTimeOut.Enabled = True
    End Sub

    Private Sub frameAccept_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameAccept.Enter

    End Sub

    ''' <summary>
    ''' Finishes a cancel begun in cmdCancelDownload_Click; it turns itself off so it runs once per
    ''' cancel.
    ''' </summary>
    Private Sub timerCancelDownload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCancelDownload.Tick
        Me.timerCancelDownload.Enabled = False
        MainScreen.downloading = False

        StopDownload()
        lblNackMessage.Text = "Operation Cancelled"
        lblNackMessage.Visible = True
    End Sub
End Class
