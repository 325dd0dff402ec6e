' Holds the application-wide state and helpers that the forms share: configuration paths, the
' selected site and panel, language settings, and byte buffers that receive configuration read
' from a panel. find_missing_folders must run before the ini helpers, because it sets
' ApplicationDataPath with the trailing backslash that every "Files" path is appended to.
' get_export_data reads one Panel row through OleDb and writes it as a tab-separated text export.
' validateConfigData sends a read command to per-section validators, which range-check fixed
' offsets in the Read_ buffers. The other members are small form helpers for menu state, layout,
' input checks, keystroke filtering and caption translation.
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml

Module Module_Global
    ''' <summary>
    ''' Ansi profile API that writes one key under a named section of an ini file, creating the file
    ''' when it does not exist yet; saveConfigValues ignores its return value.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Ansi profile API that copies the value into the caller's preallocated string buffer, up to
    ''' nSize characters including the terminator, and returns how many characters it copied. It
    ''' falls back to lpDefault when the key or the file is missing.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ' Module variables
    Private frmName As String = "Module_Global "

    ''' <summary>
    ''' Translation rows that prepareCombo filters by their Group_name column. It reads column 1
    ''' when the language id is 1 and column 2 for any other language, so every row needs at least
    ''' three columns.
    ''' </summary>
    Friend languageStrings As New DataTable()
    Friend groupStrings As New DataTable()
    Friend activeUser As Integer = 0

    Friend currentOpenScreen As String
    Friend ApplicationDataPath As String
    Friend loggerExePath As String
    ''' <summary>
    ''' An empty site name means no site file is open, and makeOptionsEnableDisable then disables
    ''' every site- and panel-dependent option; selected_site_path is the database that
    ''' get_export_data opens.
    ''' </summary>
    Friend selected_site_name As String
    Friend selected_site_path As String
    ''' <summary>
    ''' Panel id used in the export query and the menu logic; zero means no panel is selected, which
    ''' keeps download, read events, event log and export disabled.
    ''' </summary>
    Friend selected_panel_no As Integer
    Friend selected_COMM_port As Integer
    ''' <summary>
    ''' Permission flag: when False, the COMM port, upload, download and read-events options stay
    ''' disabled whatever site or panel is selected.
    ''' </summary>
    Friend com_port_access_enabled As Boolean
    Friend blnUpload As Boolean
    Friend eventsTable As XmlDocument
    Friend nsmgr As XmlNamespaceManager
#Region "Declaring of temporary variables for data read from panel"
    ''' <summary>
    ''' String arrays sized to match the byte buffers below: 1280 entries for outputs and 256 for
    ''' every other section.
    ''' </summary>
    Friend clsOutput(1279) As String
    Friend clsPattern(255) As String
    Friend clsInput(255) As String
    Friend clsRelease(255) As String
    Friend clsRelay(255) As String
    Friend clsGeneral(255) As String
    Friend clsZone(255) As String
    Friend clsRSI(255) As String
    ''' <summary>
    ''' Raw bytes received from the panel, one buffer per section. Outputs use 1280 bytes because
    ''' output records start at offset 0 with a 19-byte stride, while pattern data is addressed in
    ''' 256-byte pages at 256 times the pattern number.
    ''' </summary>
    Friend Read_Outputs(1279) As Byte
    Friend Read_Inputs(255) As Byte
    Friend Read_Release(255) As Byte
    Friend Read_Relays(255) As Byte
    Friend Read_General(255) As Byte
    Friend Read_Zones(255) As Byte
    Friend Read_RSIs(255) As Byte
#End Region
    ''' <summary>
    ''' Active language: id 1 leaves control captions as designed in convert_strings and selects
    ''' column 1 in prepareCombo; for other ids, RightToLeft and FontName are applied to every
    ''' control that is walked.
    ''' </summary>
    Friend currentLanguageInfo As lang_info
    Structure lang_info
        Dim LanguageName As String
        Dim LanguageId As Integer
        Dim RightToLeft As Boolean
        Dim FontName As String
    End Structure
    Friend panelSoftwareVersion As String
    Friend panelDataChanged As Boolean
    ''' <summary>
    ''' Writes the logger executable path to the configuration ini under ApplicationDataPath\Files.
    ''' It returns True on success and False when any step raises an error, because the error label
    ''' sits just before End Function.
    ''' </summary>
    Friend Function saveConfigValues() As Boolean
        Dim ini_path As String
        ' Set before the handler is armed, so that a jump to the label leaves False as the result.
        saveConfigValues = False
        On Error GoTo err_saveConfigValues
        ini_path = ApplicationDataPath & "Files\OSP Configuration.ini"
        ' Dir returns an empty string when the folder does not exist; the folder has to exist
        ' before the profile API can create the ini file in it.
        If Dir(ApplicationDataPath & "Files", FileAttribute.Directory) = "" Then
            Directory.CreateDirectory(ApplicationDataPath & "Files")
        End If
        Call WritePrivateProfileString("OSP Configuration", "logger_exe_path", loggerExePath, ini_path)
        Return True
err_saveConfigValues:
    End Function

    Friend Function readOSPConfigValues() As Boolean
        Dim DefaultString As String
        Dim ReturnString As String
        Dim ReturnStringLength As Integer
        Dim ini_path As String
        ' The API writes into the string's own storage, so a 260-character buffer must exist
        ' before the call; values longer than 259 characters come back truncated.
        ReturnString = Space(260)
        readOSPConfigValues = False
        On Error GoTo err_readConfigValues
        ini_path = ApplicationDataPath & "Files\OSP Configuration.ini"

        ReturnStringLength = GetPrivateProfileString("OSP Configuration", "logger_exe_path", "", ReturnString, 260, ini_path)
        ' Mid$ keeps only the characters the API reported, which drops the padding and terminator;
        ' a missing key gives length 0 and so an empty path.
        loggerExePath = Mid$(ReturnString, 1, ReturnStringLength)

        ' Checked after the read: when the file is missing the API already returned the empty
        ' default, so saveConfigValues creates the file with that empty path under its section.
        If Dir(ini_path) = "" Then
            saveConfigValues()
        End If

        Return True
err_readConfigValues:
    End Function
    ''' <summary>
    ''' Fills the form to its parent and centres the panel in the form's client area, then clamps
    ''' the panel to the client size when it is larger. Example: client 800x600, panel 1000x400
    ''' gives X = 400 - 500 = -100 and Y = 100; the width check then sets Left 0 and Width 800.
    ''' </summary>
    Friend Sub ScreenResize(ByRef frm As Form, ByRef fram As Panel)
        frm.Dock = DockStyle.Fill

        ' Dividing with / gives Doubles, and CInt rounds the result, so odd sizes centre to the
        ' nearest whole pixel.
        fram.Location = New Point(CInt((frm.ClientRectangle.Width / 2) - (fram.Width / 2)), CInt((frm.ClientRectangle.Height / 2) - (fram.Height / 2)))

        ' Only the oversized dimension is pinned to 0 and shrunk; the other keeps its centred
        ' position.
        If fram.Width > frm.ClientRectangle.Width Then
            fram.Left = 0
            fram.Width = frm.ClientRectangle.Width
        End If

        If fram.Height > frm.ClientRectangle.Height Then
            fram.Top = 0
            fram.Height = frm.ClientRectangle.Height
        End If

    End Sub

    ''' <summary>
    ''' Sets the MainScreen menu and toolbar state. When disableAll is False, options unlock in
    ''' stages: file options are always on, site-dependent options need a non-empty
    ''' selected_site_name, panel-dependent options also need a non-zero selected_panel_no, and
    ''' COMM-based options also need com_port_access_enabled. When disableAll is True, everything is
    ''' turned off except About and the permission-driven COMM port item.
    ''' </summary>
    Friend Sub makeOptionsEnableDisable(disableAll As Boolean)
        If Not disableAll Then
            'make some options enable and some disable, depending on whether file is read or not.

            With MainScreen
                'For File related options like new file, open file and exit.
                .mnuFileNew.Enabled = True
                .mnuFileOpen.Enabled = True
                .mnuFileExit.Enabled = True
                .mnuAbout.Enabled = True 'enables about menu option

                .Toolbar1_btnNew.Enabled = True
                .Toolbar1_btnOpen.Enabled = True

                ' The COMM port item follows the permission alone, with or without an open site.
                If com_port_access_enabled Then
                    .mnuToolsCOMMPort.Enabled = True
                Else
                    .mnuToolsCOMMPort.Enabled = False
                End If

                .cmdOptions_4.Enabled = True 'Help screen
                .mnuDiagnosticTools.Enabled = True

                'Disables all the functions until  file is created or opened

                If selected_site_name = "" Then 'selected file is empty

                    .mnuDownload.Enabled = False
                    .mnuReadEvents.Enabled = False
                    .cmdOptions_3.Enabled = False

                    .mnuUpload.Enabled = False
                    .cmdOptions_0.Enabled = False

                    .mnuViewPanelDetails.Enabled = False
                    .mnuFileSaveAs.Enabled = False
                    .cmdOptions_1.Enabled = False

                    .mnuViewEventLog.Enabled = False
                    .mnuViewExportData.Enabled = False
                    .cmdOptions_2.Enabled = False

                Else 'selected file has data

                    'to enable com port related options based on permission.
                    If com_port_access_enabled Then
                        .mnuUpload.Enabled = True
                        .cmdOptions_0.Enabled = True
                    Else
                        .mnuUpload.Enabled = False
                        .cmdOptions_0.Enabled = False
                    End If

                    .mnuViewPanelDetails.Enabled = True
                    .mnuFileSaveAs.Enabled = True
                    .cmdOptions_1.Enabled = True

                    ' Site open but no panel selected: panel details and Save As stay on, but
                    ' download, read events, event log and export need a panel.
                    If selected_panel_no = 0 Then  'selected panel is empty

                        .mnuDownload.Enabled = False
                        .mnuReadEvents.Enabled = False
                        .cmdOptions_3.Enabled = False

                        .mnuViewEventLog.Enabled = False
                        .mnuViewExportData.Enabled = False
                        .cmdOptions_2.Enabled = False

                    Else 'selected panel has data

                        'to enable com port related options based on permission.
                        If com_port_access_enabled Then
                            .mnuDownload.Enabled = True
                            .mnuReadEvents.Enabled = True
                            .cmdOptions_3.Enabled = True
                        Else
                            .mnuDownload.Enabled = False
                            .mnuReadEvents.Enabled = False
                            .cmdOptions_3.Enabled = False
                        End If

                        .mnuViewEventLog.Enabled = True
                        .mnuViewExportData.Enabled = True
                        .cmdOptions_2.Enabled = True

                    End If

                End If


            End With
        Else ' disables all the options if disableAll=True

            ' About stays enabled and the COMM port option still follows the permission. The File
            ' New, Open, Exit and Save As menus are not touched here and keep their previous
            ' state.
            With MainScreen
                ' The options below mirror the enabled set above, so the two branches must be
                ' edited together when an option is added.
                .mnuAbout.Enabled = True
                .Toolbar1_btnNew.Enabled = False
                .Toolbar1_btnOpen.Enabled = False
                .mnuDiagnosticTools.Enabled = False
                .cmdOptions_4.Enabled = False

                .mnuUpload.Enabled = False
                .cmdOptions_0.Enabled = False

                .mnuViewPanelDetails.Enabled = False
                .cmdOptions_1.Enabled = False

                .mnuDownload.Enabled = False
                .mnuReadEvents.Enabled = False
                .cmdOptions_3.Enabled = False

                .mnuViewEventLog.Enabled = False
                .mnuViewExportData.Enabled = False
                .cmdOptions_2.Enabled = False

                If com_port_access_enabled Then
                    .mnuToolsCOMMPort.Enabled = True

                Else
                    .mnuToolsCOMMPort.Enabled = False
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Pins the form to the top-left corner of its container by resetting Location to 0,0; callers
    ''' re-apply this when they want to undo a move.
    ''' </summary>
    Friend Sub prevent_form_move(ByRef frm As Form)
        With frm
            .Location = New Point(0, 0)
        End With
    End Sub

    ''' <summary>
    ''' Exports the selected panel's row from the site database to filenm. The file starts with a
    ''' start marker line, then holds a #PL general line, a #IO line, one #ZN line per zone and a
    ''' #PB panel-bus line, and ends with an end marker. Each record line opens with a tag and a
    ''' four-digit number, followed by tab-separated fields and CrLf. It returns True on success or
    ''' when no row exists, and False after any error.
    ''' </summary>
    Friend Function get_export_data(ByVal filenm As String) As Boolean
        On Error GoTo err_get_export_data
        '***********declaring data base variables******************
        Dim conn As New OleDbConnection
        Dim cmnd As New OleDbCommand
        Dim DataReader1 As OleDbDataReader

        '***********declaring temperory variables to read the data from database**************
        Dim TXT_Remark As String

        Dim Panel_Type As String
        Dim PanelSwVersion As String
        Dim PanelUserText1 As String = ""
        Dim PanelUserText2 As String = ""
        Dim PanelUserText3 As String = ""
        Dim PanelUserText4 As String = ""
        Dim zone_conf_delay As String
        Dim alarm_relay_delay As String
        Dim AlarmReSound As String
        Dim DayNightZones As String
        Dim DayNightPanelInputs As String
        Dim PrinterEvent As String

        Dim ServiceTimerInterval As String
        Dim IsServiceTimerOn As String
        Dim IsWeeklyTestTimerOn As String
        Dim panelWeeklyTestDay As String
        Dim IsRTCEnabledOn As String
        Dim RTCWorkingDays As String

        TXT_Remark = ""

        Dim PrinterSts As String

        Dim CurrentZoneDesc As Integer
        Dim CurrentZoneUsed As String
        Dim CurrentZoneOnOff As String

        Dim ProgInputNo As Integer
        Dim ProgrammedInputType As String
        Dim ProgInputConf As Integer
        Dim ProgInputConfValue As String

        Dim ProgRelayNo As Integer
        Dim ProgRelayConf As String
        Dim ProgRelayDefaultCondition As String
        Dim ProgRelayDefaultCndValue As Integer
        Dim ProgRelayConf2 As String
        Dim ProgRelayDefaultCndValue2 As Integer
        Dim ProgRelayConfValue As String
        Dim ProgRelayConfValue2 As String

        Dim ProgInputDesc As String
        Dim ProgRelayDesc As String

        Dim Hyperlink1 As String

        Dim PB_mess_rate As String
        Dim PB_baud_rate As String
        Dim PB_IsOn As String
        Dim PB_RDU As String
        '**********opening database connections******************
        If OpenDatabaseConn(conn, selected_site_path) = False Then Return False
        ' Reached only when OpenDatabaseConn reported success for selected_site_path; on failure
        ' the function has already returned False without touching the output file.
        cmnd.Connection = conn

        'sets the command text which is to be executed
        cmnd.CommandText = "Select * from Panel where panelid = " & selected_panel_no & ""

        'execute the command

        DataReader1 = cmnd.ExecuteReader()
        ' Only the first matching row is used; with no row, reader and connection are closed and
        ' True is returned without deleting or writing any file.
        If DataReader1.Read() = True Then 'Skips the loop if there is no data in the table 
            ' The old export is removed only when there is data to replace it with.
            If IO.File.Exists(filenm) Then
                IO.File.Delete(filenm)
            End If

            Dim ExportText As String = ""

            ExportText = "#STARTPRITALIO" & vbCrLf

            '*********Attaching Panel Data*************
            ExportText = ExportText & "#PL" & Format(Val(DataReader1("PanelId")), "0000") & vbTab


            '********attaching panel name**************
            PanelUserText1 = DataReader1("PanelName").ToString
            ExportText = ExportText & (PanelUserText1.Trim & vbTab)

            '********attaching panel type**************
            ExportText = ExportText & (DataReader1("PanelType").ToString.Trim & vbTab)

            '********attaching panel software version**************
            PanelSwVersion = ""
            ' The version is stored as four digits and shown as two pairs, for example "0102"
            ' becomes "01.02"; a shorter value makes Substring raise, which goes to the error
            ' handler.
            PanelSwVersion = DataReader1("PanelSoftwareVersion").ToString.Substring(0, 2) & "." & DataReader1("PanelSoftwareVersion").ToString.Substring(2, 2) & vbTab
            ExportText = ExportText & (PanelSwVersion)

            '********attaching user text 1 to 4 **************
            PanelUserText1 = DataReader1("UserText1").ToString
            ExportText = ExportText & (PanelUserText1.Trim & vbTab)

            PanelUserText2 = DataReader1("UserText2").ToString
            ExportText = ExportText & (PanelUserText2.Trim & vbTab)

            PanelUserText3 = DataReader1("UserText3").ToString
            ExportText = ExportText & (PanelUserText3.Trim & vbTab)

            PanelUserText4 = DataReader1("UserText4").ToString
            ExportText = ExportText & (PanelUserText4.Trim & vbTab)
            '******** attaching confirmation level *******************
            If DataReader1("ZoneConfirmationTypeLevelStatus").ToString = "0" Then
                TXT_Remark = "Zonal level"
            Else
                TXT_Remark = "System level"
            End If
            ExportText = ExportText & (TXT_Remark & vbTab)

            '**********attaching confirmation delay************
            zone_conf_delay = DataReader1("ConfirmationDelayMin").ToString
            ExportText = ExportText & (zone_conf_delay & vbTab)

            '*********attaching alarm relay delay min*************
            alarm_relay_delay = DataReader1("AlarmDelayMin").ToString
            ExportText = ExportText & (alarm_relay_delay & vbTab)

            '*********attaching resound alarm*************
            If CInt(DataReader1("resound_alarm")) = 0 Then
                AlarmReSound = "Automatic"
            Else
                AlarmReSound = "Manual"
            End If
            ExportText = ExportText & (AlarmReSound & vbTab)

            '********attaching service timer interval***********
            If DataReader1("IsServiceTimerOn").ToString = "N" Then
                ServiceTimerInterval = "OFF"
            Else
                ServiceTimerInterval = "ON"
            End If
            ExportText = ExportText & (ServiceTimerInterval & vbTab)


            '********attaching service timer period*******

            ExportText = ExportText & (DataReader1("ServiceTimePeriod").ToString & vbTab)

            '********attaching weekly test********************************

            If DataReader1("IsWeeklyTestTimerOn").ToString = "N" Then
                IsWeeklyTestTimerOn = "OFF"
            Else
                IsWeeklyTestTimerOn = "ON"
            End If
            ExportText = ExportText & (IsWeeklyTestTimerOn & vbTab)

            ' WeeklyTestDay is a 1-based day with Sunday first, so 1 gives "Sunday" and 7 gives
            ' "Saturday"; a value outside 1-7 raises and ends in the error handler.
            panelWeeklyTestDay = WeekdayName(CInt(DataReader1("WeeklyTestDay").ToString), , FirstDayOfWeek.Sunday)
            ExportText = ExportText & (panelWeeklyTestDay & vbTab)

            ' Time is stored as four digits HHMM after trimming, for example "0930" becomes
            ' "09:30".
            ExportText = ExportText & (DataReader1("WeeklyTestTime").ToString.Trim.Substring(0, 2) & ":" & DataReader1("WeeklyTestTime").ToString.Trim.Substring(2, 2) & vbTab)
            '**********attaching RTC timer status***************************

            If DataReader1("IsRTCEnabledOn").ToString = "N" Then
                IsRTCEnabledOn = "OFF"
            Else
                IsRTCEnabledOn = "ON"
            End If
            ExportText = ExportText & (IsRTCEnabledOn & vbTab)

            '**************reading RTC working days and timings from databases**************
            RTCWorkingDays = ""

            ' RTCDays is reversed so its rightmost character is Sunday and index 6 is Saturday.
            ' Each day's time is eight digits HHMMHHMM, so "08001730" gives "Sun 08:00 to 17:30 ".
            ' Days after the first are prefixed with "-", and RTCDays needs at least seven
            ' characters.
            If StrReverse(DataReader1("RTCDays").ToString).Substring(0, 1) = "1" Then RTCWorkingDays = "Sun " & DataReader1("RTCSunTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCSunTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCSunTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCSunTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(1, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Mon " & DataReader1("RTCMonTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCMonTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCMonTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCMonTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(2, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Tue " & DataReader1("RTCTueTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCTueTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCTueTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCTueTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(3, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Wed " & DataReader1("RTCWedTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCWedTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCWedTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCWedTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(4, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Thu " & DataReader1("RTCThuTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCThuTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCThuTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCThuTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(5, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Fri " & DataReader1("RTCFriTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCFriTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCFriTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCFriTime").ToString.Substring(6, 2) & " "
            If StrReverse(DataReader1("RTCDays").ToString).Substring(6, 1) = "1" Then RTCWorkingDays = RTCWorkingDays & "-Sat " & DataReader1("RTCSatTime").ToString.Substring(0, 2) & ":" & DataReader1("RTCSatTime").ToString.Substring(2, 2) & " to " & DataReader1("RTCSatTime").ToString.Substring(4, 2) & ":" & DataReader1("RTCSatTime").ToString.Substring(6, 2) & " "
            ExportText = ExportText & (RTCWorkingDays & vbTab)
            '************reading the Panel General Day/Night Input values from database**********************
            If DataReader1("IsDayNightPanelInputsOn").ToString = "N" Then
                TXT_Remark = "OFF"
            Else
                TXT_Remark = "ON"
            End If
            ExportText = ExportText & (TXT_Remark & vbTab)


            DayNightPanelInputs = ""
            ' Also read right to left: the last character is Programmed Input 1, then Programmed
            ' Input 2, then Monitored Input 1. For example "101" gives "Programmed Input
            ' 1-Monitored Input 1".
            If StrReverse(DataReader1("DayNightPanelInputs").ToString).Substring(0, 1) = "1" Then DayNightPanelInputs = "Programmed Input 1"
            If StrReverse(DataReader1("DayNightPanelInputs").ToString).Substring(1, 1) = "1" Then DayNightPanelInputs = DayNightPanelInputs & "-Programmed Input 2"
            If StrReverse(DataReader1("DayNightPanelInputs").ToString).Substring(2, 1) = "1" Then DayNightPanelInputs = DayNightPanelInputs & "-Monitored Input 1"

            ExportText = ExportText & (DayNightPanelInputs & vbTab)

            '*********printer settings*****************************
            If StrReverse(DataReader1("PrinterStatus").ToString).Substring(0, 1) = "0" Then
                PrinterSts = "OFF"
            Else
                PrinterSts = "ON"
            End If
            ExportText = ExportText & (PrinterSts & vbTab)

            If StrReverse(DataReader1("PrinterStatus").ToString).Substring(1, 1) = "1" Then PrinterEvent = "All Events"
            If StrReverse(DataReader1("PrinterStatus").ToString).Substring(2, 1) = "1" Then PrinterEvent = PrinterEvent & "-Fire Events"
            If StrReverse(DataReader1("PrinterStatus").ToString).Substring(3, 1) = "1" Then PrinterEvent = PrinterEvent & "-Fault Events"
            If StrReverse(DataReader1("PrinterStatus").ToString).Substring(4, 1) = "1" Then PrinterEvent = PrinterEvent & "-Panel Events"
            ExportText = ExportText & (PrinterEvent & vbTab)

            ExportText = ExportText & vbCrLf

            '*********Attaching Panel IO Configuaration data **********************
            ExportText = ExportText & "#IO" & Format(Val(DataReader1("PanelId")), "0000") & vbTab

            '*********attaching programmed input descriptions and configurations **********************
            ProgInputDesc = ""
            TXT_Remark = ""
            ' Passes 1 and 2 use the ProgrammedInputN column names and pass 3 uses the monitored
            ' input columns. Only the description reaches the export, and CInt requires each
            ' configuration value to be numeric.
            For ProgInputNo = 1 To 3
                If ProgInputNo = 3 Then
                    ProgInputDesc = "MonitoredInput1Desc"
                    TXT_Remark = "MonitoredInput1Configuration"
                Else
                    ProgInputDesc = "ProgrammedInput" & ProgInputNo.ToString.Trim & "Desc"
                    TXT_Remark = "ProgrammedInput" & ProgInputNo.ToString.Trim & "Configuration"
                End If

                ExportText = ExportText & (DataReader1(ProgInputDesc).ToString.Trim() & vbTab)
                ProgInputConf = CInt(DataReader1(TXT_Remark).ToString())
            Next

            '*********attaching programmed relay outputs descriptions and configurations **********************
            For ProgRelayNo = 1 To 2
                ProgRelayDesc = "RelayOutput" & ProgRelayNo.ToString.Trim & "Desc"
                ProgRelayConf = "RelayOutput" & ProgRelayNo.ToString.Trim & "Configuration"

                ExportText = ExportText & (DataReader1(ProgRelayDesc).ToString.Trim & vbTab)
                ProgRelayConfValue = ""

                If IsDBNull(DataReader1(ProgRelayConf)) Then
                    ProgRelayConfValue = ""
                Else
                    ProgRelayConfValue = DataReader1(ProgRelayConf).ToString.Trim
                End If

                Select Case ProgRelayConfValue
                    Case ""
                        ExportText = ExportText & "N/A" & vbTab
                    Case Else
                        ExportText = ExportText & (ProgRelayConfValue & vbTab)
                End Select

            Next

            ' For relays 3 and 4 only the description is written; their configuration is read but
            ' no field is added to the line.
            For ProgRelayNo = 3 To 4
                ProgRelayDesc = "RelayOutput" & ProgRelayNo.ToString.Trim & "Desc"
                ProgRelayConf = "RelayOutput" & ProgRelayNo.ToString.Trim & "Configuration"
                ExportText = ExportText & ((DataReader1(ProgRelayDesc).ToString.Trim) & vbTab)

                ProgRelayConfValue = ""
                If IsDBNull(DataReader1(ProgRelayConf)) Then
                    ProgRelayConfValue = ""
                Else
                    ProgRelayConfValue = DataReader1(ProgRelayConf).ToString.Trim
                End If
            Next

            ExportText = ExportText & vbCrLf



            '*************Zone Status*********************
            For CurrentZoneDesc = 1 To (CInt(DataReader1("PanelType").ToString))
                ExportText = ExportText & "#ZN" & Format(CurrentZoneDesc, "0000") & vbTab
                CurrentZoneUsed = "Zone" & CurrentZoneDesc.ToString & "Name"
                ExportText = ExportText & ((DataReader1(CurrentZoneUsed).ToString.Trim) & vbTab)
                '*********attaching Zone Used data**************************************************

                If StrReverse(DataReader1("ZoneUsed").ToString.Trim).Substring(CurrentZoneDesc - 1, 1) = "1" Then
                    ExportText = ExportText & "ON" & vbTab
                Else
                    ExportText = ExportText & "OFF" & vbTab
                End If

                'attaching Zone Day/Night Selection Data
                If StrReverse(DataReader1("DayNightZones").ToString.Trim).Substring(CurrentZoneDesc - 1, 1) = "1" Then
                    ExportText = ExportText & "ON" & vbTab
                Else
                    ExportText = ExportText & "OFF" & vbTab
                End If

                ExportText = ExportText & vbCrLf
            Next

            ExportText = ExportText & "#PB" & Format(Val(DataReader1("PanelId")), "0000") & vbTab

            '*************Panel Bus Start*********************

            PB_IsOn = ""
            PB_baud_rate = ""
            PB_mess_rate = ""
            PB_RDU = ""

            ' Only the exact text "1" counts as enabled.
            If DataReader1("NetworkCommsEnabled").ToString = "1" Then
                PB_IsOn = "ON"
            Else
                PB_IsOn = "OFF"

            End If

            ExportText = ExportText & (PB_IsOn & vbTab)

            ' The stored index is matched against the PB_BaudRate enum values, and the member name
            ' minus its three-character prefix becomes the text, for example BR_038400 gives
            ' "038400" with its leading zero. An unmatched index leaves the field empty.
            Select Case CInt(DataReader1("RS485_Baud_Rate_Index").ToString)
                Case moduleConstants.PB_BaudRate.BR_028800
                    PB_baud_rate = moduleConstants.PB_BaudRate.BR_028800.ToString.Substring(3, (moduleConstants.PB_BaudRate.BR_028800.ToString.Length - 3))
                Case moduleConstants.PB_BaudRate.BR_038400
                    PB_baud_rate = moduleConstants.PB_BaudRate.BR_038400.ToString.Substring(3, (moduleConstants.PB_BaudRate.BR_038400.ToString.Length - 3))
                Case moduleConstants.PB_BaudRate.BR_057600
                    PB_baud_rate = moduleConstants.PB_BaudRate.BR_057600.ToString.Substring(3, (moduleConstants.PB_BaudRate.BR_057600.ToString.Length - 3))
                Case moduleConstants.PB_BaudRate.BR_115200
                    PB_baud_rate = moduleConstants.PB_BaudRate.BR_115200.ToString.Substring(3, (moduleConstants.PB_BaudRate.BR_115200.ToString.Length - 3))
            End Select

            ExportText = ExportText & (PB_baud_rate & vbTab)


            ' Same scheme with a four-character prefix: Sec_2 becomes "2"; an index with no
            ' matching member exports an empty field.
            Select Case CInt(DataReader1("RS485_Mess_Rate_Index").ToString)
                Case moduleConstants.PB_MessRate.Sec_1
                    PB_mess_rate = moduleConstants.PB_MessRate.Sec_1.ToString.Substring(4, (moduleConstants.PB_MessRate.Sec_1.ToString.Length - 4))
                Case moduleConstants.PB_MessRate.Sec_2
                    PB_mess_rate = moduleConstants.PB_MessRate.Sec_2.ToString.Substring(4, (moduleConstants.PB_MessRate.Sec_2.ToString.Length - 4))
                Case moduleConstants.PB_MessRate.Sec_3
                    PB_mess_rate = moduleConstants.PB_MessRate.Sec_3.ToString.Substring(4, (moduleConstants.PB_MessRate.Sec_3.ToString.Length - 4))

            End Select

            ExportText = ExportText & (PB_mess_rate & vbTab)

            Dim iCurrent As Integer
            ' RDU_Enabled is read left to right, not reversed, so character 0 is RDU1. For example
            ' "10000001" enables RDU1 and RDU8; a non-digit character makes CInt raise.
            For iCurrent = 0 To 7
                If CInt(DataReader1("RDU_Enabled").ToString.Trim.Substring(iCurrent, 1)) = 1 Then
                    PB_RDU = "RDU" & (iCurrent + 1).ToString & "=Enabled"
                Else
                    PB_RDU = "RDU" & (iCurrent + 1).ToString & "=Disabled"
                End If
                ExportText = ExportText & (PB_RDU & vbTab)
            Next

            ExportText = ExportText & vbCrLf

            '''''************Panel Bus End**************************************

            DataReader1.Close()
            conn.Close()

            ' WriteAllText creates or replaces the file; the end marker is appended with no
            ' trailing line break.
            System.IO.File.WriteAllText(filenm, ExportText & "#ENDPRITALIO")

            MsgBox("Panel data expored successfully", MsgBoxStyle.Information, "Pritalio SRP OSP")

        Else
            DataReader1.Close()
            conn.Close()
        End If

        ' Returning here keeps the success path from falling into the error block below.
        Return True
err_get_export_data:
        ' The reader may still be Nothing if the error came before ExecuteReader returned, hence
        ' the check before closing it.
        If Not IsNothing(DataReader1) Then DataReader1.Close()
        conn.Close()
        ErrorProcedure(Err, "get_export_data", Erl, "Module_Global")
        Return False
    End Function

    ''' <summary>
    ''' Accepts panel ids 10 to 99 inclusive. Any other value, such as 9 or 100, shows the same
    ''' repeater warning and returns False.
    ''' </summary>
    Friend Function validate_panel_no(ByVal panel_no As Integer) As Boolean
        Try
            If (panel_no >= 10) And (panel_no <= 99) Then
                Return True
            Else
                MessageBox.Show("Panel Id 1 to 9 can only be used for Repeater", "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Catch ex As Exception
            ErrorProcedure(Err, "validate_panel_no", Erl, "Module_Global")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False and moves focus to the control when a TextBox has empty text or a ComboBox has
    ''' no selection; any other control type always passes. The control's Tag, trimmed, names the
    ''' field in the message.
    ''' </summary>
    Friend Function checkBlank(ByVal cntrl As Control) As Boolean
        Dim expectedStr As String = "expected value"
        If Not IsNothing(cntrl.Tag) Then
            expectedStr = cntrl.Tag.ToString().Trim()
        End If
        If TypeOf cntrl Is TextBox Then
            ' Text is not trimmed, so a TextBox holding only spaces passes this check.
            If cntrl.Text = "" Then
                MessageBox.Show("Please enter " + expectedStr, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cntrl.Focus()
                Return False
            End If
        ElseIf TypeOf cntrl Is ComboBox Then
            If (DirectCast(cntrl, ComboBox).SelectedIndex) = -1 Then
                MessageBox.Show("Please select " + expectedStr, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cntrl.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Friend Function checkNumeric(ByVal cntrl As Control) As Boolean
        Dim expectedStr = "expected value"
        If Not IsNothing(cntrl.Tag) Then
            expectedStr = cntrl.Tag.ToString().Trim()
        End If
        ' IsNumeric accepts forms such as "1.5", "-3" or " 12 ", so this confirms only that the
        ' text converts to a number, not that it is a whole number.
        If Not (IsNumeric(cntrl.Text.Trim())) Then
            MessageBox.Show("Numeric value expected in " + expectedStr, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)

            cntrl.Focus()
            Return False
        End If
        Return True
    End Function

    Friend Function checkLimit(ByVal cntrl As Control, ByVal lengthValue As Integer) As Boolean
        Dim expectedStr As String = "expected value"
        If Not IsNothing(cntrl.Tag) Then
            expectedStr = cntrl.Tag.ToString().Trim()
        End If
        ' Requires an exact trimmed length, not a maximum: with lengthValue 4, "123 " trims to 3
        ' and fails, and "12345" fails as well.
        If (cntrl.Text.Trim.Length <> lengthValue) Then
            MessageBox.Show(expectedStr + " length should be " + CStr(lengthValue), "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cntrl.Focus()
            Return False
        End If
        Return True
    End Function

    Friend Function checkZero(ByVal cntrl As Control) As Boolean
        Dim expectedStr As String = " expected value"
        If Not IsNothing(cntrl.Tag) Then
            expectedStr = cntrl.Tag.ToString().Trim()
        End If
        ' The text must already be numeric, because CInt raises on anything else and there is no
        ' handler here. CInt rounds, so "0.4" rounds to 0 and is rejected.
        If CInt(cntrl.Text.Trim) = 0 Then
            MessageBox.Show(expectedStr + " value should not be zero", "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cntrl.Focus()
            Return False
        End If
        Return True
    End Function

    Friend Function checkEquals(ByVal cntrl1 As Control, ByVal cntrl2 As Control) As Boolean
        Dim expectedStr1 As String = "expected value 1"
        Dim expectedStr2 As String = "expected value 2"
        If Not IsNothing(cntrl1.Tag) Then
            expectedStr1 = cntrl1.Tag.ToString().Trim()
        End If
        If Not IsNothing(cntrl2.Tag) Then
            expectedStr2 = cntrl2.Tag.ToString().Trim()
        End If
        ' Rejects the pair when both trimmed texts are equal, including when both are empty; focus
        ' goes to the first control.
        If (cntrl1.Text.Trim = cntrl2.Text.Trim) Then
            MessageBox.Show(expectedStr1 + " value should not be same " + expectedStr2, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cntrl1.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Translates every caption under mainCntrl, depth first, when the active language id is not 1.
    ''' Each non-blank Text is looked up in the "Common" group and replaced only when the lookup
    ''' returns something. Right-to-left layout and the language font at size 8 are applied to every
    ''' control visited, whether or not its text changed.
    ''' </summary>
    Friend Sub convert_strings(ByVal mainCntrl As Control)
        If currentLanguageInfo.LanguageId = 1 Then

        Else
            Dim captionStr As String = Nothing
            For Each cntrl As Control In mainCntrl.Controls
                captionStr = Nothing
                If cntrl.Text.Trim() <> "" Then
                    captionStr = get_String_Value("Common", cntrl.Text, False)
                End If

                If captionStr IsNot Nothing Then
                    cntrl.Text = captionStr
                End If

                ' RightToLeft is only ever set to Yes here, never reset, so switching back to a
                ' left-to-right language needs the controls to be rebuilt.
                If currentLanguageInfo.RightToLeft Then
                    cntrl.RightToLeft = RightToLeft.Yes
                End If

                cntrl.Font = New Font(currentLanguageInfo.FontName, 8)

                If TypeOf cntrl Is ListView Then
                    ' ListView column headers are not in the Controls collection, so they are
                    ' translated on their own; the lookup result is assigned as returned.
                    For iCurrent = 0 To DirectCast(cntrl, ListView).Columns.Count - 1
                        DirectCast(cntrl, ListView).Columns(iCurrent).Text = get_String_Value("Common", DirectCast(cntrl, ListView).Columns(iCurrent).Text, False)
                    Next
                End If

                ' Recursion covers panels, group boxes and other containers, so calling this once
                ' on a form reaches every nested control.
                If cntrl.HasChildren = True Then
                    convert_strings(cntrl)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Refills the combo box with every languageStrings row whose Group_name equals grpName,
    ''' keeping the table's order. It uses column 1 for language id 1 and column 2 otherwise, and
    ''' clears the existing items first.
    ''' </summary>
    Friend Sub prepareCombo(cboName As Object, grpName As String)
        ' VB string equality treats Nothing and "" as equal, so an empty group name also leaves
        ' the combo untouched.
        If (cboName.ToString = Nothing) Or (grpName = Nothing) Then
        Else
            Dim infoText As EnumerableRowCollection(Of DataRow) = From infoValues In languageStrings Where infoValues("Group_name").ToString = grpName
            CType(cboName, ComboBox).Items.Clear()
            For Each infoValues As DataRow In infoText
                If currentLanguageInfo.LanguageId = 1 Then
                    CType(cboName, ComboBox).Items.Add(infoValues(1).ToString())
                Else
                    CType(cboName, ComboBox).Items.Add(infoValues(2).ToString())
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks a NumericUpDown's Value against its own Minimum and Maximum and reports the range
    ''' using the control's Tag, which must be set or the message line raises.
    ''' </summary>
    Friend Function validateTimeValues(ByVal fieldName As Object) As Boolean
        Dim fromVal As Decimal
        Dim toVal As Decimal
        Dim checkVal As Decimal

        fromVal = DirectCast(fieldName, NumericUpDown).Minimum
        toVal = DirectCast(fieldName, NumericUpDown).Maximum
        checkVal = DirectCast(fieldName, NumericUpDown).Value

        If (checkVal < fromVal Or checkVal > toVal) Then
            MessageBox.Show(DirectCast(fieldName, NumericUpDown).Tag.ToString() + " valid only between " + fromVal.ToString() + " and " + toVal.ToString(), "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Checks that a TextBox holds a whole number within MinVal..MaxVal; an empty box counts as
    ''' valid. The text must be numeric for CInt, and the Tag must be set for the message.
    ''' </summary>
    Friend Function validateRangeValues(ByVal fieldName As Object, ByVal MinVal As Integer, ByVal MaxVal As Integer) As Boolean
        Dim checkVal As Integer

        If DirectCast(fieldName, TextBox).Text.Length = 0 Then
            Return True
        Else
            checkVal = CInt(DirectCast(fieldName, TextBox).Text.Trim())
        End If

        If (checkVal < MinVal Or checkVal > MaxVal) Then
            ' Only the lower bound is zero-padded to four digits, so MinVal 1 and MaxVal 9999 are
            ' shown as "0001" and "9999".
            MessageBox.Show(DirectCast(fieldName, TextBox).Tag.ToString() + " valid only between " + MinVal.ToString().PadLeft(4, "0"c) + " and " + MaxVal.ToString(), "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Friend Function checkSpecialChars(ByVal e As System.Windows.Forms.KeyPressEventArgs) As Boolean
        'checks for '-' '.'
        If (e.KeyChar = "-"c) Or (e.KeyChar = "."c) Or (e.KeyChar = ","c) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Keystroke filter for whole numbers: codes 48-57 (digits 0-9) and 8 (backspace) are returned
    ''' unchanged. Any other code is set to 0 through ByRef so the caller's key is suppressed, and 0
    ''' is returned.
    ''' </summary>
    Friend Function IsNumberOnly(ByRef KeyAscii As Integer) As Integer
        On Error GoTo Err_IsNumberOnly

        Select Case KeyAscii
            ' Is the key a standard numeric key

            Case 48 To 57
                'or backspace

            Case 8
            ' An empty Case body lets the digit and backspace cases fall through to Return
            ' KeyAscii.
            Case Else
                ' Is it not all else fails

                ' Don't let it come through
                IsNumberOnly = 0
                KeyAscii = 0
                Exit Function
        End Select

        Return KeyAscii
' After an error the function reports it and returns its default value of 0.
Err_IsNumberOnly:
        ErrorProcedure(Err, frmName & "isNumberOnly", Erl, "Pritalio SRP")
    End Function

    ''' <summary>
    ''' Same as IsNumberOnly but also lets code 46 (the period) through, for decimal entry; every
    ''' other key is zeroed through ByRef and 0 is returned.
    ''' </summary>
    Friend Function IsNumber(ByRef KeyAscii As Integer) As Integer
        On Error GoTo Err_IsNumber

        Select Case KeyAscii
            ' Is the key a standard numeric key

            Case 48 To 57
                'or backspace

            Case 8
            Case 46 'check for the period also

            Case Else
                ' Is it not all else fails

                ' Don't let it come through
                IsNumber = 0
                KeyAscii = 0
                Exit Function
        End Select

        Return KeyAscii
Err_IsNumber:
        ErrorProcedure(Err, frmName & "isNumber", Erl, "Pritalio SRP")
    End Function
    ''' <summary>
    ''' Advances the shared frame and packet counters for a multi-frame transfer whose frames step
    ''' by 2. When frame_number differs from ClassStartNo, the frame moves on by 2 and the packet
    ''' resets to 1. At ClassStartNo with packet below 5, only a class start of 129 steps the
    ''' packet. From packet 5, the frame moves on by 2 and the packet resets to 1.
    ''' </summary>
    Friend Sub checkFramePacketNumbers(ClassStartNo As Integer)

        If frame_number <> ClassStartNo Then
            frame_number = frame_number + 2
            packet_number = 1
        ElseIf frame_number = ClassStartNo Then
            ' Example with ClassStartNo 129: frame 129 and packet 3 become packet 4; frame 129 and
            ' packet 5 become frame 131 and packet 1. For any other class start, frame equal and
            ' packet below 5 leave both counters unchanged.
            If packet_number < 5 Then
                ' Need to transmit another packets.
                If ClassStartNo = 129 Then
                    packet_number = packet_number + 1
                End If

            Else
                packet_number = 1
                frame_number = frame_number + 2
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates the nested application folders under myDocumentsPath, one level at a time, and sets
    ''' ApplicationDataPath. It returns True when the final Files folder is still missing
    ''' afterwards, so True signals a failure and False means the tree exists.
    ''' </summary>
    Friend Function find_missing_folders() As Boolean
        Dim bFolderNotFound As Boolean = False
        ' Resume Next lets any failed Dir or CreateDirectory move on to the next step; the final
        ' Dir check is the only place a failure shows.
        On Error Resume Next

        If Dir(myDocumentsPath & "\JALTANIX", FileAttribute.Directory) = "" Then
            Directory.CreateDirectory(myDocumentsPath & "\JALTANIX")
        End If

        If Dir(myDocumentsPath & "\JALTANIX\Pritalio SRP OSP Files", FileAttribute.Directory) = "" Then
            Directory.CreateDirectory(myDocumentsPath & "\JALTANIX\Pritalio SRP OSP Files")
        End If

        ApplicationDataPath = myDocumentsPath & "\JALTANIX\Pritalio SRP OSP Files\Application Data"
        If Dir(ApplicationDataPath, FileAttribute.Directory) = "" Then
            Directory.CreateDirectory(ApplicationDataPath)

        End If

        ' The trailing backslash is part of the rule: callers append "Files" and "Files\..."
        ' directly onto this path.
        ApplicationDataPath = ApplicationDataPath & "\"

        If Dir(ApplicationDataPath & "Files", FileAttribute.Directory) = "" Then
            Directory.CreateDirectory(ApplicationDataPath & "Files")
        End If

        ' -------- if any folder is not found and created -------------------------------------------------------------
        If Dir(ApplicationDataPath & "Files", FileAttribute.Directory) = "" Then 'Just to be sure all the folder are created
            bFolderNotFound = True
        End If

        Return bFolderNotFound
    End Function

#Region "functions to write data to text file"
    ''' <summary>
    ''' Appends a remark header and then a hex dump of Data_Array to filename, creating the file if
    ''' needed. Each byte becomes two uppercase hex digits and a space, with a line break before
    ''' indexes 0, 16, 32 and so on, so every dump line holds 16 bytes.
    ''' </summary>
    Friend Sub write_data_to_text(filename As String, Data_Array() As Byte, Optional ByVal Remark1 As String = "", Optional ByVal Remark2 As String = "")
        Dim i As Integer
        System.IO.File.AppendAllText(filename, Remark1 & vbCrLf & vbCrLf & Remark2 & vbCrLf)
        For i = 0 To Data_Array.Length - 1
            If (i Mod 16) = 0 Then System.IO.File.AppendAllText(filename, vbCrLf)
            ' Hex leaves out leading zeros, so the pad turns 10 into "0A" and keeps columns
            ' aligned; each byte is a separate append to the file.
            System.IO.File.AppendAllText(filename, Hex(Data_Array(i)).PadLeft(2, "0"c) & " ")
        Next
    End Sub
#End Region

#Region "functions to validate received configuration data"
    ''' <summary>
    ''' Maps a panel read command to the validator for its buffer. Each section has two command
    ''' codes, for example 131 or 161 for inputs and 139 or 165 for zones. It returns the
    ''' validator's result, or False for an unknown command or after an error.
    ''' </summary>
    Friend Function validateConfigData(ByVal readcmd As Integer, Optional ByVal pNo As Integer = 0) As Boolean
        Dim vSuccess As Boolean

        On Error GoTo err_validateConfigData

        Select Case readcmd
            Case 129, 160
                ' Commands 129 and 160 serve both the outputs and their patterns: pNo 0 checks the
                ' output records and 1-5 checks a pattern page; any other pNo leaves the result
                ' False.
                If pNo = 0 Then
                    vSuccess = validateOutputs_Data()
                End If

                If (pNo > 0 And pNo <= 5) Then
                    vSuccess = validatePatterns_Data(pNo)
                End If

            Case 131, 161
                vSuccess = validateInputs_Data()
            Case 133, 162
                vSuccess = validateRelease_Data()
            Case 135, 163
                vSuccess = validateRelay_Data()
            Case 137, 164
                vSuccess = validateGeneral_Data()
            Case 139, 165
                vSuccess = validateZone_Data()
            Case 141, 166
                vSuccess = validateRSI_Data()
        End Select

        Return vSuccess

err_validateConfigData:
        ErrorProcedure(Err, "validateConfigData", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Range-checks the first four bytes of each of three output records in Read_Outputs: function,
    ''' state, pattern and silencing, at a 19-byte stride, so records start at 0, 19 and 38. The
    ''' first value out of range returns False.
    ''' </summary>
    Friend Function validateOutputs_Data() As Boolean
        Dim iCurrent As Integer

        Dim ipos As Integer
        Dim All_outputs_Count As Integer
        On Error GoTo err_validateRead_Outputs_Data

        ipos = 0
        All_outputs_Count = 0

        For All_outputs_Count = 1 To 3
            ' The guard stops at offset 57, which is 3 records times 19 bytes, or at the 255
            ' buffer limit.
            If ipos >= 255 Or ipos >= (19 * 3) Then Exit For

            If Not checkValue(Read_Outputs(ipos), mOutput_Function_Min, mOutput_Function_Max) Then Return False
            If Not checkValue(Read_Outputs(ipos + 1), mOutput_State_Min, mOutput_State_Max) Then Return False


            If Not checkValue(Read_Outputs(ipos + 2), mOutput_Pattern_Min, mOutput_Pattern_Max) Then Return False
            If Not checkValue(Read_Outputs(ipos + 3), mOutput_Silencing_Min, mOutput_Silencing_Max) Then Return False


            ipos = ipos + 19
        Next All_outputs_Count

        Return True

err_validateRead_Outputs_Data:
        ErrorProcedure(Err, "validateRead_Outputs_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks pattern step records in Read_Outputs, addressed by 256-byte pages starting at 256
    ''' times uNo. Each 13-byte step holds on-time at bytes 0-3, off-time at 4-7, starting state at
    ''' 8 and iterations at 9-12. The inner guard stops at an offset of 255 or 208 (16 steps of 13
    ''' bytes).
    ''' </summary>
    Friend Function validatePatterns_Data(ByVal uNo As Integer) As Boolean
        Dim iCurrent As Integer
        Dim ipos As Integer
        Dim PatternNo As Integer

        On Error GoTo err_validateRead_Outputs_Data

        ipos = 0
        iCurrent = 0
        ipos = 256 * uNo

        For PatternNo = 1 To uNo
            For iCurrent = 1 To 16
                If ipos >= 255 Or ipos >= (13 * 16) Then Exit For

                ' getNumTextfromBytes is given the first and last index of a four-byte field, and
                ' its result is checked against the limits.
                If Not checkValue(getNumTextfromBytes(Read_Outputs, ipos, ipos + 3), mPulse_On_Time_Min, mPulse_On_Time_Max) Then Return False
                If Not checkValue(getNumTextfromBytes(Read_Outputs, ipos + 4, ipos + 7), mPulse_Off_Time_Min, mPulse_Off_Time_Max) Then Return False
                If Not checkValue(Read_Outputs(ipos + 8), mPulse_Starting_State_Min, mPulse_Starting_State_Max) Then Return False

                If Not checkValue(getNumTextfromBytes(Read_Outputs, ipos + 9, ipos + 12), mPulse_Iterations_Min, mPulse_Iterations_Max) Then Return False
                ipos = ipos + 13

            Next iCurrent

            ' Moves to the next 256-byte page for the next outer pass; pattern 1 finishes by
            ' setting 512.
            ipos = 256 + (PatternNo * 256)
        Next PatternNo

        Return True

err_validateRead_Outputs_Data:
        ErrorProcedure(Err, "validateRead_Outputs_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks type and connection type, the first two bytes of each of five input records in
    ''' Read_Inputs, at a 17-byte stride (offsets 0, 17, 34, 51, 68), stopping at offset 85 or 255.
    ''' </summary>
    Friend Function validateInputs_Data() As Boolean
        Dim iCurrent As Integer
        Dim ipos As Integer
        Dim All_inputs_Count As Integer

        On Error GoTo err_validateRead_Inputs_Data

        ipos = 0
        All_inputs_Count = 0

        For All_inputs_Count = 1 To 5
            If ipos >= 255 Or ipos >= (17 * 5) Then Exit For

            If Not checkValue(Read_Inputs(ipos), mInput_Type_Min, mInput_Type_Max) Then Return False
            If Not checkValue(Read_Inputs(ipos + 1), mInput_Conn_Type_Min, mInput_Conn_Type_Max) Then Return False

            ipos = ipos + 17
        Next All_inputs_Count
        Return True

err_validateRead_Inputs_Data:
        ErrorProcedure(Err, "validateRead_Inputs_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks the single release/hold record in Read_Release at fixed offsets. Single bytes:
    ''' release type 0, hold type 1, hold pattern 2, manual release type 11, extract activation 20.
    ''' Four-byte fields: release delay 3-6, reset inhibit 7-10, pattern on 12-15, pattern off
    ''' 16-19, extract on-time 21-24.
    ''' </summary>
    Friend Function validateRelease_Data() As Boolean
        Dim ipos As Integer

        On Error GoTo err_validateRead_ReleaseHold_Data

        ipos = 0

        If Not checkValue(Read_Release(ipos), mRelease_Type_Min, mRelease_Type_Max) Then Return False
        If Not checkValue(Read_Release(ipos + 1), mHold_Type_Min, mHold_Type_Max) Then Return False
        If Not checkValue(Read_Release(ipos + 2), mHold_Pattern_Min, mHold_Pattern_Max) Then Return False

        If Not checkValue(getNumTextfromBytes(Read_Release, ipos + 3, ipos + 6), mRelease_Delay_Time_Min, mRelease_Delay_Time_Max) Then Return False
        If Not checkValue(getNumTextfromBytes(Read_Release, ipos + 7, ipos + 10), mReset_Inhibit_Time_Min, mReset_Inhibit_Time_Max) Then Return False


        If Not checkValue(Read_Release(ipos + 11), mManual_Release_Type_Min, mManual_Release_Type_Max) Then Return False

        If Not checkValue(getNumTextfromBytes(Read_Release, ipos + 12, ipos + 15), mRelease_Pattern_On_Time_Min, mRelease_Pattern_On_Time_Max) Then Return False
        If Not checkValue(getNumTextfromBytes(Read_Release, ipos + 16, ipos + 19), mRelease_Pattern_Off_Time_Min, mRelease_Pattern_Off_Time_Max) Then Return False

        If Not checkValue(Read_Release(ipos + 20), mExtract_Activation_Type_Min, mExtract_Activation_Type_Max) Then Return False
        If Not checkValue(getNumTextfromBytes(Read_Release, ipos + 21, ipos + 24), mExtract_On_Time_Min, mExtract_On_Time_Max) Then Return False

        Return True

err_validateRead_ReleaseHold_Data:
        ErrorProcedure(Err, "validateRead_ReleaseHold_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks state to follow, input to follow and logic function, the first three bytes of each of
    ''' four relay records in Read_Relays, at an 18-byte stride (offsets 0, 18, 36, 54), stopping at
    ''' 72 or 255.
    ''' </summary>
    Friend Function validateRelay_Data() As Boolean
        Dim iCurrent As Integer
        Dim ipos As Integer
        Dim All_relays_Count As Integer

        On Error GoTo err_validateRead_Relays_Data

        ipos = 0
        All_relays_Count = 0

        For All_relays_Count = 1 To 4
            If ipos >= 255 Or ipos >= (18 * 4) Then Exit For

            If Not checkValue(Read_Relays(ipos), mRelay_State_To_Follow_Min, mRelay_State_To_Follow_Max) Then Return False
            If Not checkValue(Read_Relays(ipos + 1), mRelay_Input_To_Follow_Min, mRelay_Input_To_Follow_Max) Then Return False
            If Not checkValue(Read_Relays(ipos + 2), mRelay_Follow_Logic_Function_Min, mRelay_Follow_Logic_Function_Max) Then Return False

            ipos = ipos + 18
        Next All_relays_Count

        Return True

err_validateRead_Relays_Data:
        ErrorProcedure(Err, "validateRead_Relays_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks the type byte of four zone records at a 16-byte stride (offsets 0, 16, 32, 48), then
    ''' one heat detector setting byte. After the loop ipos is 64, so that setting is read from
    ''' offset 64.
    ''' </summary>
    Friend Function validateZone_Data() As Boolean
        Dim iCurrent As Integer
        Dim ipos As Integer
        Dim All_zones_Count As Integer

        On Error GoTo err_validateRead_Zones_Data

        ipos = 0
        All_zones_Count = 0

        For All_zones_Count = 1 To 4
            ' The 63 guard does not cut the loop short here: the fourth record at 48 is still
            ' checked and ipos then ends at 64.
            If ipos >= 255 Or ipos >= 63 Then Exit For

            If Not checkValue(Read_Zones(ipos), mZone_Type_Min, mZone_Type_Max) Then Return False

            ipos = ipos + 16
        Next All_zones_Count

        If Not checkValue(Read_Zones(ipos), mPritalio_Heat_Det_Setting_Min, mPritalio_Heat_Det_Setting_Max) Then Return False

        Return True

err_validateRead_Zones_Data:
        ErrorProcedure(Err, "validateRead_Zones_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks the general block in Read_General at fixed offsets: language 0, date format 1, DST
    ''' on/off 2, then two groups of month, day, week number and hour at 3-6 and 7-10 against the
    ''' same limits. It continues with multi-byte fields at 11-20, the tell-tale flag at 63, and two
    ''' auxiliary power bytes at 64 and 65.
    ''' </summary>
    Friend Function validateGeneral_Data() As Boolean
        On Error GoTo err_validateRead_General_Data

        If Not checkValue(Read_General(0), mCurrent_Language_Min, mCurrent_Language_Max) Then Return False
        If Not checkValue(Read_General(1), mDate_Format_Min, mDate_Format_Max) Then Return False
        If Not checkValue(Read_General(2), mDST_On_Off_Setting_Min, mDST_On_Off_Setting_Max) Then Return False
        If Not checkValue(Read_General(3), mDST_Month_Min, mDST_Month_Max) Then Return False
        If Not checkValue(Read_General(4), mDST_Day_Min, mDST_Day_Max) Then Return False
        If Not checkValue(Read_General(5), mDST_Week_Num_Min, mDST_Week_Num_Max) Then Return False
        If Not checkValue(Read_General(6), mDST_Hour_Min, mDST_Hour_Max) Then Return False
        If Not checkValue(Read_General(7), mDST_Month_Min, mDST_Month_Max) Then Return False
        If Not checkValue(Read_General(8), mDST_Day_Min, mDST_Day_Max) Then Return False
        If Not checkValue(Read_General(9), mDST_Week_Num_Min, mDST_Week_Num_Max) Then Return False
        If Not checkValue(Read_General(10), mDST_Hour_Min, mDST_Hour_Max) Then Return False

        ' Firmware version spans four bytes; the access code and the two fields after it span two
        ' bytes each.
        If Not checkValue(getNumTextfromBytes(Read_General, 11, 14), mFirmware_Version_Min, mFirmware_Version_Max) Then Return False

        If Not checkValue(getNumTextfromBytes(Read_General, 15, 16), mUser_Access_Code_Min, mUser_Access_Code_Max) Then Return False
        ' These two fields use literal limits of 1 to 9999 rather than named constants, so zero is
        ' rejected.
        If Not checkValue(getNumTextfromBytes(Read_General, 17, 18), 1, 9999) Then Return False
        If Not checkValue(getNumTextfromBytes(Read_General, 19, 20), 1, 9999) Then Return False


        If Not checkValue(Read_General(63), mTell_Tale_LED_Flag_Min, mTell_Tale_LED_Flag_Max) Then Return False

        If Not checkValue(Read_General(64), mAux_Pwr_Switched_Min, mAux_Pwr_Switched_Max) Then Return False
        If Not checkValue(Read_General(65), mAux_Pwr_Switched_Min, mAux_Pwr_Switched_Max) Then Return False

        Return True

err_validateRead_General_Data:
        ErrorProcedure(Err, "validateRead_General_Data", Erl, "Common Module")
    End Function

    ''' <summary>
    ''' Checks device type and supervision, a two-byte record for each of eight RSI devices in
    ''' Read_RSIs (offsets 0, 2, ... 14), stopping at offset 16 or 255; the first value out of range
    ''' returns False.
    ''' </summary>
    Friend Function validateRSI_Data() As Boolean
        Dim iCurrent As Integer
        Dim ipos As Integer
        Dim RSI_Count As Integer
        On Error GoTo err_validateRSI_Data

        ipos = 0
        RSI_Count = 0

        For RSI_Count = 1 To 8
            If ipos >= 255 Or ipos >= (2 * 8) Then Exit For

            If Not checkValue(Read_RSIs(ipos), mRSI_Device_Type_Min, mRSI_Device_Type_Max) Then Return False
            If Not checkValue(Read_RSIs(ipos + 1), mRSI_Supervision_Min, mRSI_Supervision_Max) Then Return False


            ipos = ipos + 2
        Next RSI_Count

        Return True

err_validateRSI_Data:
        ErrorProcedure(Err, "validateRSI_Data", Erl, "Common Module")
    End Function
#End Region
End Module
