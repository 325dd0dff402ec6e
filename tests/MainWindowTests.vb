''' <summary>Jobs 11 and 13-18: event log report, data logger, port driver, help, about, closing screens, exit.</summary>
Public Class MainWindowTests
    Private Shared ReadOnly Property Main As EllaRix.MainScreen
        Get
            Return EllaRix.My.Forms.MainScreen
        End Get
    End Property

    ''' <summary>Clicks a menu or toolbar item as a user can: only when it is enabled.</summary>
    Private Shared Sub Click(ByVal item As ToolStripItem)
        Assert.True(item.Enabled, item.Name)
        item.PerformClick()
    End Sub

    ''' <summary>What the user does in the program's next dialog.</summary>
    Private Shared Sub Dialog(Of T As Form)(ByVal act As Action(Of T))
        Ui.Answers.Enqueue(New Action(Of Form)(Sub(f) act(f)))
    End Sub

    ''' <summary>
    ''' Empties both queues so messages and unused answers left by an earlier test cannot reach this
    ''' test's assertions, then returns a new folder from Ui.NewFolder for the test's files.
    ''' </summary>
    Private Shared Function Fresh() As String
        Ui.Messages.Clear()
        Ui.Answers.Clear()
        Return Ui.NewFolder()
    End Function

    ''' <summary>A new site with the named files in its EventLogs folder, each a header and one event, as Read Events writes them.</summary>
    Private Shared Sub SiteWithLogs(ByVal site As String, ParamArray logs() As String)
        ' The folder is a subfolder named after the site, placed in the directory that holds the
        ' file Ui.CreateSite returns, with EventLogs inside it.
        Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(Ui.CreateSite(site)), site, "EventLogs")
        IO.Directory.CreateDirectory(folder)
        For Each log As String In logs
            ' Every line ends with a NUL field before CRLF. The event description is characters 23
            ' to 33 of the file name: a name ending "Event Log 2024-Jan-05 10.11.12.csv" gives
            ' "2024-Jan-05 EVENT". Each log's single event therefore names its own file's date.
            IO.File.WriteAllText(IO.Path.Combine(folder, log), "Serial No.,Event Date,Event Time,Event Set/Clear,Event Type,Event Source,Event Index,Event Description," & vbNullChar & vbCrLf &
                                 "1,05-Jan-2024,10:11:12,Set,Fire,Port 1,3," & log.Substring(23, 11) & " EVENT," & vbNullChar & vbCrLf)
        Next
    End Sub

    <Fact>
    Public Sub EventLogReportShowsTheChosenLogSavesItAndOpensATextFile()
        Ui.Run(Sub()
                   Dim folder As String = Fresh(), saved As String = IO.Path.Combine(folder, "saved.txt"), other As String = IO.Path.Combine(folder, "other.txt")
                   ' The names are stored in ascending order, and the list is sorted before it is
                   ' compared with them, so the dialog's own ordering is not assumed.
                   Dim stored As String() = {"Pritalio SRP Event Log 2024-Feb-06 13.14.15.csv", "Pritalio SRP Event Log 2024-Jan-05 10.11.12.csv"}
                   SiteWithLogs("Logs", stored)
                   IO.File.WriteAllText(other, "Some other report")
                   ' The queued dialog actions fill these variables while the menu click runs.
                   ' They are read only after Click returns.
                   Dim listed As String() = Nothing, shown As String = Nothing, opened As String = Nothing
                   Dialog(Sub(logs As EllaRix.ShowEventLog)
                              listed = logs.lstLogs.Items.Cast(Of String).ToArray()
                              ' The second entry as the dialog lists it is picked. Which date that
                              ' is, is taken later from listed(1), not from the stored array.
                              logs.lstLogs.SelectedIndex = 1
                              logs.cmdOpen.PerformClick()
                              logs.Close()
                          End Sub)
                   Dialog(Sub(report As EllaRix.EventLogReport)
                              shown = report.RTB1.Text
                              ' Answers queued inside this action are used by the file dialogs the
                              ' next clicks raise, in order: saved for Save As, then other for
                              ' Open.
                              Ui.Answers.Enqueue(saved)
                              report.mnuSaveAs.PerformClick()
                              Ui.Answers.Enqueue(other)
                              report.mnuOpen.PerformClick()
                              opened = report.RTB1.Text
                              report.Close()
                          End Sub)
                   ' This one click runs both queued actions. The log list comes first, then the
                   ' report that its Open button brings up.
                   Click(Main.mnuViewEventLog)
                   Assert.Equal(stored, listed.OrderBy(Function(name) name))
                   ' The date parts of the two names are the descriptions SiteWithLogs wrote. The
                   ' report must hold the chosen log's event and no trace of the other.
                   Dim chosen As String = listed(1).Substring(23, 11), unchosen As String = listed(0).Substring(23, 11)
                   Assert.Contains("Log Date: " & chosen, shown)
                   ' The expected line pins the column padding of every field of the report's
                   ' event row.
                   Assert.Contains("1           05-Jan-2024    10:11:12       Set               Fire              Port 1              3              " & chosen & " EVENT", shown)
                   Assert.DoesNotContain(unchosen, shown)
                   Assert.Equal(shown, IO.File.ReadAllText(saved), ignoreLineEndingDifferences:=True)
                   ' Opening the log with FileShare.None throws while any handle to it is still
                   ' open. The name is appended directly to sSelectedPath, so that path is
                   ' expected to end with a separator.
                   IO.File.Open(EllaRix.sSelectedPath & listed(1), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose() ' the shown log was closed
                   Assert.Equal("Some other report", opened)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub EventLogListHoldsOnlyTheOpenSitesEventLogs()
        Ui.Run(Sub()
                   Fresh()
                   ' The other site's log and the Bare site's diagnostic log and .txt event log
                   ' are all created. The expected empty list shows that none of them counts for
                   ' the site opened last.
                   SiteWithLogs("Other", "Pritalio SRP Event Log 2024-Jan-05 10.11.12.csv")
                   SiteWithLogs("Bare", "Pritalio SRP Diagnostic Log 2024-Jan-05 10.11.12.csv", "Pritalio SRP Event Log 2024-Jan-05 10.11.12.txt")
                   Dim shown As Object() = Nothing
                   Dialog(Sub(logs As EllaRix.ShowEventLog)
                              shown = {logs.lblLogs.Text, logs.lstLogs.Items.Count, logs.cmdOpen.Enabled}
                              logs.Close()
                          End Sub)
                   Click(Main.mnuViewEventLog)
                   ' The label text, the item count and the Open button's Enabled state are
                   ' compared together as one array.
                   Assert.Equal({"No event log is stored for this site.", 0, False}, shown)
               End Sub)
    End Sub

    ''' <summary>The running data loggers; mono runs them, so they are found by their command line.</summary>
    Private Shared Function Loggers() As Integer()
        Dim found As New List(Of Integer)
        For Each running As Process In Process.GetProcesses()
            Try
                ' /proc/<id>/cmdline holds the arguments separated by NUL bytes, so Contains still
                ' finds the executable name. A process that exits or cannot be read throws and is
                ' skipped by the empty Catch.
                If IO.File.ReadAllText("/proc/" & running.Id & "/cmdline").Contains("DataLogger.exe") Then found.Add(running.Id)
            Catch ex As Exception
            End Try
        Next
        Return found.ToArray()
    End Function

    ''' <summary>Clicks the Datalogger option; returns the loggers it started, which are ended.</summary>
    Private Shared Function StartLogger() As Integer()
        ' Loggers running before the click are noted first. They are neither returned nor killed,
        ' so only processes new since then count as started.
        Dim before As Integer() = Loggers(), started As Integer() = {}
        Try
            Main.cmdOptions_4.PerformClick()
            ' Ui.Wait gets 500 and a condition that holds once any new logger appears. When
            ' nothing starts, the Finally block still runs and yields an empty array.
            Ui.Wait(500, Function() Loggers().Except(before).Any())
        Finally
            ' Because this is in Finally, every logger the click started is killed even if the
            ' click or the wait throws. No stray process then skews a later count.
            started = Loggers().Except(before).ToArray()
            Array.ForEach(started, Sub(id) Process.GetProcessById(id).Kill())
        End Try
        Return started
    End Function

    Private Shared Function LoggerPath(Optional ByVal value As String = "") As String
        ' The value is passed through to get_Config_Values for the LoggerPath key of OSPConfig.srp
        ' under ApplicationDataPath. The tests call it with a path to set the kept path and
        ' without one to read it back.
        Return EllaRix.get_Config_Values(EllaRix.ApplicationDataPath & "Files\OSPConfig.srp", "LoggerPath", value)
    End Function

    <Fact>
    Public Sub DataloggerAsksForTheLoggerKeepsItsPathAndNextTimeStartsItWithoutAsking()
        Ui.Run(Sub()
                   Fresh()
                   Dim logger As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataLogger.exe")
                   ' With NA as the kept path, the first click shows the search question instead
                   ' of starting anything.
                   LoggerPath("NA")
                   ' Yes answers the question, and the logger path that follows answers the file
                   ' dialog opened next.
                   Ui.Answers.Enqueue("Yes")
                   Ui.Answers.Enqueue(logger)
                   Assert.Single(StartLogger())
                   Assert.Equal({"Data Logger Executable file path not specified or missing." & vbCrLf & "Do you want to search for the file?"}, Ui.Messages)
                   Assert.Equal(logger, LoggerPath())
                   ' The second click finds the kept path and starts the logger without asking, so
                   ' Messages still holds only the first question.
                   Assert.Single(StartLogger())
                   Assert.Single(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub DataloggerWhoseKeptPathIsGoneAsksAgainAndNoStartsNothing()
        Ui.Run(Sub()
                   ' The path lies inside a new, empty folder, so the kept path names a file that
                   ' is not there.
                   Dim gone As String = IO.Path.Combine(Fresh(), "DataLogger.exe")
                   LoggerPath(gone)
                   Ui.Answers.Enqueue("No")
                   ' The No answer stops the logger from starting. The assertions below show that
                   ' the kept path is left as it was.
                   Assert.Empty(StartLogger())
                   Assert.Single(Ui.Messages)
                   Assert.Equal(gone, LoggerPath())
               End Sub)
    End Sub

    <Fact>
    Public Sub PortDriverPromptsOnlyWhenTheDriverFolderHoldsItsFiles()
        ' The Driver folder is looked for beside the program's assembly. Finally removes it so
        ' that later runs begin without it.
        Dim driver As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(EllaRix.MainScreen).Assembly.Location), "Driver")
        Try
            Ui.Run(Sub()
                       Fresh()
                       ' There are four clicks: no folder, a folder with only readme.txt, one with
                       ' only the setup file, then one with both. A Cancel answer is queued only
                       ' before the last click.
                       Click(Main.COMPortDriverToolStripMenuItem)
                       IO.Directory.CreateDirectory(driver)
                       Dim readme As String = IO.Path.Combine(driver, "readme.txt"), setup As String = IO.Path.Combine(driver, "VCP_V1.4.0_Setup.exe")
                       IO.File.WriteAllText(readme, "")
                       Click(Main.COMPortDriverToolStripMenuItem)
                       IO.File.Move(readme, setup)
                       Click(Main.COMPortDriverToolStripMenuItem)
                       IO.File.WriteAllText(readme, "")
                       Ui.Answers.Enqueue("Cancel")
                       Click(Main.COMPortDriverToolStripMenuItem)
                       Assert.Equal({"Unable to locate driver folder", "Unable to locate driver folder"}, Ui.Messages.Take(2))
                       Assert.StartsWith("To install the COM Port driver please read the file 'readme.txt'", Ui.Messages(2))
                       ' The expected path joins DirectoryPath and Driver with a backslash,
                       ' although the folder above was built with Path.Combine.
                       Assert.EndsWith("Driver Path=" & EllaRix.My.Application.Info.DirectoryPath & "\Driver", Ui.Messages(2))
                   End Sub)
        Finally
            If IO.Directory.Exists(driver) Then IO.Directory.Delete(driver, True)
        End Try
    End Sub

    <Fact>
    Public Sub HelpWithoutItsFileShowsTheCodesMessage()
        Ui.Run(Sub()
                   Fresh()
                   Click(Main.OSPHelpToolStripMenuItem)
                   Assert.Equal({"Help file does not exists in application folder." & vbCrLf & "Please contact product vendor."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramNameAndVersion()
        Ui.Run(Sub()
                   Fresh()
                   Dim shown As String() = Nothing
                   Dialog(Sub(about As EllaRix.About)
                              shown = {about.lblTitle.Text, about.lblVersion.Text}
                              about.Close()
                          End Sub)
                   Click(Main.mnuAbout)
                   ' The expected version is read from the assembly that defines About, so it
                   ' follows whatever version the build carries.
                   Assert.Equal({"EllaRix", "Version " & GetType(EllaRix.About).Assembly.GetName().Version.ToString()}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarCloseReturnsFromTheReadSendAndReadEventsScreens()
        Ui.Run(Sub()
                   Fresh()
                   Ui.CreateSite("Closing")
                   ' Each option must open a screen, which makes currentOpenScreen non-empty. The
                   ' toolbar Close must then return to DefaultScreen with Close disabled and both
                   ' the option and New enabled again.
                   For Each opt As Button In {Main.cmdOptions_0, Main.cmdOptions_3, Main.cmdOptions_2}
                       opt.PerformClick()
                       Assert.NotEqual("", EllaRix.currentOpenScreen)
                       Click(Main.Toolbar1_btnClose)
                       Assert.Equal("", EllaRix.currentOpenScreen)
                       Assert.Same(EllaRix.My.Forms.DefaultScreen, Main.ActiveMdiChild)
                       Assert.False(Main.Toolbar1_btnClose.Enabled)
                       ' And joins the two Booleans, so a failure names the option whichever of
                       ' the two was False.
                       Assert.True(opt.Enabled And Main.Toolbar1_btnNew.Enabled, opt.Name)
                   Next
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>Never answered Yes: the program ends the process, test host and all.</summary>
    <Fact>
    Public Sub ExitAnsweredNoKeepsTheProgramOpen()
        Ui.Run(Sub()
                   Fresh()
                   ' Toolbar Exit, File > Exit and closing the form each get a No queued just
                   ' before. Each way out should ask exactly once and leave the window open.
                   For Each leave As Action In New Action() {AddressOf Main.Toolbar1_btnExit.PerformClick, AddressOf Main.mnuFileExit.PerformClick, AddressOf Main.Close}
                       Ui.Answers.Enqueue("No")
                       leave()
                   Next
                   Assert.Equal(Enumerable.Repeat("Are you sure you want to exit?", 3), Ui.Messages)
                   Assert.True(Main.Visible)
                   Assert.Same(EllaRix.My.Forms.DefaultScreen, Main.ActiveMdiChild)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitWithUnsavedPanelChangesAsksAboutThem()
        Ui.Run(Sub()
                   Fresh()
                   Ui.CreateSite("Unsaved")
                   Main.cmdOptions_1.PerformClick()
                   ' Setting Text in code leaves a TextBox's Modified flag False, so the flag is
                   ' set here as typing would set it.
                   EllaRix.My.Forms.PanelDetails.txtDisplayLine2.Text = "CHANGED"
                   EllaRix.My.Forms.PanelDetails.txtDisplayLine2.Modified = True
                   ' This No is meant for the exit question further on. Ctrl+X must leave it in
                   ' the queue.
                   Ui.Answers.Enqueue("No")
                   Dim field As TextBox = EllaRix.My.Forms.PanelDetails.txtDisplayLine2
                   ' ProcessCmdKey is called by name with a WM_KEYDOWN (&H100) message for X and
                   ' Control Or X as the key data, as pressing Ctrl+X would deliver it.
                   Ui.Invoke(field, "ProcessCmdKey", Message.Create(field.Handle, &H100, New IntPtr(Keys.X), IntPtr.Zero), Keys.Control Or Keys.X)
                   Assert.Single(Ui.Answers) ' Ctrl+X, the cut key, asks nothing
                   ' With unsaved changes, Exit asks whether to leave without saving. The No
                   ' queued earlier keeps the program running.
                   Click(Main.Toolbar1_btnExit)
                   Ui.Answers.Enqueue("No")
                   ' Closing the screen then asks whether to save first. No is queued for that
                   ' question, and the message list expects exactly these two questions.
                   Click(Main.Toolbar1_btnClose)
                   Assert.Equal({"Are you sure you want to exit without saving?", "Config data changed. Do you want to save data before closing?"}, Ui.Messages)
                   Assert.True(Main.Visible)
               End Sub)
    End Sub
End Class
