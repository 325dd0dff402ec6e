Imports System.IO
Imports EllaRix

''' <summary>
''' Jobs 8-10 and 12: the panel link. Each test has a folder of its own as working directory, where
''' socat links COM5 (the program's end) to PANEL5, on which the panel stand-in may be started.
''' </summary>
Public Class PanelLinkTests
    Implements IDisposable
    Private ReadOnly home As String = Directory.GetCurrentDirectory()
    Private ReadOnly children As New List(Of Process)

    Public Sub New()
        Directory.SetCurrentDirectory(Ui.NewFolder())
        Start("socat", "pty,link=COM5,raw,echo=0 pty,link=PANEL5,raw,echo=0")
        Do Until File.Exists("COM5") And File.Exists("PANEL5")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The open screen closed by toolbar Close (not saved), the port closed, the panel and socat stopped.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Ui.Run(Sub()
                       Ui.Answers.Enqueue("No")
                       Press("cmdClose_Click")
                       Ui.Answers.Clear()
                       Main.SerialPort1.Close()
                   End Sub)
        Finally
            For Each child As Process In Enumerable.Reverse(children)
                child.Kill()
                child.WaitForExit()
            Next
            Directory.SetCurrentDirectory(home)
        End Try
    End Sub

    Private Function Start(ByVal file As String, ByVal arguments As String) As Process
        Start = Process.Start(New ProcessStartInfo(file, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        children.Add(Start)
    End Function

    ''' <summary>The panel stand-in on PANEL5, once it listens.</summary>
    Private Sub StartPanel()
        Start("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PanelDevice.exe") & " PANEL5 panel-state.txt panel-events.txt").StandardOutput.ReadLine()
    End Sub

    Private Shared ReadOnly Property Main As MainScreen
        Get
            Return EllaRix.My.Forms.MainScreen
        End Get
    End Property

    Private Shared Sub Press(ByVal handler As String, Optional ByVal button As Object = Nothing, Optional ByVal screen As Form = Nothing)
        Ui.Invoke(If(screen, Main), handler, button, EventArgs.Empty)
    End Sub

    ''' <summary>A new site Alpha, and COM5 picked in the port box as a user opens the box and picks it.</summary>
    Private Shared Function AlphaOnCom5() As String
        Ui.Messages.Clear()
        Ui.Answers.Clear()
        AlphaOnCom5 = Ui.CreateSite("Alpha")
        Press("Toolbar_cmbPorts_DropDown", Main.Toolbar_cmbPorts)
        Main.Toolbar_cmbPorts.SelectedItem = "COM5"
    End Function

    ''' <summary>Option button 0 and the Read Config screen's start, its overwrite question answered Yes.</summary>
    Private Shared Function ReadConfig() As UploadScreen
        Press("cmdOptions_Click", Main.cmdOptions_0)
        Ui.Answers.Enqueue("Yes")
        Press("cmdUploadData_Click", screen:=EllaRix.My.Forms.UploadScreen)
        Return EllaRix.My.Forms.UploadScreen
    End Function

    ''' <summary>A reply frame as the panel sends it (code, packet 1 of 1, no payload), put where the program reads it.</summary>
    Private Shared Sub Reply(ByVal code As Integer, Optional ByVal checksumOK As Boolean = True)
        serial_buffer = "U" & ChrW(code) & ChrW(1) & ChrW(10) & ChrW(1) & ChrW(1) & New String(ChrW(0), 259) & ChrW(If(checksumOK, 98 + code, 0))
    End Sub

    ''' <summary>The payload kept in the panel's state file under key ("class packet").</summary>
    Private Shared Function PanelState(ByVal key As String, ByVal offset As Integer, ByVal count As Integer) As String
        Dim line As String = File.ReadAllLines("panel-state.txt").First(Function(l) l.StartsWith(key & " "))
        Return line.Substring(line.Length - 512 + 2 * offset, 2 * count)
    End Function

    <Fact>
    Public Sub ChosenPortIsKeptInTheSettingsAndComesBackAtRestart()
        Ui.Run(Sub()
                   Dim settings As String = ApplicationDataPath & "Files\OSPConfig.srp"
                   get_Config_Values(settings, "COMPort", "COM1")
                   selected_COMM_port = 1
                   AlphaOnCom5()
                   Assert.Equal(5, selected_COMM_port)
                   Assert.Contains("<COMPort>COM5</COMPort>", File.ReadAllText(settings))
                   selected_COMM_port = 0
                   Main.Toolbar_cmbPorts.Items.Clear()
                   Ui.Invoke(Main, "getCOMPort")
                   Assert.Equal(5, selected_COMM_port)
                   Assert.Equal("COM5", Main.Toolbar_cmbPorts.Text)
                   ' A port's own entry naming its file: the port settings box shows that port.
                   get_Config_Values(settings, "COM5", Path.GetFullPath("COM5"))
                   Dim shown As String = Nothing
                   Ui.Answers.Enqueue(New Action(Of Form)(Sub(box)
                                                              shown = CType(box, CommSetting).cboPort.Text
                                                              box.Close()
                                                          End Sub))
                   Ui.Invoke(Main, "mnuToolsCOMMPort_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("COM5", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub SendConfigLeavesPanel010ValuesInThePanelsState()
        StartPanel()
        Ui.Run(Sub()
                   Dim site As String = AlphaOnCom5()
                   Ui.Query(site, "UPDATE Panel SET Output_1_Nickname = 'SENT OUT', Main_Display_Line2 = 'FROM ALPHA', User_Access_Code = '4321', Release_Delay_Time = '45'")
                   Ui.Query(site, "UPDATE Pattern SET Pulse1_On_Time = '500' WHERE UserId = 2")
                   Press("cmdOptions_Click", Main.cmdOptions_3)
                   Press("cmdDownload_Click", screen:=EllaRix.My.Forms.DownloadScreen)
                   Ui.Wait(20000, Function() Ui.Messages.Count > 0)
                   Assert.Equal({"Configuration data successfully sent"}, Ui.Messages)
               End Sub)
        Assert.Equal(Ascii("SENT OUT      "), PanelState("81 1", 4, 14))
        Assert.Equal("000001F4", PanelState("81 3", 0, 4))
        Assert.Equal("0000002D", PanelState("85 1", 3, 4))
        Assert.Equal("10E1", PanelState("89 1", 15, 2))
        Assert.Equal(Ascii("FROM ALPHA          "), PanelState("89 1", 21, 20))
    End Sub

    Private Shared Function Ascii(ByVal value As String) As String
        Return BitConverter.ToString(Text.Encoding.ASCII.GetBytes(value)).Replace("-", "")
    End Function

    <Fact>
    Public Sub ReadConfigStoresThePanelsValuesInPanel010AndDisplayConfigShowsThem()
        StartPanel()
        Ui.Run(Sub()
                   Dim site As String = AlphaOnCom5()
                   ReadConfig()
                   Ui.Answers.Enqueue("Yes")
                   Ui.Wait(30000, Function() currentOpenScreen = "Panel Details")
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal("PANEL OUT 3|PANEL IN 5|30|PANEL RELAY 4|3333|10100|PANEL ZONE 4", Ui.Query(site,
                       "SELECT Output_3_Nickname || '|' || Input_5_Nickname || '|' || Release_Delay_Time || '|' || Relay_4_Nickname || '|' || Engr_Access_Code || '|' || Firmware_Version || '|' || Zone_4_Nickname FROM Panel WHERE PanelId = 10"))
                   Assert.Equal("FFFFFFFF", Ui.Query(site, "SELECT Pulse8_Off_Time FROM Pattern WHERE PanelId = 10 AND UserId = 4"))
                   Assert.Equal("PANEL STAND-IN", EllaRix.My.Forms.PanelDetails.txtDisplayLine2.Text.Trim)
                   Assert.Equal("PANEL OUT 1", EllaRix.My.Forms.PanelDetails.txtOutputName1.Text.Trim)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadEventsWritesTheCsvAndTheReportListsTheFiveEvents()
        File.WriteAllLines("panel-events.txt", {"&H55,0,0,1,1,14,30,5,2,6,15,25,Input 1 fire", "&HAA,2,&H11,2,1,14,31,0,2,6,15,25,Output 2 fault",
                           "&H55,3,&H22,3,1,9,5,59,3,12,1,24,Zone 3 warning", "&H55,1,&H34,4,1,23,59,59,4,1,31,26,Relay 4 off", "&H55,4,&HFF,0,1,0,0,0,5,2,28,25,Power on"})
        StartPanel()
        Ui.Run(Sub()
                   Dim site As String = AlphaOnCom5()
                   Dim report As String = ""
                   Press("cmdOptions_Click", Main.cmdOptions_2)
                   Ui.Answers.Enqueue("Yes")
                   Ui.Answers.Enqueue(New Action(Of Form)(Sub(box)
                                                              report = CType(box, EventLogReport).RTB1.Text
                                                              box.Close()
                                                          End Sub))
                   Press("cmdUploadEvents_Click", screen:=EllaRix.My.Forms.UploadELScreen)
                   Ui.Wait(20000, Function() currentOpenScreen = "")
                   Assert.Single(Ui.Messages)
                   Assert.False(Main.uploading)
                   Dim csv As String = Directory.GetFiles(Path.Combine(Path.GetDirectoryName(site), "Alpha", "EventLogs")).Single()
                   Assert.Equal({"1,15-Jun-2025,14:30:05,Set,Fire event,Monitored Input 1,1,Input 1 fire        ,",
                                 "2,15-Jun-2025,14:31:00,Clear,Fault event,Monitored Output 2,2,Output 2 fault      ,",
                                 "3,01-Dec-2024,09:05:59,Set,Warning event,Zone 3,3,Zone 3 warning      ,",
                                 "4,31-Jan-2026,23:59:59,Set,Disable event,Programmable Relay 4,4,Relay 4 off         ,",
                                 "5,28-Feb-2025,00:00:00,Set,Panel event,Panel,0,Power on            ,"},
                                 File.ReadAllLines(csv).Skip(1).Select(Function(l) l.TrimEnd(ChrW(0))))
                   For Each description As String In {"Input 1 fire", "Output 2 fault", "Zone 3 warning", "Relay 4 off", "Power on"}
                       Assert.Contains(description, report)
                   Next
               End Sub)
    End Sub

    ''' <summary>Panel data out of range (general data all zero: DST month 0) is refused with NACK 3 and nothing stored.</summary>
    <Fact>
    Public Sub ReadConfigRefusesOutOfRangePanelDataAndStoresNothing()
        File.WriteAllText("panel-state.txt", "89 1 " & New String("0"c, 512))
        StartPanel()
        Ui.Run(Sub()
                   Dim site As String = AlphaOnCom5()
                   Dim screen As UploadScreen = ReadConfig()
                   Ui.Wait(15000, Function() screen.lblNackMessage.Text.StartsWith("Invalid"))
                   Assert.Equal("Invalid Data Error for Panel General Data config packet 1", screen.lblNackMessage.Text)
                   Press("cmdCancelUpload_Click", screen.cmdCancelUpload, screen)
                   Assert.NotEqual("PANEL OUT 1", Ui.Query(site, "SELECT Output_1_Nickname FROM Panel WHERE PanelId = 10"))
               End Sub)
    End Sub

    ''' <summary>A frame whose bytes sum to 65536 (257 times 0xFF and a 1) gets all three checksum digits.</summary>
    <Fact>
    Public Sub ChecksumOfASumPastTwoDigitsHasItsThirdDigit()
        Dim frame(265) As Byte
        For i As Integer = 0 To 256
            frame(i) = &HFF
        Next
        frame(257) = 1
        Assert.Equal({0, 1, 0, 0}, getCheckSum(frame).Skip(262).Select(Function(b) CInt(b)))
    End Sub

    ''' <summary>
    ''' With no panel at the far end, each of the three ends in the code's communication failure
    ''' message; a second read again after three timeouts (2100 ms each), a send also after an ACK
    ''' whose checksum fails. The send and read-events screens' reply timeouts are shortened (5100
    ''' and 8000 ms to 500), their counts kept.
    ''' </summary>
    <Fact>
    Public Sub WithNoPanelEachEndsInItsCommunicationFailureMessage()
        Ui.Run(Sub()
                   AlphaOnCom5()
                   Dim screen As UploadScreen = ReadConfig()
                   Ui.Wait(10000, Function() Ui.Messages.Count = 2)
                   Ui.Wait(5000, Function() screen.cmdUploadData.Enabled)
                   Ui.Answers.Enqueue("Yes")
                   Press("cmdUploadData_Click", screen:=screen)
                   Ui.Wait(4500)
                   Assert.Equal(3, Ui.Messages.Count)
                   Ui.Wait(5000, Function() Ui.Messages.Count = 4)
                   Press("cmdClose_Click")
                   Press("cmdOptions_Click", Main.cmdOptions_3)
                   Press("cmdDownload_Click", screen:=EllaRix.My.Forms.DownloadScreen)
                   Reply(0, checksumOK:=False)
                   Ui.Wait(1000, Function() serial_buffer.ToString = "")
                   EllaRix.My.Forms.DownloadScreen.timerTimeOut.Interval = 500
                   Ui.Wait(10000, Function() Ui.Messages.Count = 5)
                   Press("cmdClose_Click")
                   Press("cmdOptions_Click", Main.cmdOptions_2)
                   EllaRix.My.Forms.UploadELScreen.tmrTimeOut.Interval = 500
                   Press("cmdUploadEvents_Click", screen:=EllaRix.My.Forms.UploadELScreen)
                   Ui.Wait(10000, Function() Ui.Messages.Count = 6)
                   Dim question As String = Ui.Messages(0)
                   Assert.Equal({question, "Read Data Communication Failed.", question, "Read Data Communication Failed.", "Send Data Communication Failed", "Communication Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' Replies put where the program reads them: a send whose first packet the panel refuses
    ''' (NACK 3) twice ends naming it, with toolbar Close and the port driver item enabled again; a
    ''' read of events answered with NACK 1 (checksum error) sends its request again, to the panel
    ''' started after the first.
    ''' </summary>
    <Fact>
    Public Sub RefusedFramesAreReportedAndANackedEventRequestIsSentAgain()
        Ui.Run(Sub()
                   AlphaOnCom5()
                   Press("cmdOptions_Click", Main.cmdOptions_3)
                   Press("cmdDownload_Click", screen:=EllaRix.My.Forms.DownloadScreen)
                   For Each code As Integer In {3, 3, 0, 0, 0, 0, 0, 0}
                       Ui.Wait(3000, Function() serial_buffer.ToString = "")
                       Reply(code)
                   Next
                   Ui.Wait(3000, Function() Ui.Messages.Count = 1)
                   Assert.Equal("Panel has sent NACK for below Config Class(es)" & vbCrLf & "Monitored Output config data", Ui.Messages.Single())
                   Assert.True(Main.Toolbar1_btnClose.Enabled And Main.COMPortDriverToolStripMenuItem.Enabled)
                   Press("cmdClose_Click")
                   Press("cmdOptions_Click", Main.cmdOptions_2)
                   Press("cmdUploadEvents_Click", screen:=EllaRix.My.Forms.UploadELScreen)
                   StartPanel()
                   Reply(1)
                   Ui.Answers.Enqueue("No")
                   Ui.Wait(10000, Function() Ui.Messages.Count = 2)
                   Assert.StartsWith("Events saved successfully", Ui.Messages.Last())
               End Sub)
    End Sub
End Class
