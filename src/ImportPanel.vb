' Lets the user pick another site's SRP database, choose one of its panels and copy that panel's
' row into the site at selected_site_path under a panel number that site does not yet use.
' Browsing fills txtSite. FillPanels then lists the source panels from that file and, through
' AddPanels, the free numbers in the destination. Import checks the choices with isValidData,
' reads the source row, builds a quoted value list with SqlText and passes it to Insert_in_Table
' for the destination. Both combo boxes hold text such as "PANEL 007", and the three digits are
' cut out again wherever a panel number is needed.
Imports System.Data.OleDb
Friend Class ImportPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user choose the source SRP file. After checking the extension and that the file is
    ''' not the destination site, it loads both panel lists; on cancel or a bad choice it returns
    ''' without loading them.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
        Dim OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
        Dim imp_SRP_file As String
        imp_SRP_file = ""
        OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        'To show only SRP files for import...
        With OpenFileDialog1
            'Note: To show the dialog box with only SRP files...
            .Filter = "Pritalio SRP Site Files (*.SRP)|*.SRP"
            .InitialDirectory = PritalioFilesPath
            .RestoreDirectory = True
            .CheckFileExists = True
            .FileName = ""
            'Check whether cancel is pressed.
            If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            'If a SRP file is opened, set the text box's text proerty to the file name
            If .FileName = "" Then
                Exit Sub
            Else
                txtSite.Text = .FileName
                'IMPORTED SRP FILE NAME (FILE LOCATION MODIFICATION)
                imp_SRP_file = StrReverse(Mid(StrReverse(txtSite.Text), 1, InStr(1, StrReverse(txtSite.Text), "\") - 1))
                ' Checks the last four characters in any case, so "Site1.SRP" (length 9) gives ".SRP"
                ' from position 6, and "Site1" is kept once the extension is stripped.
                If UCase(Mid(imp_SRP_file, Len(imp_SRP_file) - 3)) = ".SRP" Then
                    imp_SRP_file = Mid(imp_SRP_file, 1, Len(imp_SRP_file) - 4)
                Else
                    MsgBox("Invalid file source.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                    Exit Sub
                End If
                ' Trimmed before the comparison so stray spaces cannot make the destination path
                ' look like a different file.
                txtSite.Text = Trim(txtSite.Text)
                'Check whether the currently opened site is same as the selected site name
                If Trim(selected_site_path) <> txtSite.Text Then
                    'Fill current panel numbers for the selected site
                    FillPanels()
                Else
                    MsgBox("Source and designation site files should not be same. Please use copy option instead.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                    ' Empties both lists so no panels from an earlier selection remain choosable
                    ' after the refusal.
                    cboFromPanel.Items.Clear()
                    cboToPanel.Items.Clear()
                    Exit Sub
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Reloads both combo boxes: the source list from the file in txtSite, and the destination list
    ''' from AddPanels, or from every number 1 to cst_MaxNoOfPanels when AddPanels returns False.
    ''' </summary>
    Private Sub FillPanels()
        Dim ExistingPanels As OleDbConnection = New OleDbConnection
        Dim objDataReader As OleDbDataReader
        Dim iCtr As Integer
        Dim cmdPanel As OleDbCommand = New OleDbCommand

        cboFromPanel.Items.Clear()
        cboToPanel.Items.Clear()
        ' If the source database cannot be opened, both lists are left empty and nothing else
        ' runs.
        If Not OpenDatabaseConn(ExistingPanels, txtSite.Text) Then Exit Sub
        cmdPanel.Connection = ExistingPanels
        cmdPanel.CommandText = "Select * from Panel order by PanelId "
        objDataReader = cmdPanel.ExecuteReader
        Do While objDataReader.Read
            ' Val then Format gives a zero-padded label, so PanelId 7 becomes "PANEL 007". The
            ' import reads the digits back from positions 7 to 9.
            cboFromPanel.Items.Add("PANEL " & Format$(Val(objDataReader("PanelId")), "000"))
        Loop
        ' Selecting the first item puts valid text in the combo, so isValidData passes its source
        ' check without further user action.
        If cboFromPanel.Items.Count = 0 Then
            MsgBox("No Panel(s) is available for Import", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
        Else
            cboFromPanel.SelectedIndex = 0
        End If
        objDataReader.Close()
        'close database connection
        ExistingPanels.Close()

        'Fill the "to Panel" Combo with 10 panels
        For iCtr = 1 To cst_MaxNoOfPanels
            cboToPanel.Items.Add("PANEL " & Format$(iCtr, "000"))
        Next

        'Add the existing panels to Destination combo box
        cboToPanel.Items.Clear()
        ' AddPanels returns False only when the destination database cannot be opened. In that
        ' case every panel number is offered instead.
        If Not AddPanels() Then
            'fill panels if no panels
            For iCtr = 1 To cst_MaxNoOfPanels
                cboToPanel.Items.Add("PANEL " & Format$(iCtr, "000"))
            Next
        End If
        'set the combo value to 1st item
        If cboToPanel.Items.Count <> 0 Then
            cboToPanel.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Fills cboToPanel with the panel numbers from 1 to cst_MaxNoOfPanels that have no row in the
    ''' destination site's Panel table. It returns True once that list is built.
    ''' </summary>
    Private Function AddPanels() As Boolean
        ' Indexed directly by panel number (0 to 250), so each PanelId read from the destination
        ' must fall in that range.
        Dim arrAllowedPanels(250) As Integer
        Dim cmdPanels As OleDbCommand = New OleDbCommand
        Dim objDataReader As OleDbDataReader
        Dim PanelDB As OleDbConnection = New OleDbConnection
        Dim iLoopCntr As Integer

        AddPanels = False

        ' Each slot first holds its own number. Used numbers are then set to 0, and any slot still
        ' nonzero is free. With a maximum of 10 and panels 2 and 5 present, 1, 3, 4 and 6 to 10
        ' are offered.
        For iLoopCntr = 1 To cst_MaxNoOfPanels
            arrAllowedPanels(iLoopCntr) = iLoopCntr
        Next

        If Not OpenDatabaseConn(PanelDB, selected_site_path) Then Exit Function

        cmdPanels.Connection = PanelDB
        'get list of database panels
        cmdPanels.CommandText = "SELECT PanelId From Panel"
        objDataReader = cmdPanels.ExecuteReader
        Do While objDataReader.Read
            arrAllowedPanels(CInt(objDataReader("PanelId"))) = 0
        Loop
        objDataReader.Close()
        'close database connection
        PanelDB.Close()

        'show only new panels
        For iLoopCntr = 1 To cst_MaxNoOfPanels
            If arrAllowedPanels(iLoopCntr) <> 0 Then
                cboToPanel.Items.Add("PANEL " & Format$(iLoopCntr, "000"))
            End If
        Next iLoopCntr
        AddPanels = True
    End Function

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub ImportPanel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Returns True when a check fails, after showing a message and focusing the control to fix.
    ''' Returns False when every check passes. The checks run in order and the first failure stops
    ''' the rest, so the caller treats True as "skip the import".
    ''' </summary>
    Private Function isValidData() As Boolean
        Dim imp_SRP_file As String

        isValidData = False
        If Trim(txtSite.Text) = "" Then
            MsgBox("Please select a site", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
            isValidData = True
            cmdBrowse.Focus()
        Else
            'IMPORTED SRP FILE NAME (FILE LOCATION MODIFICATION)
            imp_SRP_file = StrReverse(Mid(StrReverse(txtSite.Text), 1, InStr(1, StrReverse(txtSite.Text), "\") - 1))
            ' Compares the last four characters of the file name with ".SRP", in any case.
            If UCase(StrReverse(Mid$(StrReverse(imp_SRP_file), 1, 4))) <> ".SRP" Then
                MsgBox("Invalid file source", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                isValidData = True
                cmdBrowse.Focus()
            ElseIf Trim(imp_SRP_file) = "" Then
                MsgBox("Please select a site", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                isValidData = True
                cmdBrowse.Focus()
            ElseIf Trim(cboFromPanel.Text) = "" Then
                MsgBox("Please select the Source Panel to import", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                isValidData = True
                cboFromPanel.Focus()
            ElseIf Trim(cboToPanel.Text) = "" Then
                MsgBox("Please select the Destination Panel to import", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
                isValidData = True
                cboToPanel.Focus()
            End If
        End If
    End Function
    ''' <summary>
    ''' Copies one source panel row into the destination. It validates the panel texts, reads the
    ''' row from txtSite's database and builds the value list that starts with the destination panel
    ''' number. Then it inserts that list, refreshes PanelDetails and closes the form.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport.Click
        Dim sqlQry As String
        Dim cmdPanel As OleDbCommand = New OleDbCommand
        Dim ExistingPanelDB As OleDbConnection = New OleDbConnection
        Dim objDataReader As OleDbDataReader

        ' Substring(6, 3) picks the digits of "PANEL 012", giving 12. The length test keeps
        ' shorter text, such as the bare "001" items added on load, from reaching the substring.
        If cboFromPanel.Text.Length >= 9 AndAlso Not validate_panel_no(CInt(cboFromPanel.Text.Substring(6, 3))) Then
            Exit Sub
        End If
        If cboToPanel.Text.Length >= 9 AndAlso Not validate_panel_no(CInt(cboToPanel.Text.Substring(6, 3))) Then
            Exit Sub
        End If

        If isValidData() Then GoTo SkipImport

        ' From here on, any runtime error jumps to S_Error, which closes what was opened and ends
        ' the form.
        On Error GoTo S_Error
        If Not OpenDatabaseConn(ExistingPanelDB, txtSite.Text) Then Exit Sub
        cmdPanel.Connection = ExistingPanelDB
        ' Mid is 1-based, so positions 7 to 9 are the same three digits that Substring(6, 3)
        ' takes.
        cmdPanel.CommandText = "Select * from Panel WHERE panelId = " & Val(Mid(cboFromPanel.Text, 7, 3))
        objDataReader = cmdPanel.ExecuteReader
        sqlQry = ""
        If objDataReader.Read Then
            With objDataReader
                ' The first value is the destination number, unquoted. Every column after it is
                ' wrapped in single quotes and joined by commas in this fixed column order, so
                ' adding or moving a column here changes the order of the values passed on.
                sqlQry = Val(Mid(cboToPanel.Text, 7, 3)) & ",'" & _
                    SqlText(.Item("PanelSoftwareVersion")) & "','" & SqlText(.Item("PanelSerialNumber")) & "','" & SqlText(.Item("PanelMode")) & "','" & _
                    SqlText(.Item("PanelType")) & "','" & SqlText(.Item("FactoryLevelCode")) & "','" & SqlText(.Item("PanelName")) & "','" & _
                    SqlText(.Item("UserText1")) & "','" & SqlText(.Item("UserText2")) & "','" & SqlText(.Item("UserText3")) & "','" & _
                    SqlText(.Item("UserText4")) & "','" & SqlText(.Item("UserLevelCode")) & "','" & SqlText(.Item("SuprLevelCode")) & "','" & _
                    SqlText(.Item("EngrLevelCode")) & "','" & SqlText(.Item("Output_1_State")) & "','" & SqlText(.Item("Output_1_Silencing_Type")) & "','" & _
                    SqlText(.Item("Output_1_Pattern_Type")) & "','" & SqlText(.Item("Output_1_Nickname")) & "','" & SqlText(.Item("Output_2_State")) & "','" & _
                    SqlText(.Item("Output_2_Silencing_Type")) & "','" & SqlText(.Item("Output_2_Pattern_Type")) & "','" & SqlText(.Item("Output_2_Nickname")) & "','" & _
                    SqlText(.Item("Output_3_State")) & "','" & SqlText(.Item("Output_3_Silencing_Type")) & "','" & SqlText(.Item("Output_3_Pattern_Type")) & "','" & _
                    SqlText(.Item("Output_3_Nickname")) & "','" & SqlText(.Item("Input_1_Type")) & "','" & SqlText(.Item("Input_1_Nickname")) & "','" & _
                    SqlText(.Item("Input_2_Type")) & "','" & SqlText(.Item("Input_2_Nickname")) & "','" & SqlText(.Item("Input_3_Type")) & "','" & _
                    SqlText(.Item("Input_3_Nickname")) & "','" & SqlText(.Item("Predischarge_Time")) & "','" & SqlText(.Item("Post_Release_Time")) & "','" & _
                    SqlText(.Item("Soak_Time")) & "','" & SqlText(.Item("Auto_Extract_Time")) & "','" & SqlText(.Item("Hold_Type")) & "','" & _
                    SqlText(.Item("Auto_Hold_Countdown_time")) & "','" & SqlText(.Item("Manual_Hold_Countdown_Time")) & "','" & SqlText(.Item("Relay_1_Assignment_Type")) & "','" & _
                    SqlText(.Item("Relay_1_Input_To_Follow")) & "','" & SqlText(.Item("Relay_1_State_To_Follow")) & "','" & SqlText(.Item("Relay_1_Is_Latched")) & "','" & _
                    SqlText(.Item("Relay_1_Nickname")) & "','" & SqlText(.Item("Relay_2_Assignment_Type")) & "','" & SqlText(.Item("Relay_2_Input_To_Follow")) & "','" & _
                    SqlText(.Item("Relay_2_State_To_Follow")) & "','" & SqlText(.Item("Relay_2_Is_Latched")) & "','" & SqlText(.Item("Relay_2_Nickname")) & "','" & _
                    SqlText(.Item("Relay_3_Assignment_Type")) & "','" & SqlText(.Item("Relay_3_Input_To_Follow")) & "','" & SqlText(.Item("Relay_3_State_To_Follow")) & "','" & _
                    SqlText(.Item("Relay_3_Is_Latched")) & "','" & SqlText(.Item("Relay_3_Nickname")) & "','" & SqlText(.Item("Relay_4_Assignment_Type")) & "','" & _
                    SqlText(.Item("Relay_4_Input_To_Follow")) & "','" & SqlText(.Item("Relay_4_State_To_Follow")) & "','" & SqlText(.Item("Relay_4_Is_Latched")) & "','" & _
                    SqlText(.Item("Relay_4_Nickname")) & "','" & SqlText(.Item("Relay_5_Assignment_Type")) & "','" & SqlText(.Item("Relay_5_Input_To_Follow")) & "','" & _
                    SqlText(.Item("Relay_5_State_To_Follow")) & "','" & SqlText(.Item("Relay_5_Is_Latched")) & "','" & SqlText(.Item("Relay_5_Nickname")) & "','" & _
                    SqlText(.Item("Current_Language")) & "','" & SqlText(.Item("Zone_1_In_Use")) & "','" & SqlText(.Item("Zone_1_Treat_Heat_Like_MCP")) & "','" & _
                    SqlText(.Item("Zone_1_Enabled")) & "','" & SqlText(.Item("Zone_1_Circuit_Type")) & "','" & SqlText(.Item("Zone_1_Confirmation_Delay")) & "','" & _
                    SqlText(.Item("Zone_1_Alarm_Delay")) & "','" & SqlText(.Item("Zone_1_Nickname")) & "','" & SqlText(.Item("Zone_2_In_Use")) & "','" & _
                    SqlText(.Item("Zone_2_Treat_Heat_Like_MCP")) & "','" & SqlText(.Item("Zone_2_Enabled")) & "','" & SqlText(.Item("Zone_2_Circuit_Type")) & "','" & _
                    SqlText(.Item("Zone_2_Confirmation_Delay")) & "','" & SqlText(.Item("Zone_2_Alarm_Delay")) & "','" & SqlText(.Item("Zone_2_Nickname")) & "','" & _
                    SqlText(.Item("Zone_3_In_Use")) & "','" & SqlText(.Item("Zone_3_Treat_Heat_Like_MCP")) & "','" & SqlText(.Item("Zone_3_Enabled")) & "','" & _
                    SqlText(.Item("Zone_3_Circuit_Type")) & "','" & SqlText(.Item("Zone_3_Confirmation_Delay")) & "','" & SqlText(.Item("Zone_3_Alarm_Delay")) & "','" & _
                    SqlText(.Item("Zone_3_Nickname")) & "','" & SqlText(.Item("Zone_4_In_Use")) & "','" & SqlText(.Item("Zone_4_Treat_Heat_Like_MCP")) & "','" & _
                    SqlText(.Item("Zone_4_Enabled")) & "','" & SqlText(.Item("Zone_4_Circuit_Type")) & "','" & SqlText(.Item("Zone_4_Confirmation_Delay")) & "','" & _
                    SqlText(.Item("Zone_4_Alarm_Delay")) & "','" & SqlText(.Item("Zone_4_Nickname")) & "','" & SqlText(.Item("Date_Format")) & "','" & _
                    SqlText(.Item("MAC_Address")) & "','" & SqlText(.Item("Verify_Deacti_Delay")) & "'"
            End With
        End If
        objDataReader.Close()
        ExistingPanelDB.Close()
        ' The connection and reader are closed before the insert, so the source database is not
        ' held open while the destination is written.
        Insert_in_Table(selected_site_path, sqlQry, "Panel", PanelTable.PanelId, "PanelId")
        ' Refreshes the panel list on PanelDetails so the copied panel appears there once this
        ' form closes.
        PanelDetails.FillPanels()
        Me.Close()
        Exit Sub
' objDataReader may still be Nothing if the error happened before ExecuteReader, hence the check.
' After the message, control falls through to SkipImport and the procedure ends.
S_Error:
        If Not IsNothing(objDataReader) Then objDataReader.Close()
        ExistingPanelDB.Close()
        MsgBox("Cannot import selected panel.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
        Me.Close()
SkipImport:

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; Zone 'A' becomes
    ''' Zone ''A''. The value must not be Nothing, since ToString is called on it.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return value.ToString().Replace("'", "''")
    End Function

    ''' <summary>
    ''' Prefills the destination list with bare three-digit numbers. FillPanels replaces them with
    ''' "PANEL nnn" entries once a source file is chosen.
    ''' </summary>
    Private Sub ImportPanel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim iCtr As Integer

        cboFromPanel.Items.Clear()
        'Fill the "to Panel" Combo with 10 panels
        For iCtr = 1 To cst_MaxNoOfPanels
            cboToPanel.Items.Add(Format$(iCtr, "000"))
        Next
    End Sub

    ''' <summary>
    ''' Runs the same panel number check as the import when focus leaves the source combo. It
    ''' applies only when the text is long enough to hold the "PANEL nnn" digits at index 6.
    ''' </summary>
    Private Sub cboFromPanel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFromPanel.Leave
        If cboFromPanel.Text.Length < 9 Then Exit Sub
        If Not validate_panel_no(CInt(cboFromPanel.Text.Substring(6, 3))) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same check as for the source combo, applied to the destination combo's text when focus
    ''' leaves it.
    ''' </summary>
    Private Sub cbotoPanel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboToPanel.Leave
        If cboToPanel.Text.Length < 9 Then Exit Sub
        If Not validate_panel_no(CInt(cboToPanel.Text.Substring(6, 3))) Then
            Exit Sub
        End If
    End Sub
End Class
