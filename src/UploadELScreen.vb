' Pulls the event log from a selected panel over the serial port and saves it to a comma-separated
' text file. cmdUploadEvents_Click writes the header row, opens the port and sends the start
' request. Three timers then run the exchange: tmrLoggerFrame polls validPacket and acts on the
' status byte, tmrTimeOut resends responses and gives up after repeated ticks, and tmrNoActivity
' ends the session whenever it fires. Each event record goes to parseELData and is acknowledged,
' and the end-of-log frame leads to endofELs, which saves and closes the form. Shared flags such
' as blnStart, blnStop, ELno and MainScreen.uploading carry state between these handlers and are
' reset together when a session stops.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing
Imports System.Diagnostics

Friend Class UploadELScreen
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts resends of the request frame after a non-fatal status. It is capped at 3, and it is
    ''' reset to 0 by a good status-0 frame or a new upload.
    ''' </summary>
    Dim trycount As Integer
    ''' <summary>
    ''' Counts tmrTimeOut ticks without a reply. Each event record sets it back to 1, and once it
    ''' reaches 4 the timeout handler abandons the session.
    ''' </summary>
    Dim iTrycount As Integer
    Dim readConfigCommandValue As Integer
    Dim upload_PanelNo As Integer = 10 'set to a wrong value for now.

    ''' <summary>
    ''' Stops traffic at once by clearing the flags, closing the port and halting all three protocol
    ''' timers. The rest of the reset is left to timerCancelUpload, so "Cancelling operation..."
    ''' stays visible until StopUpload clears it on the next tick.
    ''' </summary>
    Sub cmdCancelUpload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelUpload.Click
        On Error GoTo cancel_upload_error
        blnStart = False ' stop communicating
        blnStop = True
        PortStatus("Close", selected_COMM_port, cst_baud_rate)
        MainScreen.uploading = False
        MainScreen.Toolbar1_btnClose.Enabled = True
        cmdCancelUpload.Enabled = False
        tmrLoggerFrame.Enabled = False
        tmrTimeOut.Enabled = False
        tmrNoActivity.Enabled = False
        'clear the serial buffer
        serial_buffer = ""
        lblUploadProcess.Text = "Cancelling operation..."
        lblProgress.Text = "Cancelling operation..."
        lblProgress.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
        MainScreen.uploading = False
        timerCancelUpload.Enabled = True
        Exit Sub
cancel_upload_error:
        ErrorProcedure(Err, "Cancel Read Events", Erl, Me.Text)

    End Sub

    ''' <summary>
    ''' Returns to DefaultScreen and refreshes its grid. endofELs also calls this once a finished
    ''' upload has been saved and the port closed.
    ''' </summary>
    Friend Sub cmdClose_Click()
        Me.Close()
        DefaultScreen.Show()
        DefaultScreen.displayGridValues()
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' The port must open before StartUpload changes buttons and storage. The timestamped file name
    ''' is fixed here and reused later by endofELs to report and open the saved file.
    ''' </summary>
    Private Sub cmdUploadEvents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUploadEvents.Click
        Dim command_out() As Byte
        On Error GoTo cmdUploadEvents_click_error

        ' A True result from isCheckRequired aborts before the port is touched.
        If isCheckRequired() Then Exit Sub

        If Not PortStatus("Open", selected_COMM_port, cst_baud_rate) Then Exit Sub

        StartUpload()

        blnStart = True ' start communicating
        blnStop = False
        blnWrite = True
        sTextFileData = "Serial No.,Event Date,Event Time,Event Set/Clear," & _
                      "Event Type,Event Source,Event Index,Event Description," & Chr(0) & vbCrLf
        ' The pattern "yyyy-MMM-dd HH.mm.ss" gives a three-letter month and uses dots in the time
        ' part, so each upload goes to its own file with a name that Windows accepts.
        CurrentEventFileName = EventFileName & " " & VB.Format((Now), "yyyy-MMM-dd") & " " & VB.Format((Now), "HH.mm.ss") & logFileExtension
        writeInTextFile(sTextFileData, CurrentEventFileName)

        'clear serial port buffer
        serial_buffer = ""
        command_out = get_logger_request_frame(startEventLog, 1)
        If Not IsNothing(command_out) Then
            MainScreen.SerialPort1.Write(command_out, 0, command_out.Length)
        End If
        command_out = Nothing
        ' Remembered so tmrLoggerFrame can rebuild and resend the same request when the logger
        ' reports a non-fatal error.
        commRequestCode = startEventLog
        trycount = 0
        iTrycount = 0
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.uploading = True

        ' All three timers start together: tmrLoggerFrame reads replies, tmrTimeOut counts silent
        ' ticks, and tmrNoActivity bounds the gap between handled frames.
        tmrTimeOut.Enabled = True
        tmrLoggerFrame.Enabled = True
        tmrNoActivity.Enabled = True
        Exit Sub
cmdUploadEvents_click_error:
        ' Error 57 goes to comportErr and every other error goes to the general handler.
        If Err.Number = 57 Then
            comportErr()
        Else
            ErrorProcedure(Err, "Upload Events Start", Erl, Me.Text)
        End If

    End Sub

    ''' <summary>
    ''' Derives the EventLogs folder, lists the site's panels and preselects the one matching
    ''' selected_panel_no.
    ''' </summary>
    Private Sub UploadELScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ScreenResize(Me, frameResize)
        MainScreen.Toolbar1_btnClose.Enabled = True
        currentOpenScreen = "UploadEL"
        ' The last four characters of the trimmed site path are replaced by the EventLogs folder,
        ' for example "C:\Sites\Site1.SRP" becomes "C:\Sites\Site1\EventLogs\". A trimmed path
        ' shorter than four characters makes Substring throw.
        sSelectedPath = selected_site_path.Trim.Substring(0, selected_site_path.Trim.Length - 4) & "\EventLogs\"

        FillPanels()

        ' Combo items begin with a zero-padded id, so "007: Lobby" gives Val("007") = 7. With no
        ' match, the index 0 chosen by FillPanels stays selected.
        For i = 0 To cboSelectedPanels.Items.Count - 1
            If Val(Mid(cboSelectedPanels.Items(i).ToString, 1, 3)) = selected_panel_no Then
                cboSelectedPanels.SelectedIndex = i
                Exit For
            End If
        Next i

        cmdAcceptUpload.Enabled = False
        cmdCancelUpload.Enabled = False
        cboAcceptUploadSaveAs.Visible = False

        ' The loop always adds "001" to "010", so the Else branch runs and index 9 selects "010".
        ' The list itself is hidden.
        cboAcceptUploadSaveAs.Items.Clear()
        For i = 1 To 10
            cboAcceptUploadSaveAs.Items.Add(VB.Format(Val(i), "000"))
        Next
        If cboAcceptUploadSaveAs.Items.Count = 0 Then
            cboAcceptUploadSaveAs.SelectedIndex = -1
        Else
            cboAcceptUploadSaveAs.SelectedIndex = 9
        End If
    End Sub
    Private Sub UploadELScreen_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing currentOpenScreen records that no screen is open.
        currentOpenScreen = ""
        Me.Dispose()

    End Sub

    Private Sub UploadELScreen_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        prevent_form_move(Me)
    End Sub
    ''' <summary>
    ''' The panel list is display-only, so focus is sent to the combo box.
    ''' </summary>
    Private Sub listviewPanels_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listViewPanels.Enter
        cboSelectedPanels.Focus()
    End Sub

    ''' <summary>
    ''' Returns True only when both ids are non-zero, the database opens and the Panel table has a
    ''' row for iUserPanelId. iUploadPanelId is only checked against zero. A failed open returns
    ''' False silently, while a zero id shows a message first.
    ''' </summary>
    Private Function CheckForPanelExistence(ByVal sSitePath As String, ByVal iUploadPanelId As Integer, ByVal iUserPanelId As Integer) As Boolean
        Dim cmdLoadPanel As OleDbCommand
        Dim dtrPanel As OleDbDataReader
        Dim sysConn As OleDbConnection

        CheckForPanelExistence = False
        sysConn = New OleDbConnection

        cmdLoadPanel = New OleDbCommand

        If iUploadPanelId <> 0 And iUserPanelId <> 0 Then
            If OpenDatabaseConn(sysConn, sSitePath) = False Then Exit Function

            cmdLoadPanel.Connection = sysConn
            cmdLoadPanel.CommandText = "Select * from Panel where Panelid = " & iUserPanelId & ""
            dtrPanel = cmdLoadPanel.ExecuteReader

            If dtrPanel.Read = True Then
                CheckForPanelExistence = True
            Else
                CheckForPanelExistence = False
            End If
            dtrPanel.Close()
            sysConn.Close()
        Else
            MsgBox("Invalid Panel Id", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
            CheckForPanelExistence = False
        End If
        Exit Function
    End Function


    ''' <summary>
    ''' Fills the list view (key "P007", text "007", name as subitem) and the combo ("007: name")
    ''' from one ordered query, so both controls list panels in the same order. The upload button is
    ''' enabled only when at least one panel exists.
    ''' </summary>
    Private Sub FillPanels()
        Dim cmdPanels As OleDbCommand 'Microsoft.Jet.OLEDB.4.0
        Dim dtrPanels As OleDbDataReader
        Dim sysConn As OleDbConnection

        sysConn = New OleDbConnection
        cmdPanels = New OleDbCommand

        On Error GoTo FillPanels_error

        If OpenDatabaseConn(sysConn, selected_site_path) = False Then Exit Sub

        cmdPanels.Connection = sysConn
        cmdPanels.CommandText = "SELECT PanelId,PanelName From Panel order by PanelId"
        dtrPanels = cmdPanels.ExecuteReader

        listViewPanels.Items.Clear()
        cboSelectedPanels.Items.Clear()

        While dtrPanels.Read
            listViewPanels.Items.Add("P" & VB.Format(Val(dtrPanels.Item("PanelId")), "000"), VB.Format(Val(dtrPanels.Item("PanelId")), "000"), "")
            listViewPanels.Items(listViewPanels.Items.Count - 1).SubItems.Add(dtrPanels.Item("PanelName").ToString)
            cboSelectedPanels.Items.Add(VB.Format(Val(dtrPanels.Item("PanelId")), "000") & ": " & dtrPanels.Item("PanelName").ToString)
        End While

        If cboSelectedPanels.Items.Count <> 0 Then
            cboSelectedPanels.SelectedIndex = 0
            cmdUploadEvents.Enabled = True
            listViewPanels.Enabled = False
        Else
            ' With no panels, cmdUploadEvents is not enabled here, so an upload cannot start.
            listViewPanels.Items.Clear()
            cboSelectedPanels.Items.Clear()
            listViewPanels.Enabled = False
        End If

        dtrPanels.Close()
        sysConn.Close()
        Exit Sub
FillPanels_error:
        ErrorProcedure(Err, "FillPanels", Erl, Me.Text)
    End Sub
    ''' <summary>
    ''' Disables itself first so a slow handler cannot re-enter, and each exit path decides whether
    ''' polling resumes. Byte 1 of a valid frame holds the status or response code.
    ''' </summary>
    Private Sub tmrLoggerFrame_Tick(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles tmrLoggerFrame.Tick
        Dim validate_packet() As Byte
        Dim commandString As String
        Dim activityText As String
        Dim pollerCode As Byte
        Dim command_out() As Byte
        tmrLoggerFrame.Enabled = False
        On Error GoTo timerLoggerFrame_error

        validate_packet = validPacket()
        ' Nothing means no complete frame yet, so polling continues with the other timers
        ' untouched.
        If IsNothing(validate_packet) Then
            tmrLoggerFrame.Enabled = True
            Exit Sub
        End If

        ' A frame arrived, so both watchdog timers pause here. Each branch below decides whether
        ' to re-arm them.
        tmrTimeOut.Enabled = False
        tmrNoActivity.Enabled = False
        pollerCode = validate_packet(1)
        Select Case pollerCode

            ' An acknowledgement: polling resumes only while blnStart is set and blnStop is clear.
            ' A status-0 frame that fails its checksum falls to the end of the Select, where only
            ' polling resumes.
            Case 0
                If isChecksumOK(validate_packet) Then
                    trycount = 0
                    'clear the serial buffer
                    resetSerialBuffer()

                    If Not blnStop Then
                        If blnStart Then tmrLoggerFrame.Enabled = True
                    Else
                        tmrLoggerFrame.Enabled = False
                    End If
                    Exit Sub
                End If

            ' Non-fatal codes restart all three timers. The request is resent while trycount is 0,
            ' 1 or 2, so at most three resends happen before the logger's status stops triggering
            ' more.
            Case 1 To 10
                commandString = ""
                Select Case validate_packet(1)
                    Case 1 ' Checksum error
                        commandString = "Checksum error retrying " & (trycount + 1).ToString
                    Case 2 ' Controller busy(as in the case of cycling)
                        commandString = "System busy retrying " & (trycount + 1).ToString
                    Case 3 ' Invalid data (eg. out of bounds, name too long etc).
                        commandString = "Invalid data (Example – Data out of bounds) retrying " & (trycount + 1).ToString
                    Case 4 ' Write enable switch off
                        commandString = "Write Enable Switch in Off Position. Retrying " & (trycount + 1).ToString
                    Case Else 'Unknown Error
                        commandString = "Unknown Non-Fatal Error retrying " & (trycount + 1).ToString

                End Select

                'clear the serial buffer
                resetSerialBuffer()
                If trycount < 3 Then
                    'resend the para frame
                    command_out = get_logger_request_frame(commRequestCode, 1)
                    If Not IsNothing(command_out) Then
                        MainScreen.SerialPort1.Write(command_out, 0, command_out.Length)
                    End If
                    trycount = trycount + 1
                End If
                tmrTimeOut.Enabled = True
                tmrLoggerFrame.Enabled = True
                tmrNoActivity.Enabled = True
                Exit Sub

            ' Fatal codes halt the session. Polling stops, the watchdog timers stay off from
            ' above, and setting trycount to 3 blocks any later resend.
            Case 11 To 20
                If validate_packet(1) = 11 Then
                    activityText = "General Fatal failure"
                ElseIf validate_packet(1) = 12 Then
                    activityText = "Memory corrupt"
                Else
                    activityText = "Unknown Fatal Error"
                End If

                trycount = 3 'do not send the rsp frame
                'clear the serial buffer
                resetSerialBuffer()
                tmrLoggerFrame.Enabled = False
                Exit Sub

                'Communication protocol states that: During response events messages the master shall respond
                'to each event record by sending a response-only message within (timeout) msec.
            Case responseEventLog
                tmrTimeOut.Enabled = False
                commRequestMode = False
                'code to format and save the current EL received.
                parseELData(validate_packet, ELno)
                ELno = ELno + 1
                lblProgress.Text = ELno.ToString & " Events Received out of " & expectedEvents
                lblProgress.Refresh()
                pbEvents.Maximum = expectedEvents
                ' Keeps the bar one short of full: with Maximum 5, a value of 3 becomes 4 and then
                ' stays at 4. endofELs fills the bar.
                If pbEvents.Value + 1 < pbEvents.Maximum Then
                    pbEvents.Value += 1
                End If
                pbEvents.Visible = True
                resetSerialBuffer()
                ' Acknowledges the record and sets iTrycount to 1 for the timeout count.
                ' tmrTimeOut stays off here, so tmrNoActivity and polling are the only timers
                ' re-armed.
                send_response_frame(0)
                iTrycount = 1
                tmrNoActivity.Enabled = True

            ' The end-of-log frame is acknowledged and commResponseCode is set to 0, so any later
            ' resend also sends 0. Exit Sub keeps polling off while endofELs saves.
            Case responseEndofEventLog
                tmrTimeOut.Enabled = False
                commRequestMode = False
                resetSerialBuffer()
                send_response_frame(0) 'send response and raise next event firing flag on the logger
                commResponseCode = 0
                lblProgress.Text = "Total Events Received= " & expectedEvents
                lblProgress.Refresh()
                endofELs()
                Exit Sub

        End Select

        tmrLoggerFrame.Enabled = True

        Exit Sub
timerLoggerFrame_error:
        tmrLoggerFrame.Enabled = False
        ErrorProcedure(Err, "timerLoggerFrame", Erl, Me.Text)

    End Sub

    ''' <summary>
    ''' A one-shot timer that runs StopUpload one tick after a cancel, then disables itself.
    ''' </summary>
    Private Sub timerCancelUpload_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerCancelUpload.Tick
        StopUpload()
        pbEvents.Value = 0
        lblProgress.Text = "Operation cancelled"
        cmdUploadEvents.Enabled = True
        timerCancelUpload.Enabled = False

    End Sub
    ''' <summary>
    ''' Finishes a completed upload: saves the events, optionally opens the report, then closes the
    ''' port and the form. The calling tick already stopped all three timers, so none fire while the
    ''' message box or report dialog is open.
    ''' </summary>
    Private Sub endofELs()
        Dim ans As MsgBoxResult
        On Error GoTo endofELs_error

        ' Prepends to the existing progress text rather than replacing it.
        lblProgress.Text = "Finished Reading Events." & lblProgress.Text

        pbEvents.Value = pbEvents.Maximum
        blnStart = False
        MainScreen.uploading = False
        MainScreen.Toolbar1_btnClose.Enabled = True
        cmdCancelUpload.Enabled = False

        If saveEventLogs() Then
            ans = MsgBox("Events saved successfully to " & vbCrLf & _
                CurrentEventFileName & vbCrLf & vbCrLf & "Do you want to open this file?", _
                 MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Pritalio SRP OSP")
            If ans = MsgBoxResult.Yes Then
                ' Resets the main screen's selected option and passes the saved file through
                ' selectedEventLogFile before opening the report modally.
                MainScreen.selectedOptionIndex = -1
                MainScreen.showHideSelectedOption()
                selectedEventLogFile = CurrentEventFileName
                EventLogReport.ShowDialog()
            End If
        Else
            MsgBox("Problem saving events", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
        End If

        'turn off the no activity timer
        tmrNoActivity.Enabled = False
        tmrTimeOut.Enabled = False
        tmrLoggerFrame.Enabled = False
        PortStatus("Close", selected_COMM_port, cst_baud_rate)
        cmdClose_Click()

        Exit Sub
endofELs_error:
        ErrorProcedure(Err, "end of Event Logs", Erl, Me.Text)

    End Sub

    ''' <summary>
    ''' Resends the last response only when commRequestMode is False and iTrycount is below 3. After
    ''' an event record the count goes 1, 2 with resends, then 3 and 4 without, and the next tick
    ''' fails.
    ''' </summary>
    Private Sub tmrTimeOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrTimeOut.Tick
        On Error GoTo tmrTimeOut_error
        tmrTimeOut.Enabled = False
        If iTrycount >= 4 Then
            ' On failure, shows the message, stops polling, closes the port and re-enables the
            ' start button. The progress display is left as it was.
            sTextFileData = "Communication Failed"
            validateErrorMsg("Communication Failed!", "")
            tmrTimeOut.Enabled = False
            cmdUploadEvents.Enabled = True
            cmdUploadEvents.Enabled = True
            tmrLoggerFrame.Enabled = False
            iTrycount = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
            blnStart = False
            blnStop = True
            PortStatus("Close", selected_COMM_port, cst_baud_rate)
            tmrTimeOut.Enabled = False
            MainScreen.uploading = False
            'reset the command buttons
            cmdUploadEvents.Enabled = True
        Else
            If iTrycount <= 3 Then
                If commRequestMode = False Then
                    If iTrycount < 3 Then
                        send_response_frame(commResponseCode)
                    End If
                End If
            End If
            iTrycount = iTrycount + 1
            tmrTimeOut.Enabled = True
        End If
        Exit Sub
tmrTimeOut_error:
        tmrTimeOut.Enabled = False
        ErrorProcedure(Err, "Time Out Timer", Erl, Me.Text)

    End Sub
    ''' <summary>
    ''' Returns the form to idle after a cancel. The bar's Maximum is restored here because
    ''' StartUpload does not reset it and event records set it from expectedEvents.
    ''' </summary>
    Private Sub StopUpload()
        lblProgress.Text = ""
        cmdCancelUpload.Text = "Cancel"
        MainScreen.uploading = False
        cmdCancelUpload.Enabled = False
        cmdUploadEvents.Enabled = True
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = True
        cboAcceptUploadSaveAs.Visible = False
        pbEvents.Maximum = 2926
        pbEvents.Value = 0
        tmrLoggerFrame.Enabled = False
        tmrTimeOut.Enabled = False
        tmrNoActivity.Enabled = False
        timerCancelUpload.Enabled = False
        ' The result of closing the port is not acted on.
        If PortStatus("Close", selected_COMM_port, cst_baud_rate) = False Then

        End If

    End Sub
    ''' <summary>
    ''' ReDim gives a fresh array of MaxEvents entries and ELno restarts at 0, so records from an
    ''' earlier upload are not counted again.
    ''' </summary>
    Private Sub StartUpload()

        Array.Clear(EL_Data_All, 0, EL_Data_All.Length - 1)
        ReDim EL_Data_All(MaxEvents - 1)
        ELno = 0
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.COMPortDriverToolStripMenuItem.Enabled = False
        cmdCancelUpload.Enabled = True
        cmdUploadEvents.Enabled = False
        lblProgress.Visible = True
        lblProgress.Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        lblUploadProcess.Text = ""
        pbEvents.Value = 0

    End Sub
    ''' <summary>
    ''' Re-armed by the start button, by non-fatal retries and by each event record, so it fires
    ''' only when a whole interval passes without one of these. It then ends the session like the
    ''' timeout failure path, but without resetting the cursor.
    ''' </summary>
    Private Sub tmrNoActivity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrNoActivity.Tick
        On Error GoTo tmrNoActivity_error
        MainScreen.uploading = False
        tmrNoActivity.Enabled = False
        sTextFileData = "Communication stopped as there is no activity"
        validateErrorMsg("Communication stopped as there is no activity", "")
        tmrTimeOut.Enabled = False
        cmdUploadEvents.Enabled = True
        tmrLoggerFrame.Enabled = False
        iTrycount = 0
        blnStart = False
        blnStop = True
        PortStatus("Close", selected_COMM_port, cst_baud_rate)
        tmrTimeOut.Enabled = False
        cmdUploadEvents.Enabled = True
        Exit Sub
tmrNoActivity_error:
        tmrNoActivity.Enabled = False
        ErrorProcedure(Err, "No Activity", Erl, Me.Text)

    End Sub
End Class
