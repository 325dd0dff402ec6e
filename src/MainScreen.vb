' Runs the main window of a site programming tool and sends each toolbar, menu and option-button
' action to the child screen it belongs to. Five option buttons drive it: they open the upload,
' panel details, read events and download screens, or start an external logger program. Most
' actions depend on module-level state such as currentOpenScreen, the selected site name and
' folder, blnUpload and the selected COM port. Sites are single database files opened through
' OleDb, and the COM port choice is written to and read from the OSPConfig.srp file in the
' application data folder.
#Region "Imports"
Imports System.IO
Imports System.IO.Ports
Imports System.Data.OleDb
#End Region

Friend Class MainScreen
	Inherits System.Windows.Forms.Form

#Region "Global Variables"

	''' <summary>
	''' Set while a send is running; FormClosing checks it to warn before exit.
	''' </summary>
	Friend downloading As Boolean
	''' <summary>
	''' Set while a read of config or events is running; FormClosing checks it to warn before exit.
	''' </summary>
	Friend uploading As Boolean
	''' <summary>
	''' Index of the highlighted option button, 0 to 4, or -1 when none is highlighted; set in
	''' MainScreen_Load and cmdOptions_Click.
	''' </summary>
	Friend selectedOptionIndex As Integer
	''' <summary>
	''' Set to True just before the event log dialog is shown from the View menu.
	''' </summary>
	Friend ELogsReport As Boolean
#End Region

	''' <summary>
	''' Closes whichever child screen currentOpenScreen names, then greys out Save and Cancel; the
	''' Patterns branch leaves Save and Cancel as they are, and an unmatched name does nothing.
	''' </summary>
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Toolbar1_btnClose.Click, mnuFileClose.Click
		Select Case currentOpenScreen
			Case "Panel Details"
				PanelDetails.cmdClose_Click()
				saveCancel_Status(False)
			Case "Upload"
				UploadScreen.cmdClose_Click()
				saveCancel_Status(False)
			Case "UploadEL"
				UploadELScreen.cmdClose_Click()
				saveCancel_Status(False)
			Case "Download"
				DownloadScreen.cmdClose_Click()
				saveCancel_Status(False)
			Case "Patterns"
				UserPatterns.cmdClose_Click()
		End Select
	End Sub
	''' <summary>
	''' Save is routed by currentOpenScreen: the details and patterns screens save, while the
	''' upload, read-events and download screens are closed.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Toolbar1_btnSave.Click, mnuFileSave.Click
		Select Case currentOpenScreen
			Case "Panel Details"
				PanelDetails.cmdSave_Click()
			Case "Upload"
				UploadScreen.cmdClose_Click()
			Case "UploadEL"
				UploadELScreen.cmdClose_Click()
			Case "Download"
				DownloadScreen.cmdClose_Click()
			Case "Patterns"
				UserPatterns.cmdSave_Click()
		End Select
	End Sub
	''' <summary>
	''' Shared handler for the five option buttons; the menu handlers below call it with a button as
	''' sender so that both paths behave the same.
	''' </summary>
	Private Sub cmdOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptions_0.Click, cmdOptions_1.Click, cmdOptions_2.Click, cmdOptions_3.Click, cmdOptions_4.Click

		On Error GoTo SubLabel
		' The index is read from the button name after the 11 characters of "cmdOptions_", so
		' "cmdOptions_3" gives 3.
		selectedOptionIndex = CInt(Mid(CType(sender, System.Windows.Forms.Button).Name, 12))

		Select Case selectedOptionIndex
			Case 0 'Upload
				' Both the site name and the site path must be empty to count as no site;
				' blnUpload makes the create or open step go straight to the upload screen
				' afterwards.
				If (selected_site_name = "") And (selected_site_path = "") Then
					If MsgBox("A Site must be selected prior to upload,  Do you want to create New Site?", MsgBoxStyle.YesNo, "Pritalio SRP OSP") = MsgBoxResult.Yes Then
						blnUpload = True
						CreateNewSite()
					Else
						blnUpload = True
						OpenSite()
					End If
				Else
					' New, Open and Close stay disabled while the upload screen is up, so the site
					' cannot change mid-operation.
					makeOptionsEnableDisable(True)
					DefaultScreen.Close()
					UploadScreen.Show()
					Me.Toolbar1_btnNew.Enabled = False
					Me.Toolbar1_btnOpen.Enabled = False
					mnuFileNew.Enabled = False
					mnuFileOpen.Enabled = False
					mnuFileClose.Enabled = False
				End If

			Case 1 'Panel Details
				makeOptionsEnableDisable(True)
				mnuFileNew.Enabled = False
				mnuFileOpen.Enabled = False
				mnuFileSave.Enabled = False
				' With panels listed, a simulated double-click opens details for the list's
				' current panel; an empty list opens a blank details screen instead.
				If DefaultScreen.listViewPanels.Items.Count <> 0 Then
					DefaultScreen.listviewPanels_DoubleClick(Nothing, New System.EventArgs())
				Else 'load the details window without any data (default window values are enough)
					DefaultScreen.Close()
					PanelDetails.Show()
				End If

			Case 2 'Read Events
				makeOptionsEnableDisable(True)
				DefaultScreen.Close()
				UploadELScreen.Show()
				Me.Toolbar1_btnNew.Enabled = False
				Me.Toolbar1_btnOpen.Enabled = False
				mnuFileNew.Enabled = False
				mnuFileOpen.Enabled = False
				mnuFileClose.Enabled = False

			Case 3 'Download
				makeOptionsEnableDisable(True)
				DefaultScreen.Close()
				DownloadScreen.Show()
				Me.Toolbar1_btnNew.Enabled = False
				Me.Toolbar1_btnOpen.Enabled = False
				mnuFileNew.Enabled = False
				mnuFileOpen.Enabled = False
				mnuFileClose.Enabled = False

			' Finds the logger executable in this order: the LoggerPath config entry, then
			' getFilePath, then a file dialog; each path found is started only if the file exists.
			Case 4 'go to logger form
				loggerExePath = get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "LoggerPath", "")
				' A value of "" or "NA", or a path that no longer exists, counts as not
				' configured.
				If loggerExePath = "" Or loggerExePath = "NA" Or Not System.IO.File.Exists(loggerExePath) Then
					Dim strPath As String = getFilePath()
					If strPath.Length = 0 Then
						If MsgBox("Data Logger Executable file path not specified or missing." & vbCrLf & "Do you want to search for the file?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP") = MsgBoxResult.No Then Exit Sub
						Dim Explorer_File As New Windows.Forms.OpenFileDialog()

						With Explorer_File
							.Filter = "Pritalio SRP Data Logger|*Logger*.exe"
							.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\JALTANIX\PRITALIO SRP Data Logger\v1.00"
							.CheckFileExists = True
							.FileName = ""
							If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
							If .FileName = "" Then Exit Sub
							loggerExePath = Explorer_File.FileName
							' The chosen path goes in as the third argument and the return value
							' is dropped, so this call is made only for its effect on the
							' LoggerPath entry.
							get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "LoggerPath", loggerExePath & "")
							If System.IO.File.Exists(loggerExePath) Then System.Diagnostics.Process.Start(loggerExePath, "")
						End With
					Else
						If System.IO.File.Exists(strPath) Then System.Diagnostics.Process.Start(strPath, "")
						get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "LoggerPath", strPath & "")
					End If
				Else
					If System.IO.File.Exists(loggerExePath) Then System.Diagnostics.Process.Start(loggerExePath, "")
				End If
				' Exits before showHideSelectedOption, so launching the logger never changes the
				' highlighted option.
				Exit Sub
		End Select
		showHideSelectedOption()

		Exit Sub

SubLabel:
		ErrorProcedure(Err, "MainOptionSelection", Erl, "FrmMain")

	End Sub

	''' <summary>
	''' Ends the whole process once the form has closed; error number 57 is sent to comportErr and
	''' any other error to ErrorProcedure, and End still runs afterwards.
	''' </summary>
	Private Sub MainScreen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		On Error GoTo SubLabel
		Me.Dispose()
		End
		Exit Sub
SubLabel:
		If (Err.Number = 57) Then
			comportErr()
		Else
			ErrorProcedure(Err, "Application Closing", Erl, Me.Text)
		End If
		End
	End Sub

	''' <summary>
	''' Start-up order: clear the highlight, set the title, load the saved COM port, start the
	''' port-polling timer, reset the option buttons, then show the default screen.
	''' </summary>
	Private Sub MainScreen_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		selectedOptionIndex = -1
		' The minor version is padded to two digits, so version 1.5 shows as "V1.05".
		Me.Text = "Pritalio SRP On-Site Programmer V" & My.Application.Info.Version.Major & "." & Format(My.Application.Info.Version.Minor, "00")
		getCOMPort()
		timerSerialPort.Enabled = True
		enable_communication_links(True)
		DefaultScreen.Show()
	End Sub
    ''' <summary>
    ''' Asks for a new site file, checks the name, creates the database with the first available
    ''' language, checks that it opens, then shows the upload or default screen.
    ''' </summary>
    Private Function CreateNewSite() As Boolean
		Dim strPath, strName, siteName, sitePath As String
		Dim languages() As lang_info
		Dim Explorer_File As New Windows.Forms.SaveFileDialog()

        CreateNewSite = False
		With Explorer_File
			.Filter = "Pritalio SRP Site Files (*.SRP)|*.SRP"
			.InitialDirectory = PritalioFilesPath
			.RestoreDirectory = True
			.CheckFileExists = False
			.FileName = ""
			If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Function
			If .FileName = "" Then Exit Function

			Dim MyArray() As String
			strPath = Explorer_File.FileName
			MyArray = strPath.Split("\"c, "/"c)
			strName = Trim(MyArray(MyArray.GetUpperBound(0)))
			' This splits the chosen path into bare name and folder, then rebuilds the full path.
			' "C:\Sites\Plant.SRP" gives name "Plant", folder "C:\Sites" and path
			' "C:\Sites\Plant.SRP". The open site changes only once the name has passed the checks.
			siteName = Mid(MyArray(MyArray.GetUpperBound(0)), 1, Len(MyArray(MyArray.GetUpperBound(0))) - 4)
			sitePath = Mid(Explorer_File.FileName, 1, Len(Explorer_File.FileName) - Len(MyArray(MyArray.GetUpperBound(0))) - 1)
			sitePath = sitePath & "\" & siteName
			sitePath = sitePath & ".SRP"
			' An empty file name cancels; a name without a trailing ".SRP" (case-sensitive) gets
			' it added before the checks below.
			If strName = "" Then
				MsgBox("Action Cancelled.", MsgBoxStyle.Exclamation, "Pritalio SRP OSP")
				Exit Function
			ElseIf StrReverse(Mid(StrReverse(strName), 1, 4)) <> ".SRP" Then
				strName = strName & ".SRP"
			End If

			' Rejects any name that contains one of the characters listed here.
			If Not (InStr(1, strName, "*") = 0) Or Not (InStr(1, strName, "/") = 0) Or Not (InStr(1, strName, "\") = 0) Or Not (InStr(1, strName, "|") = 0) Or Not (InStr(1, strName, ":") = 0) Or Not (InStr(1, strName, "'") = 0) Or Not (InStr(1, strName, """") = 0) Or Not (InStr(1, strName, "<") = 0) Or Not (InStr(1, strName, ">") = 0) Or Not (InStr(1, strName, "?") = 0) Then
				MsgBox("Invalid site name. Action Cancelled.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
				Exit Function
			ElseIf Dir(sitePath, FileAttribute.Normal) <> "" Then
				MsgBox("Duplicate Site Name.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
				Exit Function
			ElseIf StrConv(Mid(strName, 1, 6), VbStrConv.Uppercase) = "PANEL " And IsNumeric(Mid(strName, 7, 3)) Then
				MsgBox("Invalid use of restricted name.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
				Exit Function
			End If
			selected_site_name = siteName
			selected_site_path = sitePath
			selected_panel_no = 0

			' The new site takes the first entry returned by get_languages, so at least one
			' language must be available.
			languages = get_languages()

			currentLanguageInfo.LanguageId = languages(0).LanguageId
			currentLanguageInfo.LanguageName = languages(0).LanguageName
			currentLanguageInfo.RightToLeft = languages(0).RightToLeft
			currentLanguageInfo.FontName = languages(0).FontName

			' The database file must exist before get_language_strings and the connection below
			' can use it.
			CreateNewSiteDatabase(selected_site_path)
			languageStrings = get_language_strings()

			Dim conn_site As New OleDbConnection
			Dim cmd_site As New OleDbCommand

			' The connection is opened and closed again only to confirm the new file can be
			' opened; if it fails, no screen changes, although the selected site globals are
			' already set.
			If Not (OpenDatabaseConn(conn_site, selected_site_path)) Then
				Exit Function
			End If
			cmd_site.Connection = conn_site
			conn_site.Close()

			If blnUpload Then
				DefaultScreen.Close()
				UploadScreen.Show()
			Else
				DefaultScreen.Show()
                DefaultScreen.displayGridValues()
                If DefaultScreen.listViewPanels.Items.Count > 0 Then
                    DefaultScreen.listViewPanels.Items(0).Selected = True
                    DefaultScreen.listViewPanels_SelectedIndexChanged(DefaultScreen.listViewPanels, New System.EventArgs())
                End If
            End If
            
        End With
	End Function
	''' <summary>
	''' Opens a site either from a dialog (no arguments) or from the selected_site_name and
	''' selected_site_path globals (both arguments given). In both cases selected_site_path must
	''' hold only the folder when the rebuild below runs.
	''' </summary>
	Private Sub OpenSite(Optional ByVal siteName As String = "", Optional ByVal sitePath As String = "")
		On Error GoTo SubLabel
		Dim Explorer_File As New Windows.Forms.OpenFileDialog()
		Dim conn_site As New OleDbConnection
		Dim dr_site As OleDbDataReader

		If siteName.Trim.Length = 0 And sitePath.Trim.Length = 0 Then
			With Explorer_File
				.Filter = "Pritalio SRP Site Files (*.SRP)|*.SRP"
				.InitialDirectory = PritalioFilesPath
				.RestoreDirectory = True
				.CheckFileExists = True
				.FileName = ""
				If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
				If .FileName = "" Then Exit Sub
				' The last four characters of the file name are dropped as the extension, and the
				' folder is everything before the final backslash.
				selected_site_name = Mid(Explorer_File.SafeFileName, 1, Len(Explorer_File.SafeFileName) - 4)
				selected_site_path = Mid(Explorer_File.FileName, 1, Len(Explorer_File.FileName) - Len(Explorer_File.SafeFileName) - 1)

			End With
		End If
		' Turns the folder into the full file path, for example "C:\Sites" and "Plant" become
		' "C:\Sites\Plant.SRP".
		selected_site_path = selected_site_path & "\" & selected_site_name
		selected_site_path = selected_site_path & ".SRP"
		Toolbar1_lblSelectedSiteName.Text = selected_site_path
		selected_panel_no = 0

		If selected_site_name <> "" Then
			' A missing file jumps to the error handler, which shows the missing-file message.
			If Dir(selected_site_path, FileAttribute.Normal) = "" Then GoTo SubLabel
			Dim cmd_site As New OleDbCommand
			Dim siteLanguageId As Integer
			Dim databaseVersion As Double
			conn_site.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & selected_site_path & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"
			cmd_site.Connection = conn_site
			conn_site.Open()
			cmd_site.CommandText = "SELECT * FROM configuration"
			dr_site = cmd_site.ExecuteReader()
			' Only the first row of the configuration table is read, for its database version and
			' language id.
			dr_site.Read()
			selected_panel_no = 0
			databaseVersion = dr_site.Item("DatabaseVersion")
			' The language id is read as text and converted to the Integer on assignment.
			siteLanguageId = (dr_site.Item("SiteLanguage").ToString)
			currentLanguageInfo = get_current_language(siteLanguageId)
			dr_site.Close()
			conn_site.Close()

			' A version that differs from cst_DatabaseVersion must be upgraded before use; if the
			' user declines or the upgrade fails, the sub exits with selected_panel_no still 0.
			If databaseVersion <> cst_DatabaseVersion Then
				Dim msg As MsgBoxResult
				msg = MsgBox("This Database is created in the previous version of Pritalio SRP Software. Do you want to convert it this version?", MsgBoxStyle.YesNo, "Pritalio SRP OSP")
				If msg = MsgBoxResult.Yes Then
					'Convert this database to current version database..
					If Not (UpgradeDB(databaseVersion.ToString)) Then
						MsgBox("Couldn't convert this Database", MsgBoxStyle.Critical, "Pritalio SRP OSP")
						Exit Sub
					End If
				Else
					Exit Sub
				End If
			End If

			If blnUpload Then
				UploadScreen.Show()
			Else
				' When called with arguments (from Save As), the sub returns here without
				' reloading language strings or refreshing the default screen.
				If siteName.Trim.Length <> 0 And sitePath.Trim.Length <> 0 Then
					selected_panel_no = 10
					Exit Sub
				End If
				languageStrings = get_language_strings()
                DefaultScreen.Show()
                DefaultScreen.displayGridValues()
                ' The first panel is selected and its selection handler is called directly, so the
                ' screen shows that panel's data at once.
                If DefaultScreen.listViewPanels.Items.Count > 0 Then
                    DefaultScreen.listViewPanels.Items(0).Selected = True
                    DefaultScreen.listViewPanels_SelectedIndexChanged(DefaultScreen.listViewPanels, New System.EventArgs())
                End If
            End If
        Else
			MsgBox("Action Cancelled.", MsgBoxStyle.Exclamation, "Pritalio SRP OSP")
			selected_site_name = ""
			selected_site_path = ""
			Toolbar1_lblSelectedSiteName.Text = ""
        End If
        ' Every path that reaches the end sets selected_panel_no to 10, including the upload path
        ' and the empty-name path.
        selected_panel_no = 10
        Exit Sub
SubLabel:
        ' The reader may never have been created if the failure came before ExecuteReader, so it
        ' is closed only when it exists.
        If Not IsNothing(dr_site) Then dr_site.Close()
        conn_site.Close()
        MsgBox("Database file missing or invalid file name.", MsgBoxStyle.Critical, "Application Loading Error")
        ErrorProcedure(Err, "OpenSite", Erl, "FrmMain")
    End Sub

    ''' <summary>
    ''' The first matching condition decides the prompt: unsaved panel or pattern changes, then a
    ''' send in progress, then a read in progress, then a plain exit prompt. Answering No sets
    ''' Cancel to -1, which converts to True and keeps the form open.
    ''' </summary>
    Private Sub MainScreen_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.WindowState = FormWindowState.Maximized
        If panelDataChanged = True Or EllaRix.UserPatterns.lastDataChanged = True Then
            If MsgBox("Are you sure you want to exit without saving?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP") = MsgBoxResult.No Then
                eventArgs.Cancel = -1
            End If
            Exit Sub
        ElseIf downloading Then
            If MsgBox("Send config in progress. Are you sure you want to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP") = MsgBoxResult.No Then
                eventArgs.Cancel = -1
            End If
            Exit Sub
        ElseIf uploading Then
            If MsgBox("Read config/events in progress. Are you sure you want to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP") = MsgBoxResult.No Then
                eventArgs.Cancel = -1
            End If
            Exit Sub
        Else
            If MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP") = MsgBoxResult.No Then
                eventArgs.Cancel = -1
                Exit Sub
            End If
        End If
    End Sub
    Private Sub MainScreen_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        If Not (Me.Visible) Then
            Exit Sub
        End If
        ' A restored window is pushed back to maximized; a minimized window is left alone.
        If Me.WindowState = FormWindowState.Normal Then Me.WindowState = FormWindowState.Maximized
    End Sub

	Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
		About.ShowDialog()
	End Sub

	Private Sub mnuToolsCOMMPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolsCOMMPort.Click
		CommSetting.ShowDialog()
	End Sub

	''' <summary>
	''' The menu items go through cmdOptions_Click only when the matching option button is enabled,
	''' so the menus follow the buttons' enabled state.
	''' </summary>
	Private Sub mnuDiagnosticTools_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDiagnosticTools.Click
		If Me.cmdOptions_4.Enabled Then cmdOptions_Click(Me.cmdOptions_4, New System.EventArgs())
	End Sub
	Private Sub mnuDownload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDownload.Click
		If Me.cmdOptions_3.Enabled Then cmdOptions_Click(Me.cmdOptions_3, New System.EventArgs())
	End Sub

	Private Sub mnuReadEvents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReadEvents.Click
        If Me.cmdOptions_2.Enabled Then cmdOptions_Click(Me.cmdOptions_2, New System.EventArgs())
	End Sub
	Private Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Copies the current site file to a new name and folder, then reopens it through OpenSite with
	''' the new globals.
	''' </summary>
	Private Sub mnuFileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAs.Click
		Dim strOld, strOldPath, strPath, strName As String
		Dim Explorer_File As New Windows.Forms.SaveFileDialog()

		strOld = selected_site_name
		' Takes the folder by cutting at the last backslash: for "C:\Sites\Plant.SRP" (18
		' characters) the reversed string has its first backslash at position 10, and 18 - 10 = 8
		' gives "C:\Sites".
		strOldPath = Mid(selected_site_path, 1, Len(selected_site_path) - InStr(1, StrReverse(selected_site_path), "\"))
        ' The dialog comes back only after a duplicate name; an invalid character or a cancel ends
        ' the whole action.
        Do While True
            With Explorer_File
                .Filter = "Pritalio SRP Site Files (*.SRP)|*.SRP"
                .InitialDirectory = PritalioFilesPath
                .RestoreDirectory = True
                .CheckFileExists = False
                .FileName = ""
                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                If .FileName = "" Then Exit Sub

                Dim MyArray() As String
                strName = Explorer_File.FileName
                MyArray = strName.Split("\"c, "/"c)
                strName = MyArray(MyArray.GetUpperBound(0))
                strPath = Mid(Explorer_File.FileName, 1, Len(Explorer_File.FileName) - Len(strName) - 1)
                strName = Trim(strName)
                If StrReverse(Mid(StrReverse(strName), 1, 4)) <> ".SRP" Then
                    strName = strName & ".SRP"
                End If
                ' After making sure ".SRP" is present, the last four characters are removed,
                ' leaving the bare name used in the checks and the copy.
                strName = Mid(strName, 1, Len(strName) - 4)
                If Not (InStr(1, strName, "*") = 0) Or Not (InStr(1, strName, "/") = 0) Or Not (InStr(1, strName, "\") = 0) Or Not (InStr(1, strName, "|") = 0) Or Not (InStr(1, strName, ":") = 0) Or Not (InStr(1, strName, "'") = 0) Or Not (InStr(1, strName, """") = 0) Or Not (InStr(1, strName, "<") = 0) Or Not (InStr(1, strName, ">") = 0) Or Not (InStr(1, strName, "?") = 0) Then
                    MsgBox("Invalid site name. Action Cancelled.", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf Dir(strPath & "\" & strName & ".SRP", FileAttribute.Normal) <> "" Then
                    MsgBox("Duplicate Site Name.", MsgBoxStyle.Critical)
                Else
                    Exit Do
                End If
            End With
        Loop
		' Checked on the bare name, so "Panel 5" gives "5" and is rejected as well.
		If StrConv(Mid(strName, 1, 6), VbStrConv.Uppercase) = "PANEL " And IsNumeric(Mid(strName, 7, 3)) Then
			MsgBox("Invalid use of restricted name.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		FileCopy(strOldPath & "\" & strOld & ".SRP", strPath & "\" & strName & ".SRP")
		selected_site_name = strName
		' Only the folder is stored here, because OpenSite appends the name and ".SRP" to it.
		selected_site_path = strPath
		MsgBox("Site saved successfully", MsgBoxStyle.Information, "Pritalio SRP OSP")
		OpenSite(selected_site_name, selected_site_path)
	End Sub

	''' <summary>
	''' Options are reset after the create or open step whether or not the user cancelled it.
	''' </summary>
	Private Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Click
		CreateNewSite()
		makeOptionsEnableDisable(False)
	End Sub
	Private Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click
		OpenSite()
		makeOptionsEnableDisable(False)
	End Sub

	Private Sub mnuUpload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUpload.Click
		If Me.cmdOptions_0.Enabled Then cmdOptions_Click(Me.cmdOptions_0, New System.EventArgs())
	End Sub

	Private Sub mnuViewEventLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewEventLog.Click
        ' The log cannot be viewed while blnStart is set.
        If blnStart Then
            MsgBox("Viewing log is not allowed when data logging is in progress", MsgBoxStyle.Information, "Pritalio SRP OSP")
            Exit Sub
        Else
            ELogsReport = True
            ShowEventLog.ShowDialog()
        End If
	End Sub

	Private Sub mnuViewPanelDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewPanelDetails.Click
		If Me.cmdOptions_1.Enabled Then cmdOptions_Click(Me.cmdOptions_1, New System.EventArgs())
	End Sub
	''' <summary>
	''' Refills the port list from the system, then reselects the stored port; if that port is
	''' absent, nothing is selected. Setting SelectedItem can raise SelectedIndexChanged, which
	''' writes the port back to the config file.
	''' </summary>
	Private Sub Toolbar_cmbPorts_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolbar_cmbPorts.DropDown
		Toolbar_cmbPorts.Items.Clear()
		Toolbar_cmbPorts.Items.AddRange(SerialPort.GetPortNames())
		Toolbar_cmbPorts.SelectedItem = "COM" & selected_COMM_port
	End Sub
	''' <summary>
	''' Reads the COMPort entry; if it is empty, "NA" or the config file is missing, the current
	''' port is written as "COM" plus its number.
	''' </summary>
	Private Sub getCOMPort()
		On Error GoTo SubLabel
		Dim strPortNo As String
		strPortNo = get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "COMPort", "")
		If strPortNo = "" Or strPortNo = "NA" Or Not (File.Exists(ApplicationDataPath & "Files\OSPConfig.srp")) Then
			get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "COMPort", "COM" & selected_COMM_port.ToString)
			Exit Sub
		Else
			If strPortNo.Length >= 4 Then
				' Drops the "COM" prefix, so "COM12" gives "12"; values shorter than four
				' characters leave the port unchanged.
				selected_COMM_port = strPortNo.Substring(3, strPortNo.Length - 3)
			End If
			Toolbar_cmbPorts_DropDown(Toolbar_cmbPorts, New System.EventArgs)
			Exit Sub
		End If
		Exit Sub
SubLabel:
		ErrorProcedure(Err, "getCOMPort", Erl, Me.Text)
	End Sub
	''' <summary>
	''' The timer is stopped while it works so that ticks do not overlap; the list is refreshed only
	''' when the number of system ports differs from the number listed.
	''' </summary>
	Private Sub timerSerialPort_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timerSerialPort.Tick
		timerSerialPort.Enabled = False
		If SerialPort.GetPortNames.Length <> Me.Toolbar_cmbPorts.Items.Count Then
			Toolbar_cmbPorts_DropDown(Toolbar_cmbPorts, New System.EventArgs)
		End If
		timerSerialPort.Enabled = True
	End Sub
	''' <summary>
	''' New and Open toolbar buttons are told apart by control name and forwarded to the matching
	''' menu handlers.
	''' </summary>
	Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Toolbar1_btnNew.Click, Toolbar1_btnOpen.Click
		Select Case DirectCast(eventSender, System.Windows.Forms.ToolStripButton).Name
			Case "Toolbar1_btnNew"
				mnuFileNew_Click(mnuFileNew, New System.EventArgs())
			Case "Toolbar1_btnOpen"
				mnuFileOpen_Click(mnuFileOpen, New System.EventArgs())
		End Select
	End Sub

	''' <summary>
	''' Stores the port-access flag, then resets the option buttons through
	''' makeOptionsEnableDisable.
	''' </summary>
	Private Sub enable_communication_links(ByVal enable_disable As Boolean)
		com_port_access_enabled = enable_disable
		makeOptionsEnableDisable(False)
	End Sub
	''' <summary>
	''' Clears all five buttons to light grey with no border, then marks the selected one darker
	''' with a 1-pixel border; -1 leaves them all cleared.
	''' </summary>
	Friend Sub showHideSelectedOption()
		Dim i As Integer
		For i = 0 To 4
			Me.frameOptions.Controls("cmdOptions_" & i.ToString).BackColor = Color.FromArgb(192, 192, 192)
			CType(Me.frameOptions.Controls("cmdOptions_" & i.ToString), System.Windows.Forms.Button).FlatAppearance.BorderSize = 0
		Next
		If selectedOptionIndex = -1 Then Exit Sub

		Me.frameOptions.Controls("cmdOptions_" & selectedOptionIndex.ToString).BackColor = Color.FromArgb(167, 167, 167)
		CType(Me.frameOptions.Controls("cmdOptions_" & selectedOptionIndex.ToString), System.Windows.Forms.Button).FlatAppearance.BorderSize = 1
	End Sub

	''' <summary>
	''' SerialPort raises this event on a worker thread; received characters are added to the shared
	''' serial_buffer, and end-of-file events are ignored.
	''' </summary>
	Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
		If (e.EventType = SerialData.Chars) Then
            serial_buffer = serial_buffer.ToString & SerialPort1.ReadExisting()
        End If
    End Sub

	''' <summary>
	''' The chosen file name, trimmed, is passed to get_export_data; errors go to ErrorProcedure.
	''' </summary>
	Private Sub mnuViewExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewExportData.Click
		On Error GoTo subLabel
		Dim explorerFile As New Windows.Forms.SaveFileDialog()
		With explorerFile
			.Filter = "Panel Data (*.TXT)|*.TXT"
			.InitialDirectory = PritalioFilesPath
			.RestoreDirectory = True
			.CheckFileExists = False
			.FileName = ""
			If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
			If .FileName = "" Then Exit Sub
			get_export_data(.FileName.Trim)
		End With
		Exit Sub
subLabel:
		ErrorProcedure(Err, "Export Data", Erl, Me.Text)
	End Sub

	Private Sub Toolbar1_btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Toolbar1_btnExit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Cancel affects only the panel details and patterns screens.
	''' </summary>
	Private Sub Toolbar1_btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Toolbar1_btnCancel.Click
		Select Case currentOpenScreen
			Case "Panel Details"
				PanelDetails.cmdCancel_Click()
			Case "Patterns"
				UserPatterns.cmdCancel_Click()
		End Select
	End Sub

	''' <summary>
	''' Records unsaved panel changes for FormClosing and enables or disables Save and Cancel to
	''' match.
	''' </summary>
	Friend Sub dataChanged_Event(ByVal isChanged As Boolean)
		panelDataChanged = isChanged
		saveCancel_Changed(isChanged)
	End Sub
	Friend Sub saveCancel_Changed(ByVal isChanged As Boolean)
		Me.Toolbar1_btnCancel.Enabled = isChanged
		Me.Toolbar1_btnSave.Enabled = isChanged
		Me.mnuFileSave.Enabled = isChanged
	End Sub
	''' <summary>
	''' Sets the same three controls as saveCancel_Changed; the close handler calls it with False.
	''' </summary>
	Friend Sub saveCancel_Status(ByVal isChanged As Boolean)
		Me.Toolbar1_btnCancel.Enabled = isChanged
		Me.Toolbar1_btnSave.Enabled = isChanged
		Me.mnuFileSave.Enabled = isChanged
	End Sub

	Private Sub Toolbar_cmbPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolbar_cmbPorts.SelectedIndexChanged
		' Strips the "COM" prefix from the chosen item, so "COM3" gives "3", and stores the port
		' in the config file right away.
		selected_COMM_port = Me.Toolbar_cmbPorts.SelectedItem.ToString.Substring(3, Me.Toolbar_cmbPorts.SelectedItem.ToString.Trim.Length - 3)
		get_Config_Values(ApplicationDataPath & "Files\OSPConfig.srp", "COMPort", "COM" & selected_COMM_port.ToString)
    End Sub

    Private Sub COMPortDriverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMPortDriverToolStripMenuItem.Click
		portDriverView()
	End Sub

	Private Sub OSPHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OSPHelpToolStripMenuItem.Click
		On Error GoTo labl
		' Opens the help file from the Files folder under the startup path with its associated
		' program, or tells the user it is missing.
		If System.IO.File.Exists(Application.StartupPath & "\Files\EllaRix_Help.chm") Then
			System.Diagnostics.Process.Start(Application.StartupPath & "\Files\EllaRix_Help.chm", "")
		Else
			MsgBox("Help file does not exists in application folder." & vbCrLf & "Please contact product vendor.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
		End If
		Exit Sub
labl:
		ErrorProcedure(Err, "OSP Help", Erl, Me.Text)
	End Sub
End Class
