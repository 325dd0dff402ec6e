Imports EllaRix

''' <summary>Jobs 2-4: create, open (with conversion) and save a site as another.</summary>
Public Class SiteTests
    ''' <summary>
    ''' Each test reaches the window that Ui.Run started through this property rather than keeping
    ''' its own reference.
    ''' </summary>
    Private Shared ReadOnly Property Main As MainScreen
        Get
            Return EllaRix.My.Forms.MainScreen
        End Get
    End Property

    ''' <summary>
    ''' Returns the text of each row in the default screen's panel list, in list order, so an array
    ''' comparison also checks order.
    ''' </summary>
    Private Shared Function ListedPanels() As String()
        Return EllaRix.My.Forms.DefaultScreen.listViewPanels.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToArray()
    End Function

    <Fact>
    Public Sub CreateSiteWritesConfigurationPanelAndPatternsAndListsPanel010()
        Ui.Run(Sub()
                   ' CreateSite puts the site in a fresh folder and queues its path for the Create
                   ' Site file dialog, so no two sites share a folder.
                   Dim path As String = Ui.CreateSite("Alpha")
                   Assert.True(IO.File.Exists(path))
                   ' CLng lets the check hold whatever integer type the database hands back.
                   Assert.Equal(4L, CLng(Ui.Query(path, "SELECT DatabaseVersion FROM configuration")))
                   Assert.Equal(4L, CLng(Ui.Query(path, "SELECT COUNT(*) FROM Pattern WHERE PanelId = 10")))
                   ' A new site's list shows exactly one panel, 010, which is also the selected
                   ' panel.
                   Assert.Equal({"010"}, ListedPanels())
                   Assert.Equal(10, selected_panel_no)
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateSiteRefusesInvalidAndDuplicateNames()
        Ui.Run(Sub()
                   Dim path As String = Ui.CreateSite("Twice")
                   ' Cleared so that the checks below look only at messages from the two refused
                   ' attempts.
                   Ui.Messages.Clear()
                   Ui.Answers.Enqueue(path)
                   ' "OK" answers the duplicate-name message box that the queued path of the
                   ' existing site brings up.
                   Ui.Answers.Enqueue("OK")
                   Ui.Invoke(Main, "mnuFileNew_Click", Nothing, EventArgs.Empty)
                   Assert.Contains("Duplicate Site Name.", Ui.Messages)
                   ' A name holding '|' is refused, and the file is never written, as the next
                   ' check shows.
                   Ui.Answers.Enqueue(IO.Path.Combine(IO.Path.GetDirectoryName(path), "Bad|Name.SRP"))
                   Ui.Invoke(Main, "mnuFileNew_Click", Nothing, EventArgs.Empty)
                   Assert.Contains("Invalid site name. Action Cancelled.", Ui.Messages)
                   Assert.False(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(path), "Bad|Name.SRP")))
                   ' Neither refused attempt changes the open site.
                   Assert.Equal("Twice", selected_site_name)
                   Assert.EndsWith("Twice.SRP", selected_site_path)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenSiteListsItsPanels()
        Ui.Run(Sub()
                   Dim path As String = Ui.CreateSite("Reopened")
                   ' Creating Other makes it the open site, so the open below must switch back to
                   ' Reopened.
                   Ui.CreateSite("Other")
                   Ui.Answers.Enqueue(path)
                   Ui.Invoke(Main, "mnuFileOpen_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("Reopened", selected_site_name)
                   Assert.Equal({"010"}, ListedPanels())
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenSiteOfOlderVersionConvertsWhenAccepted()
        Ui.Run(Sub()
                   Dim path As String = Ui.CreateSite("Older")
                   ' Dropping the RSI columns and setting version 3 makes the file look like an
                   ' older site.
                   For i As Integer = 1 To 8
                       Ui.Query(path, "ALTER TABLE Panel DROP COLUMN RSI_" & i & "_Device_Type")
                       Ui.Query(path, "ALTER TABLE Panel DROP COLUMN RSI_" & i & "_Supervision")
                   Next
                   Ui.Query(path, "UPDATE configuration SET DatabaseVersion = 3")
                   ' Panel 11 gets no Pattern rows, so the four counted later must come from the
                   ' conversion.
                   Ui.Query(path, "INSERT INTO Panel (PanelId, PanelName) SELECT 11, PanelName FROM Panel")
                   Ui.Answers.Enqueue(path)
                   ' Answering "No" to the conversion question leaves the file at version 3.
                   Ui.Answers.Enqueue("No")
                   Ui.Invoke(Main, "mnuFileOpen_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(3L, CLng(Ui.Query(path, "SELECT DatabaseVersion FROM configuration")))

                   Ui.Answers.Enqueue(path)
                   ' Answering "Yes" converts: the version becomes 4, the dropped columns come
                   ' back with "0", and panel 11 gets its Pattern rows.
                   Ui.Answers.Enqueue("Yes")
                   Ui.Invoke(Main, "mnuFileOpen_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(4L, CLng(Ui.Query(path, "SELECT DatabaseVersion FROM configuration")))
                   Assert.Equal("0", Ui.Query(path, "SELECT RSI_8_Supervision FROM Panel WHERE PanelId = 11"))
                   Assert.Equal(4L, CLng(Ui.Query(path, "SELECT COUNT(*) FROM Pattern WHERE PanelId = 11")))
                   Assert.Equal({"010", "011"}, ListedPanels())
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsCopiesTheSiteAndOpensTheCopy()
        Ui.Run(Sub()
                   Dim path As String = Ui.CreateSite("First")
                   ' The copy's path is queued for the Save As dialog.
                   Dim copy As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), "Beta.SRP")
                   Ui.Messages.Clear()
                   Ui.Answers.Enqueue(copy)
                   Ui.Invoke(Main, "mnuFileSaveAs_Click", Nothing, EventArgs.Empty)
                   Assert.Contains("Site saved successfully", Ui.Messages)
                   Assert.Equal("Beta", selected_site_name)
                   ' The copy holds panel 10 from the original site.
                   Assert.Equal(10L, CLng(Ui.Query(copy, "SELECT PanelId FROM Panel")))
                   Assert.EndsWith("Beta.SRP", selected_site_path)
               End Sub)
    End Sub
End Class
