''' <summary>
''' Lists the event logs that UploadELScreen saved for the open site and opens the chosen one in
''' EventLogReport.
''' </summary>
Friend Class ShowEventLog

    Private Sub ShowEventLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same folder UploadELScreen writes to: the site path less ".SRP", then "\EventLogs\".
        sSelectedPath = selected_site_path.Trim.Substring(0, selected_site_path.Trim.Length - 4) & "\EventLogs\"
        lstLogs.Items.Clear()
        If IO.Directory.Exists(sSelectedPath) Then
            For Each logFile As String In IO.Directory.GetFiles(sSelectedPath, EventFileName & "*" & logFileExtension)
                lstLogs.Items.Add(IO.Path.GetFileName(logFile))
            Next
        End If
        If lstLogs.Items.Count = 0 Then
            lblLogs.Text = "No event log is stored for this site."
            cmdOpen.Enabled = False
        Else
            lblLogs.Text = "Select an event log:"
            lstLogs.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click, lstLogs.DoubleClick
        If lstLogs.SelectedIndex = -1 Then Exit Sub
        selectedEventLogFile = lstLogs.SelectedItem.ToString
        logFileTitle = EventFileName & " - " & selected_site_name
        EventLogReport.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposed on every close, so the next showing lists the logs afresh.
    ''' </summary>
    Private Sub ShowEventLog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
End Class
