'Module variables UploadScreen
'''**************************************************************
''' Filename: Upload.frm
''' Date Created: 16th Oct 2013
''' Purpose: To Handle Upload/Read Screen
'''Notes: Read Configuration data from panel
'''**************************************************************

Friend Class UploadScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accumulates raw panel data for the read, but the cancel and stop paths only clear it and no
    ''' shown method appends to it.
    ''' </summary>
    Dim upload_PanelBuffer As String
    Dim upload_EventLogBuffer As String

    ''' <summary>
    ''' Set to "UCD" by the read-config button and "UEL" by the event-log button;
    ''' cmdAcceptUpload_Click and accept_UploadData save to the database only when it is "UCD".
    ''' </summary>
    Dim screen_action As String

    ''' <summary>
    ''' Set to "ACKNAK" when a request is written and to "ReadData" once the panel's acknowledgement
    ''' arrives.
    ''' </summary>
    Dim current_action As String
    Dim event_counter As Integer
    ''' <summary>
    ''' Counts expiries of timerUploadDataTimeOut; the third expiry aborts the read. StartUpload
    ''' resets it to zero.
    ''' </summary>
    Dim upload_data_try_count As Integer
    Dim upload_event_try_count As Integer

    Dim arrEvents(,) As String

    ''' <summary>
    ''' Index 0 is an empty string so a month number 1 to 12 can index the array directly, e.g.
    ''' monthsArray(3) is "Mar".
    ''' </summary>
    Dim monthsArray() As String

    Dim UPFRAME_events_to_upload As Integer
    ''' <summary>
    ''' Retry counter for reSendFrame, reset to zero whenever a good acknowledgement or data packet
    ''' is accepted.
    ''' </summary>
    Dim trycount As Integer
    ''' <summary>
    ''' Display name of the frame last built by get_read_config_packet, e.g. "Zones config", used in
    ''' every status and error label.
    ''' </summary>
    Dim frameName As String
    ''' <summary>
    ''' Command byte the next data packet must carry; timerData sets it from frame_number when an
    ''' acknowledgement arrives and rejects data packets with any other command.
    ''' </summary>
    Dim readConfigCommandValue As Integer

    'Declare variables for the panel numbers
    Dim upload_PanelNo As Integer = 10

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Makes the form a child of the main MDI window and shows that window, so the screen
        ' always opens inside it.
        MyBase.New()
        InitializeComponent()
        Me.MdiParent = MainScreen
        MainScreen.Show()
    End Sub

    Private Sub cmdAcceptUpload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAcceptUpload.Click
        On Error GoTo err_cmdAcceptUpload
        ' After a read-config run the freshly read arrays are written to the database and the
        ' panel lists reloaded; in every other mode accepting just resets the screen.
        If screen_action = "UCD" Then
            update_toDB()
            Call FillPanels()
            Call StopUpload()
        Else
            Call StopUpload()
        End If
        Exit Sub
err_cmdAcceptUpload:
        ' StopUpload still runs after an error so the buttons, timers and port are not left in the
        ' uploading state.
        ErrorProcedure(Err, "cmdAcceptUpload", Erl, Me.Text)
        StopUpload()
    End Sub

    Private Sub cmdCancelUpload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelUpload.Click
        On Error GoTo err_cmdCancelUpload
        ' The button caption chooses between aborting an active transfer and discarding data.
        If cmdCancelUpload.Text = "Cancel" Then
            ' The port is closed and every timer stopped at once so no further tick processes
            ' partial data, while the final reset is left to timerCancelUpload.
            PortStatus("Close", selected_COMM_port, cst_baud_rate)
            MainScreen.Toolbar1_btnClose.Enabled = True
            cmdCancelUpload.Enabled = False


            timerData.Enabled = False
            timerUploadDataTimeOut.Enabled = False
            timerUploadEventLogTimeOut.Enabled = False
            serial_buffer = ""
            upload_PanelBuffer = ""
            upload_EventLogBuffer = ""

            lblUploadProcess.Text = "Cancelling operation..."
            lblNackMessage.Text = "Cancelling operation..."
            lblNackMessage.Font = New Font("Arial", 8, FontStyle.Bold)
            MainScreen.uploading = False

            ' The remaining cleanup (StopUpload and the "Operation cancelled" message) runs on
            ' timerCancelUpload's next tick, so the "Cancelling operation..." text is shown first.
            timerCancelUpload.Enabled = True
        ElseIf cmdCancelUpload.Text = "Ignore Data" Then
            ignoreData()
            StopUpload()
        End If
        Exit Sub
err_cmdCancelUpload:
        ErrorProcedure(Err, "Cancel Read", Erl, Me.Text)
    End Sub


    Friend Overloads Sub cmdClose_Click()
        ' Returns to the default screen and refreshes its grid, then re-enables the COM port menu
        ' that StartUpload disabled.
        Close()
        DefaultScreen.Show()
        DefaultScreen.displayGridValues()
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True

    End Sub

    Private Sub cmdUploadData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUploadData.Click
        Dim response_type As MsgBoxResult
        On Error GoTo err_cmdUploadData
        ' The mode is recorded before any check, so the later accept step knows this run read
        ' configuration data.
        screen_action = "UCD"
        If isCheckRequired() Then Exit Sub
        ' The port is opened before the confirmation prompt, so answering No must close it again
        ' before leaving the screen.
        If Not PortStatus("Open", selected_COMM_port, cst_baud_rate) Then Exit Sub
        response_type = MsgBox("This operation will overwrite the selected site configuration data." + vbCrLf + "Do you want to continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pritalio SRP OSP")
        If response_type = MsgBoxResult.No Then
            PortStatus("Close", selected_COMM_port, cst_baud_rate)
            cmdClose_Click()
            Exit Sub
        End If
        ' StartUpload resets frame_number to &H80, packet_number to 1 and the retry counters, so
        ' the request that follows always asks for the first packet of the first configuration
        ' frame.
        ignoreData()
        Call StartUpload()

        'Frame number initially read config data

        send_read_config_packet(frame_number, 1)
        Exit Sub
err_cmdUploadData:
        ErrorProcedure(Err, "Read Config", Erl, Me.Text)
    End Sub

    Private Sub cmdUploadEventLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUploadEventLog.Click

        screen_action = "UEL"
        lblEventLogCounter.Text = ""
        event_counter = 0
        ' An event-log read needs a panel picked in the combo; the read-config path does not check
        ' this.
        If cboSelectedPanels.Text = "" Then
            MsgBox("Please select the panel.", vbInformation, "Pritalio SRP OSP")
            Exit Sub
        End If
        If isCheckRequired() Then Exit Sub
        If Not PortStatus("Open", selected_COMM_port, cst_baud_rate) Then Exit Sub
        Call StartUpload()
    End Sub

    Private Sub UploadScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Every timer is stopped on load so no tick fires before a transfer has been started.
        monthsArray = {"", "Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
        timerData.Enabled = False
        timerUploadDataTimeOut.Enabled = False
        timerUploadEventLogTimeOut.Enabled = False
        ScreenResize(Me, frameResize)
        MainScreen.Toolbar1_btnClose.Enabled = True
        ' Filling the panels first means the loop below can match combo entries, which look like
        ' "007: Name"; Val of the first three characters gives 7, compared with selected_panel_no.
        currentOpenScreen = "Upload"
        'Fill panels
        Call FillPanels()
        'Select the current panel no in the selected panel combo
        For X As Integer = 0 To cboSelectedPanels.Items.Count - 1
            If Val(Mid(cboSelectedPanels.Items.Item(X).ToString, 1, 3)) = selected_panel_no Then
                cboSelectedPanels.SelectedIndex = X
                Exit For
            End If
        Next
        ' Accept and Cancel stay disabled until a transfer is running or finished.
        cmdAcceptUpload.Enabled = False
        cmdCancelUpload.Enabled = False
        cboAcceptUploadSaveAs.Visible = False
        cboAcceptUploadSaveAs.Items.Clear()
        ' Builds the save-as choices "001" to "010"; index 9 selects "010", and the database
        ' updates use the first three characters of this text, converted to an integer, as the
        ' target PanelId.
        For X As Integer = 1 To 10
            cboAcceptUploadSaveAs.Items.Add(Format(Val(X), "000"))
        Next
        If cboAcceptUploadSaveAs.Items.Count = 0 Then
            cboAcceptUploadSaveAs.SelectedIndex = -1
        Else
            cboAcceptUploadSaveAs.SelectedIndex = 9
        End If
    End Sub


    Private Sub UploadScreen_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing currentOpenScreen marks that no screen is open once this form has closed.
        currentOpenScreen = ""
        Me.Dispose()

    End Sub


    Private Sub UploadScreen_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Delegates to prevent_form_move so the child form keeps its position inside the main
        ' window.
        prevent_form_move(Me)
    End Sub

    Private Sub listviewPanels_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listViewPanels.Enter
        ' The panel list is display-only, so focus is passed straight to the panel combo.
        cboSelectedPanels.Focus()
    End Sub


    Private Sub timerCancelUpload_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerCancelUpload.Tick
        ' Second half of a cancel started by cmdCancelUpload_Click: it restores the idle screen
        ' and clears any bytes that arrived in between, then stops itself so it runs once.
        StopUpload()
        serial_buffer = ""
        upload_PanelBuffer = ""
        upload_EventLogBuffer = ""

        lblNackMessage.Text = "Operation cancelled"
        timerCancelUpload.Enabled = False
    End Sub

    Private Sub timerData_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerData.Tick
        Dim validFrame As Byte()
        Dim response As Boolean
        ' The timer is stopped on entry so a slow tick cannot re-enter; every path that expects
        ' more data re-enables it before returning.
        timerData.Enabled = False
        On Error GoTo err_timer_rx_data
        ' validPacket returns Nothing while the serial buffer does not yet hold a complete frame;
        ' in that case only the timeout timer is armed and polling stops until a send re-enables
        ' timerData.
        validFrame = validPacket()

        'is frame same as current frame??
        If IsNothing(validFrame) Then
            timerUploadDataTimeOut.Enabled = True
            Exit Sub
        End If

        'when buffer contains full mesage expected, disable time-out check
        timerUploadDataTimeOut.Enabled = False

        'is frame a response frame or header frame?
        Select Case validFrame(1)
            ' Byte 1 of the frame selects the handling: 0 is the panel's acknowledgement, 1 to 20
            ' are refusal codes, and &HA0 to &HA6 are data packets. An acknowledgement with a bad
            ' checksum falls through and polling simply continues.
            Case 0
                'Response Frame
                If isChecksumOK(validFrame) Then
                    trycount = 0
                    current_action = "ReadData"

                    ' Maps the frame just requested to the command the data reply must carry: each
                    ' even frame number from &H80 to &H8C gives &HA0 to &HA6 in order, e.g. &H86
                    ' gives &HA3.
                    Select Case frame_number
                        Case &H80
                            readConfigCommandValue = &HA0
                        Case &H82
                            readConfigCommandValue = &HA1
                        Case &H84
                            readConfigCommandValue = &HA2
                        Case &H86
                            readConfigCommandValue = &HA3
                        Case &H88
                            readConfigCommandValue = &HA4
                        Case &H8A
                            readConfigCommandValue = &HA5
                        Case &H8C
                            readConfigCommandValue = &HA6
                    End Select

                    resetSerialBuffer()
                    timerData.Enabled = True
                    Exit Sub
                End If
            ' handleNACKs fills nackMessage and returns True when the request should be sent
            ' again; on False the user is told and the transfer is cancelled through the Cancel
            ' button's handler.
            Case 1 To 20
                'Header Frame
                response = handleNACKs(validFrame(1), "Operation")
                lblNackMessage.Text = frameName + vbCrLf + nackMessage
                lblNackMessage.Visible = True

                If response Then
                    reSendFrame()
                    timerData.Enabled = True
                ElseIf Not response Then
                    MsgBox(nackMessage, vbInformation, "Pritalio SRP OSP")
                    cmdCancelUpload_Click(Nothing, Nothing)
                End If
                Exit Sub
            Case &HA0 To &HA6
                ' A data packet is processed only when its length bytes match the expected packet
                ' length; otherwise it is ignored and polling resumes.
                If validFrame(2) = packetLengthByte1 And validFrame(3) = packetLengthByte2 Then
                    timerUploadDataTimeOut.Enabled = False

                    'Check to see that the read config command correct
                    If validFrame(1) = readConfigCommandValue Then
                        If isChecksumOK(validFrame) Then
                            ' The payload is stored before it is validated, so a rejected packet
                            ' has already been copied into the target array.
                            readConfigData(readConfigCommandValue, validFrame)
                            ' validateConfigData receives the packet number minus one;
                            ' packet_number is then replaced by byte 4 of the received packet.
                            If validateConfigData(readConfigCommandValue, packet_number - 1) Then
                                packet_number = validFrame(4)

                                'Reset all the frame numbers and the packet numbers recieved flag
                                checkFramePacketNumbers(&H80)

                                trycount = 0
                                ' The bar only grows while it stays below Maximum, so it cannot
                                ' overflow; it is forced to Maximum when the last frame is done.
                                If progressUpload.Value + packetLength < progressUpload.Maximum Then progressUpload.Value += packetLength
                                resetSerialBuffer()
                                ' Response 0 acknowledges the packet; the 100 ms pause gives the
                                ' panel time to take the acknowledgement before any further
                                ' request.
                                send_response_frame(0)
                                System.Threading.Thread.Sleep(100)

                                lblNackMessage.Text = frameName + " data received..."
                                lblNackMessage.Visible = True

                                ' While frame_number is within the config frames a further request
                                ' is sent, except for frame &H80; once frame_number is past &H8C
                                ' the read is complete and upload_packets_over closes the port.
                                If (frame_number >= &H80 And frame_number <= &H8C) Then

                                    If frame_number <> &H80 Then
                                        send_read_config_packet(frame_number, packet_number)
                                    End If
                                ElseIf frame_number > &H8C Then
                                    progressUpload.Value = progressUpload.Maximum
                                    upload_packets_over()
                                    Exit Sub

                                End If
                            Else
                                lblNackMessage.Text = "Invalid Data Error for " & frameName & " packet " & packet_number
                                lblNackMessage.Visible = True
                                resetSerialBuffer()
                                ' Response 3 tells the panel the data failed validation; response
                                ' 1 below reports a checksum failure.
                                send_response_frame(3)
                            End If

                        Else
                            lblNackMessage.Text = "Checksum Error for " & frameName & " packet " & packet_number
                            lblNackMessage.Visible = True
                            resetSerialBuffer()
                            send_response_frame(1)
                        End If
                    Else
                        resetSerialBuffer()
                        lblNackMessage.Text = "Unexpected data received. Resending " + frameName
                        lblNackMessage.Visible = True
                        ' A data packet with the wrong command is discarded and the current
                        ' request is sent again through the retry logic.
                        reSendFrame()
                    End If

                End If
        End Select

        timerData.Enabled = True

        Exit Sub
err_timer_rx_data:
        ' Polling is stopped on any runtime error so the faulty frame is not processed again on
        ' the next tick.
        timerData.Enabled = False
        ErrorProcedure(Err, "timerData", Erl, Me.Text)
    End Sub

    Private Sub reSendFrame()
        ' Try 3 times to resend the frame
        On Error GoTo err_resendFrame
        ' trycount grows by one per call; on the call where it has reached 2 it is reset along
        ' with the frame and packet numbers, so the request is sent again with fresh counters.
        If trycount >= 2 Then
            trycount = 0
            checkFramePacketNumbers(&H80)

            ' Both branches send the request again only while frame_number is within the config
            ' frames &H80 to &H8C.
            If frame_number >= &H80 And frame_number <= &H8C Then
                send_read_config_packet(frame_number, 1)
            End If
        ElseIf trycount < 2 Then
            trycount += 1

            If frame_number >= &H80 And frame_number <= &H8C Then
                send_read_config_packet(frame_number, 1)
            End If
        End If

        Exit Sub

err_resendFrame:

        timerData.Enabled = False
        ErrorProcedure(Err, "reSendFrame", Erl, Me.Text)

    End Sub

    Private Sub readConfigData(ByVal readCmd As Integer, ByVal readData As Byte())
        'Read config data frame is split into several packets. Each packet
        'has 255 bytes of data.
        'The packet contains the command, frame no, packet no, total no of packets enccompassing
        'the entire data, and the last byte is the checksum value
        On Error GoTo err_readConfigData
        ' The payload is copied from offset 6, just after the six header bytes (header, command,
        ' two length bytes, packet number, packet total).
        Dim subArray(255) As Byte

        'The data starts after the packet header
        Array.Copy(readData, 6, subArray, 0, 255)

        ' The command byte chooses the target array, and the packet number in byte 4 sets the
        ' offset: packet n lands at 256 * (n - 1), so packet 3 fills bytes 512 to 766.
        Select Case readCmd
            Case &HA0
                Array.ConstrainedCopy(subArray, 0, Read_Outputs, 256 * readData(4) - 256, 255)
            Case &HA1
                Array.ConstrainedCopy(subArray, 0, Read_Inputs, 256 * readData(4) - 256, 255)
            Case &HA2
                Array.ConstrainedCopy(subArray, 0, Read_Release, 256 * readData(4) - 256, 255)
            Case &HA3
                Array.ConstrainedCopy(subArray, 0, Read_Relays, 256 * readData(4) - 256, 255)
            Case &HA4
                Array.ConstrainedCopy(subArray, 0, Read_General, 256 * readData(4) - 256, 255)
            Case &HA5
                Array.ConstrainedCopy(subArray, 0, Read_Zones, 256 * readData(4) - 256, 255)
            Case &HA6
                Array.ConstrainedCopy(subArray, 0, Read_RSIs, 256 * readData(4) - 256, 255)
        End Select
        Exit Sub

err_readConfigData:
        ErrorProcedure(Err, "readConfigData", Erl, Me.Text)
    End Sub

    Private Sub timerUploadDataTimeOut_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerUploadDataTimeOut.Tick

        ' Each expiry with no complete frame counts one failure; the timer re-arms itself until
        ' the third, e.g. three intervals of silence abort the read through the Cancel handler.
        timerUploadDataTimeOut.Enabled = False
        upload_data_try_count = upload_data_try_count + 1
        If upload_data_try_count >= 3 Then
            lblNackMessage.Text = "Read Data Communication Failed"
            lblNackMessage.Visible = True
            MsgBox("Read Data Communication Failed.", vbInformation, "Pritalio SRP OSP")
            cmdCancelUpload_Click(cmdCancelUpload, New System.EventArgs)
            Exit Sub
        Else
            timerUploadDataTimeOut.Enabled = True
        End If
    End Sub

    Private Sub timerUploadEventLogTimeOut_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerUploadEventLogTimeOut.Tick
        ' Same three-strike rule for the event-log transfer, counted in upload_event_try_count.
        timerUploadEventLogTimeOut.Enabled = False
        upload_event_try_count = upload_event_try_count + 1
        If upload_event_try_count >= 3 Then
            MsgBox("Upload Event Log Communication Failed.", vbInformation, "Pritalio SRP OSP")
            cmdCancelUpload_Click(cmdCancelUpload, New System.EventArgs)
            Exit Sub
        Else
            timerUploadEventLogTimeOut.Enabled = True
        End If
    End Sub

    Private Function get_read_config_packet(ByVal frameno As Integer, Optional ByVal packetNumber As Integer = 1) As Byte()
        ' The function returns the read config data frame.
        On Error GoTo get_read_config_frame_error
        ' A request is always 266 bytes: the six header bytes, zero padding, and a checksum added
        ' by getCheckSum.
        Dim packet(265) As Byte
        Dim totalPacket As Integer

        ' A request always declares itself as a single packet.
        totalPacket = 1

        'Create an packet and copy the data

        packet(0) = packetHeaderByte
        packet(1) = frameno
        packet(2) = packetLengthByte1
        packet(3) = packetLengthByte2
        ' Byte 4 takes the form-level packet_number, which StartUpload sets to 1 and timerData
        ' updates from each data packet received.
        packet(4) = packet_number
        packet(5) = totalPacket
        For idx As Integer = 6 To packet.Length - 1
            packet(idx) = 0
        Next
        ' getCheckSum runs after the padding is zeroed so the checksum covers the finished packet.
        packet = getCheckSum(packet)

        ' Also sets frameName as a side effect, so building a request changes the label text used
        ' by the status messages; an unlisted frame number keeps the previous name and " config"
        ' is appended.
        Select Case frameno
            Case &H80
                frameName = "Monitored Outputs"
            Case &H82
                frameName = "Monitored Inputs"
            Case &H84
                frameName = "Release and Hold"
            Case &H86
                frameName = "Relays"
            Case &H88
                frameName = "Panel General Data"
            Case &H8A
                frameName = "Zones"
            Case &H8C
                frameName = "RSI"
        End Select
        frameName = frameName + " config"
        Return packet

get_read_config_frame_error:
        ErrorProcedure(Err, "get_read_config_frame", Erl, Me.Text)
        ' Returns Nothing after reporting an error.
        Return Nothing
    End Function

    Private Sub send_read_config_packet(ByVal frameno As Integer, Optional ByVal packetNumber As Integer = 1)
        Dim packet(265) As Byte
        ' This function sends the read config frame to the panel
        On Error GoTo send_read_config_frame_error
        ' Sending is skipped when isCheckRequired reports a pending check or the port cannot be
        ' opened.
        If isCheckRequired() Then Exit Sub
        If Not PortStatus("Open", selected_COMM_port, cst_baud_rate) Then Exit Sub
        ' The receive buffer is cleared before writing so validPacket only sees the reply to this
        ' request.
        serial_buffer = ""
        packet = get_read_config_packet(frameno, packetNumber)

        MainScreen.SerialPort1.Write(packet, 0, packet.Length)
        current_action = "ACKNAK"

        ' Both timers are armed together: timerData polls for the reply while
        ' timerUploadDataTimeOut counts toward the three-strike abort.
        timerData.Enabled = True
        timerUploadDataTimeOut.Enabled = True
        MainScreen.uploading = True
        Exit Sub

send_read_config_frame_error:
        ' Error 57 is passed to comportErr; all other errors go to the general handler.
        If Err.Number = 57 Then
            comportErr()
        Else
            ErrorProcedure(Err, "send_read_config_frame", Erl, Me.Text)
        End If
    End Sub

    Private Sub send_read_response_packet(ByVal responseType As Integer)
        Dim packet(265) As Byte
        ' This function sends the read response frame to the panel
        On Error GoTo send_read_response_error
        ' Builds the packet with get_read_config_packet, using responseType in the frame-number
        ' position.
        packet = get_read_config_packet(responseType, 1)
        MainScreen.SerialPort1.Write(packet, 0, packet.Length)
        current_action = "ACKNAK"
        timerData.Enabled = True
        timerUploadDataTimeOut.Enabled = True
        MainScreen.uploading = True

        Exit Sub

send_read_response_error:
        If Err.Number = 57 Then
            comportErr()
        Else
            ErrorProcedure(Err, "send_read_response_frame", Erl, Me.Text)
        End If
    End Sub


    Private Sub accept_UploadData()

        On Error GoTo err_accept_uploadData
        Dim db As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = db

        ' Saving happens only for a read-config run; the save-as text must pass validate_panel_no
        ' and a Panel row with that id must exist, otherwise nothing is written.
        If screen_action = "UCD" Then
            'Validate the panel Id
            If Not validate_panel_no(CInt(cboAcceptUploadSaveAs.Text.Trim)) Then
                Exit Sub
            End If

            If Not OpenDatabaseConn(db, selected_site_path) Then Exit Sub

            'Check to see if a panel is present with the given panel Id
            If Not CheckForPanelExistence(selected_site_path, upload_PanelNo, CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))) Then
            Else
                'Save data to database
                update_toDB()
            End If
        End If
        ' The panel list is reloaded and the screen reset whether or not anything was saved.
        db.Close()

        Call FillPanels()
        Call StopUpload()
        Exit Sub
err_accept_uploadData:
        ErrorProcedure(Err, "accept_UploadData", Erl, Me.Text)
    End Sub

    Private Sub StartUpload()
        ' Locks the main window's close button, the COM port menu and both start buttons so
        ' nothing else uses the port during the transfer.
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = False
        cmdCancelUpload.Text = "Cancel"
        cmdCancelUpload.Enabled = True
        cmdAcceptUpload.Enabled = False
        cmdUploadData.Enabled = False
        cmdUploadEventLog.Enabled = False
        lblNackMessage.Font = New Font("Arial", 8, FontStyle.Regular)
        lblUploadProcess.Text = ""
        lblNackMessage.Text = ""
        ' The progress bar's range is cst_UploadDataMaxLen, and timerData adds packetLength for
        ' each accepted data packet.
        progressUpload.Maximum = cst_UploadDataMaxLen
        progressUpload.Value = 0
        frame_number = 1
        packet_number = 1
        ' frame_number ends up as &H80, the first configuration frame.
        frame_number = &H80
        trycount = 0
        upload_data_try_count = 0

    End Sub

    Private Sub StopUpload()
        ' Restores every control StartUpload locked, stops all three timers and closes the port; a
        ' failed close is not acted on.
        lblUploadProcess.Text = ""
        lblNackMessage.Text = ""
        cmdCancelUpload.Text = "Cancel"
        MainScreen.uploading = False
        cmdCancelUpload.Enabled = False
        cmdAcceptUpload.Enabled = False
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True
        cmdUploadData.Enabled = True
        cmdUploadEventLog.Enabled = True
        cboAcceptUploadSaveAs.Visible = False
        progressUpload.Maximum = cst_UploadDataMaxLen
        progressUpload.Value = 0
        timerData.Enabled = False
        timerUploadDataTimeOut.Enabled = False
        timerUploadEventLogTimeOut.Enabled = False
        lblUploadProcess.Text = ""
        lblEventLogCounter.Text = ""
        If Not PortStatus("Close", selected_COMM_port, cst_baud_rate) Then
        End If
    End Sub

    Private Sub upload_packets_over()
        ' Stops polling and timeouts before closing the port so no tick can run on a closed port.
        timerData.Enabled = False
        timerUploadDataTimeOut.Enabled = False
        timerUploadEventLogTimeOut.Enabled = False

        MainScreen.uploading = False
        'Close the comm port.
        If Not PortStatus("Close", selected_COMM_port, cst_baud_rate) Then
            Exit Sub
        Else
            timerCommsDone.Enabled = True
        End If

    End Sub

    Private Function CheckForPanelExistence(ByVal sSitePath As String, ByVal iUploadPanelId As Integer, ByVal iUserPanelId As Integer) As Boolean
        ' Returns False, with a message, if either id is zero; otherwise True only when the query
        ' finds a Panel row whose PanelId equals iUserPanelId.
        CheckForPanelExistence = False
        Dim db As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        ' iUploadPanelId is only tested for being non-zero; the query uses iUserPanelId alone.
        If iUploadPanelId <> 0 And iUserPanelId <> 0 Then
            If Not OpenDatabaseConn(db, sSitePath) Then
                Exit Function
            End If
            cmd.Connection = db
            cmd.CommandText = "Select * from Panel where Panelid = " & iUserPanelId & ""
            Dim rd As Data.OleDb.OleDbDataReader = cmd.ExecuteReader
            If rd.Read Then
                CheckForPanelExistence = True
            Else
                CheckForPanelExistence = False
            End If
            rd.Close()
            db.Close()
        Else
            MsgBox("Invalid Panel Id", vbInformation, "Pritalio SRP OSP")
            CheckForPanelExistence = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Rebuilds both panel lists from the Panel table in PanelId order.
    ''' </summary>
    Private Sub FillPanels()

        Dim db As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        On Error GoTo ErrFillPanels
        If Not OpenDatabaseConn(db, selected_site_path) Then
            Exit Sub
        End If

        cmd.Connection = db
        cmd.CommandText = "SELECT PanelId,PanelName From Panel order by PanelId"
        Dim rd As Data.OleDb.OleDbDataReader = cmd.ExecuteReader
        listViewPanels.Items.Clear()
        cboSelectedPanels.Items.Clear()
        Do While rd.Read
            ' Ids are padded to three digits, e.g. PanelId 7 becomes item key "P007" with text
            ' "007" in the list view and "007: Name" in the combo.
            listViewPanels.Items.Add("P" & Format(Val(rd.Item("PanelId")), "000"), Format(Val(rd.Item("PanelId")), "000"), "")
            listViewPanels.Items(listViewPanels.Items.Count - 1).SubItems.Add(rd.Item("PanelName").ToString)
            cboSelectedPanels.Items.Add(Format(Val(rd.Item("PanelId")), "000") + ": " + rd.Item("PanelName").ToString)
        Loop
        ' The start buttons are enabled only when at least one panel exists; the list view stays
        ' disabled either way and is only a display.
        If cboSelectedPanels.Items.Count <> 0 Then
            cboSelectedPanels.SelectedIndex = 0
            cmdUploadEventLog.Enabled = True
            cmdUploadData.Enabled = True
            listViewPanels.Enabled = False
        Else
            listViewPanels.Items.Clear()
            cboSelectedPanels.Items.Clear()
            listViewPanels.Enabled = False
        End If
        rd.Close()
        db.Close()
        Exit Sub
ErrFillPanels:
        ErrorProcedure(Err, "FillPanels", Erl, Me.Text)
        ' rd may still be Nothing if the error happened before the reader was created.
        If Not IsNothing(rd) Then rd.Close()
        db.Close()

    End Sub

    Private Sub CalculateCheckSum(ByRef checkSumArray() As Byte)
        ' Sums every byte, then stores GetHexNo of the sum divided by 16 in index 8 and of the
        ' remainder in index 9; a sum of 58 gives 3 and 10.
        Dim iSum As Integer
        iSum = 0
        For X As Integer = 0 To UBound(checkSumArray)
            iSum = iSum + checkSumArray(X)
        Next
        checkSumArray(8) = GetHexNo(iSum \ 16)
        checkSumArray(9) = GetHexNo(iSum Mod 16)
    End Sub

    Private Sub IsValidConfigDataIntegrity()
        ' Sets the progress bar to full and then back to 0, leaving it empty with the status text
        ' cleared.
        progressUpload.Maximum = cst_UploadDataMaxLen
        progressUpload.Value = cst_UploadDataMaxLen
        lblUploadProcess.Text = ""
        progressUpload.Value = 0
    End Sub

    Private Sub write_upload_data_to_text()

        ' Dumps the seven read arrays as raw values to a text file, deleting any earlier copy
        ' first so each run starts a fresh file.
        Dim filename As String
        filename = "D:\SRPUpload.txt"

        If System.IO.File.Exists(filename) = True Then
            System.IO.File.Delete(filename)
        End If
        System.IO.File.AppendAllText(filename, "Upload Config RAW Data" & vbCrLf & "" & vbCrLf & "Output Values" & vbCrLf)
        write_data_to_text(filename, Read_Outputs, "", "")
        write_data_to_text(filename, Read_Inputs, "", "Input Values")
        write_data_to_text(filename, Read_Release, "", "Release Values")
        write_data_to_text(filename, Read_Relays, "", "Relay Values")
        write_data_to_text(filename, Read_General, "", "General Values")
        write_data_to_text(filename, Read_Zones, "", "Zones Values")
        write_data_to_text(filename, Read_RSIs, "", "RSI Values")

    End Sub

    ''' <summary>
    ''' Turns the seven read arrays into UPDATE statements on the Panel and Pattern tables for the
    ''' panel chosen in the save-as combo, then offers to show the configuration.
    ''' </summary>
    Private Sub update_toDB()
        On Error GoTo err_updateToDB

        Dim update_str As String
        Dim temp As Integer
        Dim i As Integer
        Dim pulseon, pulseoff, pulsetimes As String
        Dim ans As MsgBoxResult
        Dim str As String

        str = ""

        Dim dbupdate As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        If Not OpenDatabaseConn(dbupdate, selected_site_path) Then Exit Sub
        cmd.Connection = dbupdate

        'Save output data to database

        Dim c As Integer
        update_str = ""
        ' Each output block is 19 bytes: four setting bytes followed by a 15-byte nickname, so
        ' output 2 starts at byte 19 and output 3 at byte 38.
        temp = 0
        'update start
        For c = 1 To 3
            update_str = update_str & "Output_" & c & "_Function = '" & Read_Outputs(temp) & "', "
            update_str = update_str & "Output_" & c & "_State = '" & Read_Outputs(temp + 1) & "', "
            update_str = update_str & "Output_" & c & "_Pattern = '" & Read_Outputs(temp + 2) & "', "
            update_str = update_str & "Output_" & c & "_Silenceable_Setting = '" & Read_Outputs(temp + 3) & "', "
            temp = temp + 4
            ' The loop bound is fixed when the loop starts, so exactly 15 bytes are read, with
            ' temp as the real index; zero bytes become spaces and are then trimmed from the end.
            For i = temp To temp + 14
                If Read_Outputs(temp) <> 0 Then
                    str = str & ChrW(Read_Outputs(temp))
                Else
                    str = str & " "
                End If
                temp = temp + 1
            Next

            ' Single quotes are doubled so the nickname stays inside its SQL string literal.
            update_str = update_str & "Output_" & c & "_Nickname ='" & str.TrimEnd.Replace("'", "''") & "', "
            str = ""
        Next
        'update end
        cmd.CommandText = "UPDATE Panel SET " & update_str.Substring(0, update_str.Length - 2) & ", PanelName = ' PRITALIO RELEASING ' Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()

        update_str = ""
        str = ""
        ' Pulse patterns start at byte 256 of the outputs array; each pattern has 8 pulses of 13
        ' bytes, on time in bytes 0 to 3, off time in 4 to 7, starting state in 8 and iterations
        ' in 9 to 12.
        temp = 256
        Dim z As Long

        For i = 1 To 4
            For c = 1 To 8

                z = getNumTextfromBytes(Read_Outputs, temp, temp + 3)
                pulseon = z.ToString
                z = getNumTextfromBytes(Read_Outputs, temp + 4, temp + 7)
                pulseoff = z.ToString
                z = getNumTextfromBytes(Read_Outputs, temp + 9, temp + 12)
                pulsetimes = z.ToString
                ' A four-byte value with every bit set is saved as the text FFFFFFFF instead of
                ' its decimal form.
                If pulseon = "4294967295" Then
                    pulseon = "FFFFFFFF"
                End If
                If pulseoff = "4294967295" Then
                    pulseoff = "FFFFFFFF"
                End If

                update_str = update_str & "Pulse" & c & "_On_Time = '" & pulseon & "', "
                update_str = update_str & "Pulse" & c & "_Off_Time = '" & pulseoff & "', "
                update_str = update_str & "Pulse" & c & "_Starting_State = '" & Read_Outputs(temp + 8) & "', "
                update_str = update_str & "Pulse" & c & "_Iterations = '" & pulsetimes & "', "

                temp = temp + 13

            Next
            ' Each pattern occupies its own 256-byte block, so pattern 2 begins at byte 512; the
            ' eight pulses use only the first 104 bytes.
            temp = 256 + (i * 256)

            ' Pattern rows are matched on UserId, which is the loop count 1 to 4, together with
            ' the target PanelId.
            cmd.CommandText = "UPDATE Pattern SET " & update_str.Substring(0, update_str.Length - 2) & " Where UserId =" & i & " and PanelId = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
            cmd.ExecuteNonQuery()

            update_str = ""
        Next

        'Save data to database
        'store input data (1)
        'update start
        update_str = ""
        str = ""
        ' Each input block is 17 bytes: type, connection type and a 15-byte nickname, so the five
        ' inputs fill bytes 0 to 84.
        temp = 0
        For c = 1 To 5
            update_str = update_str & "Input_" & c & "_Type = '" & Read_Inputs(temp) & "', "
            update_str = update_str & "Input_" & c & "_Connection_type = '" & Read_Inputs(temp + 1) & "', "
            temp = temp + 2
            For i = temp To temp + 14
                If Read_Inputs(temp) <> 0 Then
                    str = str & ChrW(Read_Inputs(temp))
                Else
                    str = str & " "
                End If
                temp = temp + 1
            Next

            update_str = update_str & "Input_" & c & "_Nickname ='" & str.TrimEnd.Replace("'", "''") & "', "
            str = ""
        Next
        'update end
        cmd.CommandText = "UPDATE Panel SET " & update_str.Substring(0, update_str.Length - 2) & ", PanelName =' PRITALIO RELEASING ' Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()

        'update release data
        update_str = ""
        str = ""
        ' Release settings sit at fixed offsets; the multi-byte times are read by
        ' getNumTextfromBytes over the listed inclusive byte ranges, e.g. the release delay from
        ' bytes 3 to 6.
        update_str = update_str & "Release_Type = '" & Read_Release(0) & "', "
        update_str = update_str & "Hold_Type = '" & Read_Release(1) & "', "
        update_str = update_str & "Hold_Pattern = '" & Read_Release(2) & "', "
        update_str = update_str & "Release_Delay_Time = '" & getNumTextfromBytes(Read_Release, 3, 6).ToString & "', "
        update_str = update_str & "Reset_Inhibit_Time='" & getNumTextfromBytes(Read_Release, 7, 10) & "', "
        update_str = update_str & "Manual_Release_Type='" & Read_Release(11) & "', "
        update_str = update_str & "Release_Pattern_On_Time='" & getNumTextfromBytes(Read_Release, 12, 15).ToString & "', "
        update_str = update_str & "Release_Pattern_Off_Time='" & getNumTextfromBytes(Read_Release, 16, 19).ToString & "', "
        update_str = update_str & "Extract_Activation_Type='" & Read_Release(20) & "', "
        update_str = update_str & "Extract_On_Time='" & getNumTextfromBytes(Read_Release, 21, 24).ToString & "' "
        'update end
        cmd.CommandText = "UPDATE Panel SET " & update_str & " Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()


        'Update Relay Data

        update_str = ""
        str = ""
        ' Each relay block is 18 bytes: three follow settings and a 15-byte nickname.
        temp = 0

        For c = 1 To 4
            update_str = update_str & "Relay_" & c & "_State_To_Follow = '" & Read_Relays(temp) & "', "
            update_str = update_str & "Relay_" & c & "_Input_To_Follow = '" & Read_Relays(temp + 1) & "', "
            update_str = update_str & "Relay_" & c & "_Follow_Logic_Function = '" & Read_Relays(temp + 2) & "', "

            temp = temp + 3
            For i = temp To temp + 14
                If Read_Relays(temp) <> 0 Then
                    str = str & ChrW(Read_Relays(temp))
                Else
                    str = str & " "
                End If
                temp = temp + 1
            Next

            update_str = update_str & "Relay_" & c & "_Nickname ='" & str.TrimEnd.Replace("'", "''") & "', "
            str = ""
        Next
        cmd.CommandText = "UPDATE Panel SET " & update_str.Substring(0, update_str.Length - 2) & " Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()

        'Update Zone Data
        update_str = ""
        str = ""
        ' Each zone block is 16 bytes, a type and a 15-byte nickname, so after four zones temp is
        ' 64 and the heat detector setting is read from byte 64.
        temp = 0

        For c = 1 To 4
            update_str = update_str & "Zone_" & c & "_Type = '" & Read_Zones(temp) & "', "

            temp = temp + 1
            For i = temp To temp + 14
                If Read_Zones(temp) <> 0 Then
                    str = str & ChrW(Read_Zones(temp))
                Else
                    str = str & " "
                End If
                temp = temp + 1
            Next

            update_str = update_str & "Zone_" & c & "_Nickname ='" & str.TrimEnd.Replace("'", "''") & "', "
            str = ""
        Next
        update_str = update_str & "Pritalio_Heat_Det_Setting='" & Read_Zones(temp) & "', "

        ' The trailing ", " is not trimmed here because the PanelName assignment follows it in the
        ' same statement.
        cmd.CommandText = "UPDATE Panel SET " & update_str & " PanelName =' PRITALIO RELEASING ' Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()

        update_str = ""

        ' The language byte is stored plus one, so a stored 0 is saved as 1.
        update_str = update_str & "Current_Language = '" & Read_General(0) + 1 & "', "
        update_str = update_str & "Date_Format = '" & Read_General(1) & "', "
        update_str = update_str & "DST_On_Off_Setting = '" & Read_General(2) & "', "
        update_str = update_str & "DST_Forward_Month = '" & Read_General(3) & "', "
        update_str = update_str & "DST_Forward_Day = '" & Read_General(4) & "', "
        update_str = update_str & "DST_Forward_Week = '" & Read_General(5) & "', "
        update_str = update_str & "DST_Forward_Hour = '" & Read_General(6) & "', "
        update_str = update_str & "DST_Back_Month = '" & Read_General(7) & "', "
        update_str = update_str & "DST_Back_Day = '" & Read_General(8) & "', "
        update_str = update_str & "DST_Back_Week = '" & Read_General(9) & "', "
        update_str = update_str & "DST_Back_Hour = '" & Read_General(10) & "', "
        update_str = update_str & "Firmware_Version = '" & getNumTextfromBytes(Read_General, 11, 14).ToString & "', "
        update_str = update_str & "User_Access_Code = '" & getNumTextfromBytes(Read_General, 15, 16).ToString & "', "
        update_str = update_str & "Supr_Access_Code = '" & getNumTextfromBytes(Read_General, 17, 18).ToString & "', "
        update_str = update_str & "Engr_Access_Code = '" & getNumTextfromBytes(Read_General, 19, 20).ToString & "', "
        temp = 21
        str = ""
        For i = temp To temp + 20
            If Read_General(temp) <> 0 Then
                str = str & ChrW(Read_General(temp))
            Else
                str = str & " "
            End If
            temp = temp + 1
        Next

        update_str = update_str & "Main_Display_Line2 ='" & str.TrimEnd.Replace("'", "''") & "', "

        str = ""

        For i = temp To temp + 20
            If Read_General(temp) <> 0 Then
                str = str & ChrW(Read_General(temp))
            Else
                str = str & " "
            End If
            temp = temp + 1
        Next

        update_str = update_str & "Main_Display_Line3 ='" & str.TrimEnd.Replace("'", "''") & "', "


        update_str = update_str & "Tell_Tale_LED_Flag = '" & Read_General(63) & "', "
        update_str = update_str & "Aux_1_Pwr_Switched = '" & Read_General(64) & "', "
        update_str = update_str & "Aux_2_Pwr_Switched = '" & Read_General(65) & "', "

        cmd.CommandText = "UPDATE Panel SET " & update_str.Substring(0, update_str.Length - 2) & " Where Panelid = " & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()

        'UPdate RSI data
        update_str = ""
        ' Each of the eight RSI entries is two bytes, device type and supervision, filling bytes 0
        ' to 15.
        temp = 0

        For c = 1 To 8
            update_str = update_str & "RSI_" & c & "_Device_Type = '" & Read_RSIs(temp) & "', "
            update_str = update_str & "RSI_" & c & "_Supervision ='" & Read_RSIs(temp + 1) & "', "
            temp = temp + 2
        Next
        cmd.CommandText = "UPDATE Panel SET " & update_str.Substring(0, update_str.Length - 2) & " Where Panelid =" & CInt(cboAcceptUploadSaveAs.Text.Trim.Substring(0, 3))
        cmd.ExecuteNonQuery()


        dbupdate.Close()
        lblUploadProcess.Text = "Data received successfully"
        ans = MsgBox("Data received successfully." + vbCrLf + "Do you want to display configuration?", vbInformation + MsgBoxStyle.YesNo, "Pritalio SRP OSP")


        ' Yes opens the panel details view and disposes this form; No closes the screen through
        ' cmdClose_Click.
        If ans = MsgBoxResult.Yes Then
            MainScreen.cmdOptions_1.Enabled = True
            MainScreen.cmdOptions_1.Focus()
            MainScreen.selectedOptionIndex = 1
            MainScreen.showHideSelectedOption()
            PanelDetails.Show()
            Me.Dispose()
        Else

            cmdClose_Click()
        End If
        Exit Sub
err_updateToDB:
        ' The connection is closed on error as well.
        ErrorProcedure(Err, "accept_UploadData", Erl, Me.Text)
        dbupdate.Close()
    End Sub

    Private Sub timerCommsDone_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCommsDone.Tick

        ' Stops itself so it runs once per completed read, after upload_packets_over has closed
        ' the port.
        timerCommsDone.Enabled = False
        IsValidConfigDataIntegrity()
        cmdAcceptUpload.Enabled = True
        cmdCancelUpload.Enabled = True
        lblNackMessage.Text = ""
        lblUploadProcess.Text = "Data received successfully"

        ' Calls the Accept handler directly, so a finished read-config run is saved at once
        ' without the user pressing Accept.
        cmdAcceptUpload_Click(Nothing, Nothing)
    End Sub

End Class
