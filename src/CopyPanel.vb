' Copies every stored setting of one panel into a new panel row, both read from and written to the
' OleDb database at selected_site_path. On load, SearchPanels fills the From list with the panel
' ids in the table, and AddPanels fills the To list with the numbers not yet in use. cmdCopy_Click
' then checks both choices, reads the source row, and builds a comma-separated value list with the
' target number in place of the source id. It passes that list to Insert_in_Table, refreshes
' PanelDetails and closes. Every combo item has the form "Panel NNN", and both the copy and the
' leave handlers read the number back out of that text.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Form whose two combos hold "Panel NNN" texts; the number parsing in this class depends on that
''' exact format.
''' </summary>
Friend Class CopyPanel
	Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        'This procedure is used to close the Form 

        Me.Close()

    End Sub

    Private Sub cmdCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopy.Click
        'This Procedure is used to copy  the complete data of one panel to other panel

        ' This needs the "Panel NNN" text that SearchPanels builds. Substring(6, 3) takes the
        ' three digits after "Panel ", so "Panel 007" gives 7. A shorter text, such as an empty
        ' combo, skips this check and is stopped by isValidData.
        If cboFromPanel.Text.Length >= 9 AndAlso Validate_Panel_No(CInt(cboFromPanel.Text.Substring(6, 3))) = False Then
            Exit Sub
        End If

        ' Mirrors the From check for the target number, and likewise skips texts shorter than nine
        ' characters.
        If cboToPanel.Text.Length >= 9 AndAlso Validate_Panel_No(CInt(cboToPanel.Text.Substring(6, 3))) = False Then
            Exit Sub
        End If

        ' This runs after the panel-number checks, which skip an empty combo; it is stopped here.
        If isValidData() Then
            ' isValidData returns True when a check fails, so True here means stop without
            ' touching the database.
            Exit Sub
        End If

        Dim Conn As New OleDbConnection
        Dim cmdSelect As New OleDbCommand
        Dim cmdInsert As New OleDbCommand
        Dim strValues As String
        Dim reader As OleDbDataReader

        ' When the connection cannot be opened, the copy ends here and nothing is read or written.
        If OpenDatabaseConn(Conn, selected_site_path) = False Then
            Exit Sub
        End If

        cmdSelect.Connection = Conn
        cmdInsert.Connection = Conn

        ' Mid is 1-based, so Mid(text, 7, 3) reads the same digits as Substring(6, 3); "Panel 012"
        ' gives Val("012") = 12 and the query filters panelId = 12.
        cmdSelect.CommandText = "Select * from Panel WHERE panelId = " & Val(Mid(cboFromPanel.Text, 7, 3))

        reader = cmdSelect.ExecuteReader()
        strValues = ""

        ' Only the first matching row is used. If none is found, strValues stays empty and is
        ' still passed to Insert_in_Table.
        If (reader.Read()) Then
            With reader

                ' The source PanelId is not read. The target number goes first without quotes, and
                ' every other column follows as a quoted text literal, for example
                ' 12,'v1','SN5',... Numeric and flag columns are therefore also sent as quoted
                ' strings.
                strValues = Val(Mid(cboToPanel.Text, 7, 3)) & ",'" & _
                       QuoteSql(.Item("PanelSoftwareVersion")) & "','" & _
                       QuoteSql(.Item("PanelSerialNumber")) & "','" & _
                       QuoteSql(.Item("PanelMode")) & "','" & _
                       QuoteSql(.Item("PanelType")) & "','" & _
                       QuoteSql(.Item("FactoryLevelCode")) & "','" & _
                       QuoteSql(.Item("PanelName")) & "','" & _
                       QuoteSql(.Item("UserText1")) & "','" & _
                       QuoteSql(.Item("UserText2")) & "','" & _
                       QuoteSql(.Item("UserText3")) & "','" & _
                       QuoteSql(.Item("UserText4")) & "','" & _
                       QuoteSql(.Item("UserLevelCode")) & "','" & _
                       QuoteSql(.Item("SuprLevelCode")) & "','" & _
                       QuoteSql(.Item("EngrLevelCode")) & "','" & _
                       QuoteSql(.Item("Output_1_State")) & "','" & _
                       QuoteSql(.Item("Output_1_Silencing_Type")) & "','" & _
                       QuoteSql(.Item("Output_1_Pattern_Type")) & "','" & _
                       QuoteSql(.Item("Output_1_Nickname")) & "','" & _
                       QuoteSql(.Item("Output_2_State")) & "','" & _
                       QuoteSql(.Item("Output_2_Silencing_Type")) & "','" & _
                       QuoteSql(.Item("Output_2_Pattern_Type")) & "','" & _
                       QuoteSql(.Item("Output_2_Nickname")) & "','" & _
                       QuoteSql(.Item("Output_3_State")) & "','" & _
                       QuoteSql(.Item("Output_3_Silencing_Type")) & "','" & _
                       QuoteSql(.Item("Output_3_Pattern_Type")) & "','" & _
                       QuoteSql(.Item("Output_3_Nickname")) & "','" & _
                       QuoteSql(.Item("Input_1_Type")) & "','" & _
                       QuoteSql(.Item("Input_1_Nickname")) & "','" & _
                       QuoteSql(.Item("Input_2_Type")) & "','" & _
                       QuoteSql(.Item("Input_2_Nickname")) & "','" & _
                       QuoteSql(.Item("Input_3_Type")) & "','" & _
                       QuoteSql(.Item("Input_3_Nickname")) & "','" & _
                       QuoteSql(.Item("Predischarge_Time")) & "','" & _
                       QuoteSql(.Item("Post_Release_Time")) & "','" & _
                       QuoteSql(.Item("Soak_Time")) & "','" & _
                       QuoteSql(.Item("Auto_Extract_Time")) & "','" & _
                       QuoteSql(.Item("Hold_Type")) & "','" & _
                       QuoteSql(.Item("Auto_Hold_Countdown_time")) & "','" & _
                       QuoteSql(.Item("Manual_Hold_Countdown_Time")) & "','" & _
                       QuoteSql(.Item("Relay_1_Assignment_Type")) & "','" & _
                       QuoteSql(.Item("Relay_1_Input_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_1_State_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_1_Is_Latched")) & "','" & _
                       QuoteSql(.Item("Relay_1_Nickname")) & "','" & _
                       QuoteSql(.Item("Relay_2_Assignment_Type")) & "','" & _
                       QuoteSql(.Item("Relay_2_Input_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_2_State_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_2_Is_Latched")) & "','" & _
                       QuoteSql(.Item("Relay_2_Nickname")) & "','" & _
                       QuoteSql(.Item("Relay_3_Assignment_Type")) & "','" & _
                       QuoteSql(.Item("Relay_3_Input_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_3_State_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_3_Is_Latched")) & "','" & _
                       QuoteSql(.Item("Relay_3_Nickname")) & "','" & _
                       QuoteSql(.Item("Relay_4_Assignment_Type")) & "','" & _
                       QuoteSql(.Item("Relay_4_Input_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_4_State_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_4_Is_Latched")) & "','" & _
                       QuoteSql(.Item("Relay_4_Nickname")) & "','" & _
                       QuoteSql(.Item("Relay_5_Assignment_Type")) & "','" & _
                       QuoteSql(.Item("Relay_5_Input_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_5_State_To_Follow")) & "','" & _
                       QuoteSql(.Item("Relay_5_Is_Latched")) & "','" & _
                       QuoteSql(.Item("Relay_5_Nickname")) & "','" & _
                       QuoteSql(.Item("Current_Language")) & "','" & _
                       QuoteSql(.Item("Zone_1_In_Use")) & "','" & _
                       QuoteSql(.Item("Zone_1_Treat_Heat_Like_MCP")) & "','" & _
                       QuoteSql(.Item("Zone_1_Enabled")) & "','" & _
                       QuoteSql(.Item("Zone_1_Circuit_Type")) & "','" & _
                       QuoteSql(.Item("Zone_1_Confirmation_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_1_Alarm_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_1_Nickname")) & "','" & _
                       QuoteSql(.Item("Zone_2_In_Use")) & "','" & _
                       QuoteSql(.Item("Zone_2_Treat_Heat_Like_MCP")) & "','" & _
                       QuoteSql(.Item("Zone_2_Enabled")) & "','" & _
                       QuoteSql(.Item("Zone_2_Circuit_Type")) & "','" & _
                       QuoteSql(.Item("Zone_2_Confirmation_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_2_Alarm_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_2_Nickname")) & "','" & _
                       QuoteSql(.Item("Zone_3_In_Use")) & "','" & _
                       QuoteSql(.Item("Zone_3_Treat_Heat_Like_MCP")) & "','" & _
                       QuoteSql(.Item("Zone_3_Enabled")) & "','" & _
                       QuoteSql(.Item("Zone_3_Circuit_Type")) & "','" & _
                       QuoteSql(.Item("Zone_3_Confirmation_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_3_Alarm_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_3_Nickname")) & "','" & _
                       QuoteSql(.Item("Zone_4_In_Use")) & "','" & _
                       QuoteSql(.Item("Zone_4_Treat_Heat_Like_MCP")) & "','" & _
                       QuoteSql(.Item("Zone_4_Enabled")) & "','" & _
                       QuoteSql(.Item("Zone_4_Circuit_Type")) & "','" & _
                       QuoteSql(.Item("Zone_4_Confirmation_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_4_Alarm_Delay")) & "','" & _
                       QuoteSql(.Item("Zone_4_Nickname")) & "','" & _
                       QuoteSql(.Item("Date_Format")) & "','" & _
                       QuoteSql(.Item("MAC_Address")) & "','" & _
                       QuoteSql(.Item("Verify_Deacti_Delay")) & "'"

            End With
        End If
        ' The reader is closed before its connection, and both are closed before Insert_in_Table,
        ' which receives only the site path.
        reader.Close()
        Conn.Close()

        ' The target number is the first entry in strValues, at position PanelTable.PanelId.
        Call Insert_in_Table(selected_site_path, strValues, "Panel", PanelTable.PanelId, "PanelId")

        ' Called after the insert so that the refreshed list can include the new row.
        Call PanelDetails.FillPanels()
        Me.Close()

    End Sub

    ''' <summary>
    ''' An embedded quote is doubled, so "O'Brien" becomes "O''Brien". A DBNull column gives an
    ''' empty string through ToString, but a Nothing value would throw here.
    ''' </summary>
    Private Function QuoteSql(ByVal value As Object) As String
        'Doubles single quotes so that the value can be placed inside a quoted SQL literal
        Return value.ToString().Replace("'", "''")
    End Function

    Private Sub CopyPanel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        'currently selected site is searched for the available panels ..if no panel
        'exist then below mentioned controls become disabled.

        If Dir(selected_site_path, FileAttribute.Directory) <> "" Then
            SearchPanels()
        Else
            cboFromPanel.Enabled = False
            cboToPanel.Enabled = False
            cmdCopy.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a check fails, which is the reverse of what the name suggests. The checks
    ''' run in order and stop at the first failure, which shows a message and focuses the combo
    ''' concerned. The function returns False only if every check passes.
    ''' </summary>
    Private Function isValidData() As Boolean

        isValidData = False

        ' SelectedIndex = -1 also catches typed text that matches no list item, even when Text is
        ' not empty.
        If cboFromPanel.Text = "" Or cboFromPanel.SelectedIndex = -1 Then
            MsgBox("Please select a Panel.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            isValidData = True
            cboFromPanel.Focus()
            Exit Function
        ElseIf cboToPanel.Text = "" Or cboToPanel.SelectedIndex = -1 Then
            MsgBox("Please select a Panel.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            isValidData = True
            cboToPanel.Focus()
            Exit Function
        ElseIf cboFromPanel.Text = cboToPanel.Text Then
            MsgBox("From panel and To Copy panel should not be same.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            isValidData = True
            cboToPanel.Focus()
            Exit Function
        ElseIf Dir(Mid(selected_site_path, 1, Len(selected_site_path) - 4) & "\" & cboFromPanel.Text, FileAttribute.Directory) <> "" Then
            MsgBox("The selected panel is missing.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            isValidData = True
            cboFromPanel.Focus()
            Exit Function
        ElseIf Dir(Mid(selected_site_path, 1, Len(selected_site_path) - 4) & "\" & cboToPanel.Text, FileAttribute.Directory) <> "" Then
            MsgBox("The Panel already exists. Select a different Panel.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            isValidData = True
            cboToPanel.Focus()
            Exit Function
        End If

    End Function
	
	''' <summary>
	''' Fills both combos; each is cleared first, so running it again does not duplicate items.
	''' </summary>
	Private Sub SearchPanels()
        'This procedure is used to get all panels from the table panels.
		
        Dim Conn As New OleDbConnection
        Dim cmdSelect As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim i As Integer

        cboFromPanel.Items.Clear()
        cboToPanel.Items.Clear()

        If OpenDatabaseConn(Conn, selected_site_path) = False Then
            Exit Sub
        End If

        cmdSelect.Connection = Conn

        ' Select the all panels from the table panels
        cmdSelect.CommandText = "Select * from Panel order by PanelId "

        reader = cmdSelect.ExecuteReader()
        While (reader.Read())
            'add all panels into combo box
            cboFromPanel.Items.Add("Panel " & Format(Val(reader("PanelId")), "000"))
        End While
        ' Selects the first existing panel so that From starts with a valid choice whenever the
        ' table has rows.
        If cboFromPanel.Items.Count <> 0 Then
            cboFromPanel.SelectedIndex = 0
        End If
        reader.Close()
        Conn.Close()


        For i = 1 To cst_MaxNoOfPanels
            cboToPanel.Items.Add("Panel " & Format(i, "000"))
        Next i
        cboToPanel.Items.Clear()

        'call function AddPanel()--This functions returns true or false

        If AddPanels() = False Then
            'when returns false, For loop adds all the Panels( 1 to 10 ) in to the To drop down list
            For i = 1 To cst_MaxNoOfPanels
                ' Reached only when AddPanels returns False because its connection did not open.
                ' Every number from 1 to cst_MaxNoOfPanels is then offered, including ones already
                ' in use.
                cboToPanel.Items.Add("Panel " & Format(i, "000"))
            Next i
        End If

        If cboToPanel.Items.Count <> 0 Then
            cboToPanel.SelectedIndex = 0 'select the first panel
        End If

    End Sub

    ''' <summary>
    ''' Marks each number from 1 to cst_MaxNoOfPanels as free, then zeroes the numbers found in the
    ''' table and adds the rest to the To list. Returns True after adding them, and False only when
    ''' the connection fails. For example, with a maximum of 5 and ids 1 and 3 stored, it adds Panel
    ''' 002, Panel 004 and Panel 005.
    ''' </summary>
    Private Function AddPanels() As Boolean
        'This functions returns true or false

        AddPanels = False

        ' Declares 251 slots, indices 0 to 250, and slot 0 is never offered. cst_MaxNoOfPanels and
        ' every stored PanelId must be at most 250, or the indexing throws.
        Dim PanelNo(250) As Integer
        Dim Conn As New OleDbConnection
        Dim cmdSelect As New OleDbCommand
        Dim reader As OleDbDataReader
        Dim i As Integer

        For i = 1 To cst_MaxNoOfPanels
            PanelNo(i) = i
        Next i

        If OpenDatabaseConn(Conn, selected_site_path) = False Then
            Exit Function
        End If

        cmdSelect.Connection = Conn
        cmdSelect.CommandText = "SELECT PanelId From Panel"
        reader = cmdSelect.ExecuteReader()

        'select all the panel numbers exists in the table Panel 
        While (reader.Read())
            ' With Option Strict Off, the PanelId value is converted implicitly to an index.
            ' Setting the slot to 0 marks the number as taken, and a duplicate id simply sets it
            ' to 0 again.
            PanelNo(reader.Item("PanelId")) = 0
        End While

        reader.Close()
        Conn.Close()

        'Add only those panels which do not exist in table Panel in to To dropdown list
        For i = 1 To cst_MaxNoOfPanels
            ' A slot still holding its own number was never seen in the table, so that number is
            ' offered as a copy target.
            If PanelNo(i) <> 0 Then
                cboToPanel.Items.Add("Panel " & Format(i, "000"))
            End If
        Next i

        AddPanels = True

    End Function

    ''' <summary>
    ''' Disposing on close releases the form's controls, so this instance cannot be shown again.
    ''' </summary>
    Private Sub CopyPanel_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'This procedure is called when the form is being closed.Resources of the form are disposed.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The result of Validate_Panel_No is discarded here; cmdCopy_Click calls it again and stops on
    ''' False.
    ''' </summary>
    Private Sub cboFromPanel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromPanel.Leave
        'This procedure is used to validate the From panel number from the dropdown list

        ' An empty combo has no "Panel NNN" text to read.
        If cboFromPanel.Text.Length < 9 Then Exit Sub
        Validate_Panel_No(CInt(cboFromPanel.Text.Substring(6, 3)))

    End Sub

    ''' <summary>
    ''' Same check as the From combo; a text shorter than nine characters is skipped because it
    ''' cannot hold the three digits.
    ''' </summary>
    Private Sub cbotoPanel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToPanel.Leave
        'This procedure is used to validate the To panel number from the dropdown list

        If cboToPanel.Text.Length < 9 Then Exit Sub
        Validate_Panel_No(CInt(cboToPanel.Text.Substring(6, 3)))

    End Sub

    Private Sub frameCopyPanel_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameCopyPanel.Enter

    End Sub
End Class
