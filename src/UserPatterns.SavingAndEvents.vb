' Partial code of the user pattern form that checks, saves and tracks edits to each pulse's start
' state, on time, off time and iteration count. Control handlers set lastDataChanged and tell
' MainScreen that edits are pending. cmdSave_Click, and cmdClose_Click when the user chooses to
' save, run isValidData before SaveData, which writes one Pattern row for the selected panel and
' activeUser. On/off checkboxes zero and lock their time box and restore it from the OnTimeValues
' and OffTimeValues caches when cleared. SaveData empties those caches after a good save.
Option Strict Off
Option Explicit On
Partial Friend Class UserPatterns
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One entry of the patternNos array; btnAdd_Click sets patt_status True for Add and False for
    ''' Remove on the entry at gbNum - 1.
    ''' </summary>
    Public Structure PatternStructure
        Dim patt_no As Integer
        Dim patt_status As Boolean

    End Structure

    ''' <summary>
    ''' Walks pnScroll, then each Panel in it, then each GroupBox in that Panel, and checks every
    ''' ComboBox found there or one GroupBox further down. Other control types and deeper nesting
    ''' are not checked. The first ComboBox that fails checkBlank returns False. With no ComboBoxes
    ''' the result is True. Any runtime error is reported and also gives False.
    ''' </summary>
    Private Function isValidData() As Boolean
        On Error GoTo ErrorHandler

        For Each c As Control In Me.pnScroll.Controls
            If TypeOf c Is Panel Then
                For Each grp As Control In c.Controls
                    If TypeOf grp Is GroupBox Then
                        For Each subc As Control In grp.Controls
                            If TypeOf subc Is ComboBox Then
                                If Not checkBlank(subc) Then Return False
                            End If
                            If TypeOf subc Is GroupBox Then
                                For Each x As Control In subc.Controls
                                    If TypeOf x Is ComboBox Then
                                        If Not checkBlank(x) Then Return False
                                    End If

                                Next
                            End If
                        Next

                    End If
                Next
            End If

        Next


        Return True

ErrorHandler:
        ErrorProcedure(Err, frmName & "isValidData", Erl, Me.Text)
        Return False
    End Function

    ''' <summary>
    ''' Lno and Uno are inclusive bounds. With Lno 1, Uno 60 and text "75", the box's Tag is shown
    ''' in the message and False is returned. There is no error handler here, so text that CInt
    ''' cannot convert, such as blank text, raises to the caller.
    ''' </summary>
    Private Function validateTimeValues(ByVal fieldName As Object, ByVal Lno As Integer, ByVal Uno As Integer) As Boolean

        If CInt(CType(fieldName, TextBox).Text.Trim()) < Lno Or CInt(CType(fieldName, TextBox).Text.Trim()) > Uno Then
            MessageBox.Show(CType(fieldName, TextBox).Tag.ToString & " valid only between " & Lno.ToString & " and " & Uno.ToString, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds one UPDATE that sets four columns per pulse, for pulses 1 to PatternMaxNo. A missing
    ''' named control or a database failure jumps to ErrorHandler, which reports it and closes the
    ''' connection. If the connection cannot be opened, the method just returns with nothing saved
    ''' and no message.
    ''' </summary>
    Private Sub SaveData()
        On Error GoTo ErrorHandler
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        If OpenDatabaseConn(con, selected_site_path) = False Then Exit Sub
        cmd.Connection = con
        Dim SQLStr As String = "", delim As String, enableStr As String, StartState As String, OnTime As String, OffTime As String
        delim = ","
        ' Written in place of a time when that time's checkbox is ticked and its box holds 0.
        enableStr = "FFFFFFFF"
        StartState = ""
        OnTime = ""
        OffTime = ""
        For pulseNo As Integer = 1 To PatternMaxNo
            ' The last pulse gets no trailing comma, so the SET list ends cleanly before the WHERE
            ' clause.
            If pulseNo = PatternMaxNo Then delim = ""
            StartState = get_String_Value("LED_Flag", CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("cboU1P" & pulseNo & "StartState"), ComboBox).Text, True)
            If CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("rbU1P" & pulseNo & "OnTime"), CheckBox).Checked And CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("txtU1P" & pulseNo & "OnTime"), NumericUpDown).Value = 0 Then
                OnTime = enableStr
            Else
                OnTime = CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("txtU1P" & pulseNo & "OnTime"), NumericUpDown).Value.ToString()
            End If
            If CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("rbU1P" & pulseNo & "OffTime"), CheckBox).Checked And CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("txtU1P" & pulseNo & "OffTime"), NumericUpDown).Value = 0 Then
                OffTime = enableStr
            Else
                OffTime = CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("txtU1P" & pulseNo & "OffTime"), NumericUpDown).Value.ToString()
            End If
            ' For pulse 2 with on time 5, off box ticked at 0, start state S and 3 iterations,
            ' this appends
            ' Pulse2_On_Time='5',Pulse2_Off_Time='FFFFFFFF',Pulse2_Starting_State='S',Pulse2_Iterations='3',
            ' with S being whatever get_String_Value returned.
            SQLStr = SQLStr & "Pulse" & pulseNo & "_On_Time='" & OnTime & "',Pulse" & pulseNo & "_Off_Time='" & OffTime & "',Pulse" & pulseNo & "_Starting_State='" & StartState & "',Pulse" & pulseNo & "_Iterations='" & CType(CType(gbUser1Patterns.Controls("gbU1P" & pulseNo), GroupBox).Controls("txtU1P" & pulseNo & "Iter"), NumericUpDown).Value.ToString & "'" & delim
        Next
        SQLStr = ("Update Pattern Set " & SQLStr & " where PanelId = " & selected_panel_no & " and UserId= " & activeUser)
        cmd.CommandText = SQLStr
        cmd.ExecuteNonQuery()
        con.Close()
        ' Once the row is written, the cached times are reset so a later uncheck restores 0 rather
        ' than a value from before the save.
        clearOnOffTimeValues()

        MsgBox("User" & activeUser & " Pattern information saved successfully!", MsgBoxStyle.Information, "Pritalio SRP OSP")

        MainScreen.saveCancel_Status(False)
        lastDataChanged = False
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "Save Data", Erl, Me.Text)
        con.Close()
    End Sub

    ''' <summary>
    ''' Sets every cached on and off time to "0". OffTimeValues is indexed by the length of
    ''' OnTimeValues, so it must be at least as long.
    ''' </summary>
    Private Sub clearOnOffTimeValues()
        On Error GoTo ErrorHandler

        For i As Integer = 0 To OnTimeValues.Length - 1
            OnTimeValues(i) = "0"
            OffTimeValues(i) = "0"
        Next


        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "clearOnOffTimeValues", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' If the user answers Yes, invalid data keeps the form open. On valid data the form saves and
    ''' then closes. If the user answers No, DisplayData reloads the stored values before the form
    ''' closes.
    ''' </summary>
    Friend Sub cmdClose_Click()
        If lastDataChanged Then
            Dim ans As MsgBoxResult
            ans = MsgBox("Pattern data changed. Do you want to save data before closing?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pritalio SRP OSP")
            If ans = MsgBoxResult.Yes Then
                If isValidData() Then
                    SaveData()
                Else
                    Exit Sub
                End If
            Else
                ' Reloads the stored data so the unsaved edits are dropped before closing.
                DisplayData()
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Yes, the screen is reloaded from stored data and the dirty flag is cleared. On No, or
    ''' when nothing changed, the form is left as it is.
    ''' </summary>
    Friend Sub cmdCancel_Click()
        If lastDataChanged Then
            Dim ans As MsgBoxResult
            ans = MsgBox("Are you sure you want to undo all the Pattern changes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pritalio SRP OSP")
            If ans = MsgBoxResult.Yes Then
                DisplayData()
                lastDataChanged = False
            Else
                Exit Sub
            End If
        End If

    End Sub

    Friend Sub cmdSave_Click()
        If isValidData() = False Then

            Exit Sub
        End If
        SaveData()
    End Sub


    ''' <summary>
    ''' DisplayData is called last, after strings are converted and combos are filled. This makes
    ''' the loaded values the last thing written to the controls.
    ''' </summary>
    Private Sub UserPatterns_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ScreenResize(Me, frmResize)
        MainScreen.Toolbar1_btnClose.Enabled = True
        MainScreen.mnuFileClose.Enabled = True
        currentOpenScreen = "Patterns"

        Me.lblUser.Text = "User" & activeUser & " Pattern"
        Me.Text = "User" & activeUser & " Pattern Details"
        convert_strings(Me)
        FillCombos()
        DisplayData()

    End Sub

    ''' <summary>
    ''' The save/cancel state that MainScreen shows after this form closes follows panelDataChanged,
    ''' not this form's own edits. lastDataChanged is then cleared and currentOpenScreen goes back
    ''' to the panel details screen.
    ''' </summary>
    Private Sub UserPatterns_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If panelDataChanged = False Then
            MainScreen.saveCancel_Status(False)
        Else
            MainScreen.saveCancel_Status(True)
        End If

        lastDataChanged = False
        currentOpenScreen = "Panel Details"


    End Sub

    Private Sub UserPatterns_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        prevent_form_move(Me)
    End Sub

    ''' <summary>
    ''' One handler serves the on and off checkboxes of all 16 pulses. It keeps the on and off
    ''' checkboxes of each pulse mutually exclusive and marks the form as changed.
    ''' </summary>
    Private Sub rbU1P1OnTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbU1P1OnTime.CheckedChanged, rbU1P1OffTime.CheckedChanged, rbU1P2OnTime.CheckedChanged, rbU1P2OffTime.CheckedChanged, rbU1P3OnTime.CheckedChanged, rbU1P3OffTime.CheckedChanged, rbU1P4OnTime.CheckedChanged, rbU1P4OffTime.CheckedChanged, rbU1P5OnTime.CheckedChanged, rbU1P5OffTime.CheckedChanged, rbU1P6OnTime.CheckedChanged, rbU1P6OffTime.CheckedChanged, rbU1P7OnTime.CheckedChanged, rbU1P7OffTime.CheckedChanged, rbU1P8OnTime.CheckedChanged, rbU1P8OffTime.CheckedChanged, rbU1P9OnTime.CheckedChanged, rbU1P9OffTime.CheckedChanged, rbU1P10OnTime.CheckedChanged, rbU1P10OffTime.CheckedChanged, rbU1P11OnTime.CheckedChanged, rbU1P11OffTime.CheckedChanged, rbU1P12OnTime.CheckedChanged, rbU1P12OffTime.CheckedChanged, rbU1P13OnTime.CheckedChanged, rbU1P13OffTime.CheckedChanged, rbU1P14OnTime.CheckedChanged, rbU1P14OffTime.CheckedChanged, rbU1P15OnTime.CheckedChanged, rbU1P16OnTime.CheckedChanged, rbU1P16OffTime.CheckedChanged, rbU1P15OffTime.CheckedChanged
        On_Off_TimeChecking(sender, "P", "O")
        MainScreen.saveCancel_Changed(True)
        lastDataChanged = True
    End Sub


    ''' <summary>
    ''' Gets the pulse number from the sender's name. For "rbU1P12OnTime", splitting on S2 ("O")
    ''' gives "rbU1P12", and the text from index 5 is "12". Pulses below 10 therefore read one digit
    ''' and others read two. S1 is not used.
    ''' </summary>
    Private Sub On_Off_TimeChecking(ByVal sender As Object, ByVal S1 As String, ByVal S2 As String)

        On Error GoTo ErrorHandler

        Dim strChk As String = CType(sender, CheckBox).Name, strSplit() As String, patNo As Integer, valLen As Integer, patInt As Integer
        strSplit = strChk.Split(S2)
        patNo = strSplit(0).Substring(5, strSplit(0).Length - 5)
        If patNo < 10 Then
            valLen = 1
        Else
            valLen = 2
        End If
        patInt = 0
        ' Ticking the on box sets its time to 0, locks that box and unticks the off box. If the
        ' off box was ticked, unticking it runs this handler again for the off box, which restores
        ' its cached time and unlocks it.
        If CType(sender, CheckBox).Checked = True And CType(sender, CheckBox).Name.Contains("OnTime") Then
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OnTime"), NumericUpDown).Value = patInt
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("rbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OffTime"), CheckBox).Checked = False
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OnTime"), NumericUpDown).Enabled = False
        ElseIf CType(sender, CheckBox).Checked = False And CType(sender, CheckBox).Name.Contains("OnTime") Then
            ' The cache is zero-based, so pulse n reads entry n - 1. The cached string must
            ' convert with CDec, and the result must lie within the box's range.
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OnTime"), NumericUpDown).Value = CDec(OnTimeValues(CType(CType(sender, CheckBox).Name.Substring(5, valLen), Integer) - 1))
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OnTime"), NumericUpDown).Enabled = True
        End If

        If CType(sender, CheckBox).Checked = True And CType(sender, CheckBox).Name.Contains("OffTime") Then
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OffTime"), NumericUpDown).Value = patInt
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("rbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OnTime"), CheckBox).Checked = False
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OffTime"), NumericUpDown).Enabled = False
        ElseIf CType(sender, CheckBox).Checked = False And CType(sender, CheckBox).Name.Contains("OffTime") Then
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OffTime"), NumericUpDown).Value = CDec(OffTimeValues(CType(CType(sender, CheckBox).Name.Substring(5, valLen), Integer) - 1))
            CType(CType(gbUser1Patterns.Controls("gbU1P" & CType(sender, CheckBox).Name.Substring(5, valLen)), GroupBox).Controls("txtU1P" & CType(sender, CheckBox).Name.Substring(5, valLen) & "OffTime"), NumericUpDown).Enabled = True
        End If
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "clearOnOffTimeValues", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Serves both Add and Remove. selPattVal starts False, so only the button named btnAdd sets
    ''' the status True. gbNum must already hold a 1-based pulse number, set by
    ''' cboSelectedPattern_SelectedIndexChanged.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click, btnAdd.Click
        Dim selPattVal As Boolean
        On Error GoTo ErrorHandler
        If CType(sender, Button).Name = "btnAdd" Then selPattVal = True
        patternNos(gbNum - 1).patt_status = selPattVal
        sortPatterns()
        btnShowHide()
        If CType(sender, Button).Name = "btnAdd" Then
            ' After an Add, focus moves to the added pulse's iteration box.
            CType(CType(gbUser1Patterns.Controls("gbU1P" & gbNum), GroupBox).Controls("txtU1P" & gbNum & "Iter"), NumericUpDown).Focus()
        End If


        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "btnAdd_Click", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Index -1 occurs when the selection is cleared and is ignored. gbNum is taken from the item
    ''' text between the first and second lowercase "e". That text must convert to an integer, and
    ''' the conversion tolerates surrounding spaces.
    ''' </summary>
    Private Sub cboSelectedPattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectedPattern.SelectedIndexChanged
        If cboSelectedPattern.SelectedIndex = -1 Then Exit Sub
        Dim itemText As String
        Dim itemParts() As String
        itemText = cboSelectedPattern.SelectedItem.ToString
        itemParts = itemText.Split("e")
        gbNum = itemParts(1)
        btnShowHide()
    End Sub

    ''' <summary>
    ''' Character codes 44 to 46 are comma, minus and period, so these boxes accept neither decimals
    ''' nor negatives from the keyboard. Only pulses 1 to 8 are wired here.
    ''' </summary>
    Private Sub txtU1P1OffTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtU1P1OnTime.KeyPress, txtU1P1OffTime.KeyPress, txtU1P1Iter.KeyPress, txtU1P2Iter.KeyPress, txtU1P2OnTime.KeyPress, txtU1P2OffTime.KeyPress, txtU1P3Iter.KeyPress, txtU1P3OnTime.KeyPress, txtU1P3OffTime.KeyPress, txtU1P4Iter.KeyPress, txtU1P4OnTime.KeyPress, txtU1P4OffTime.KeyPress, txtU1P5Iter.KeyPress, txtU1P5OnTime.KeyPress, txtU1P5OffTime.KeyPress, txtU1P6Iter.KeyPress, txtU1P6OnTime.KeyPress, txtU1P6OffTime.KeyPress, txtU1P7Iter.KeyPress, txtU1P7OnTime.KeyPress, txtU1P7OffTime.KeyPress, txtU1P8Iter.KeyPress, txtU1P8OnTime.KeyPress, txtU1P8OffTime.KeyPress
        If Asc(e.KeyChar) >= 44 And Asc(e.KeyChar) <= 46 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any time change, including the reset to 0 from a ticked checkbox, enables save/cancel and
    ''' marks the form dirty.
    ''' </summary>
    Private Sub txtU1P1OnTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtU1P1OnTime.ValueChanged, txtU1P1OffTime.ValueChanged, txtU1P2OnTime.ValueChanged, txtU1P2OffTime.ValueChanged, txtU1P3OnTime.ValueChanged, txtU1P3OffTime.ValueChanged, txtU1P4OnTime.ValueChanged, txtU1P4OffTime.ValueChanged, txtU1P5OnTime.ValueChanged, txtU1P5OffTime.ValueChanged, txtU1P6OnTime.ValueChanged, txtU1P6OffTime.ValueChanged, txtU1P7OnTime.ValueChanged, txtU1P7OffTime.ValueChanged, txtU1P8OnTime.ValueChanged, txtU1P8OffTime.ValueChanged
        MainScreen.saveCancel_Changed(True)
        lastDataChanged = True
    End Sub

    Private Sub cboU1P1StartState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboU1P1StartState.SelectedIndexChanged, cboU1P2StartState.SelectedIndexChanged, cboU1P3StartState.SelectedIndexChanged, cboU1P4StartState.SelectedIndexChanged, cboU1P5StartState.SelectedIndexChanged, cboU1P6StartState.SelectedIndexChanged, cboU1P7StartState.SelectedIndexChanged, cboU1P8StartState.SelectedIndexChanged
        MainScreen.saveCancel_Changed(True)
        lastDataChanged = True
    End Sub

    ''' <summary>
    ''' Iteration changes on pulses 1 to 8 mark the form dirty in the same way as time and start
    ''' state changes.
    ''' </summary>
    Private Sub txtU1P1Iter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtU1P1Iter.ValueChanged, txtU1P2Iter.ValueChanged, txtU1P3Iter.ValueChanged, txtU1P4Iter.ValueChanged, txtU1P5Iter.ValueChanged, txtU1P6Iter.ValueChanged, txtU1P7Iter.ValueChanged, txtU1P8Iter.ValueChanged
        MainScreen.saveCancel_Changed(True)
        lastDataChanged = True
    End Sub

End Class
