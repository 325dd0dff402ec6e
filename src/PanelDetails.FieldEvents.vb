' Event handlers for the panel details form that keep the on and off time inputs in step, filter
' keys typed into name, access code and numeric fields, check fields when focus leaves them, and
' report edits to MainScreen. The release pattern Never and Forever choices set the on and off
' time boxes. The off time box's ValueChanged handler sets those choices back from its value, so
' changing one side runs the other's handlers in a fixed order. User pattern fields are found by
' building control names from the sender's name and walking down ssPanel's control tree. Edits to
' the listed text boxes, combos and numeric boxes all end in MainScreen.dataChanged_Event(True),
' and isModifiedChanged sets the Modified flag on text boxes at one fixed depth below ssPanel.
Partial Class PanelDetails
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies an on, off or reset choice for one user pattern into that pattern's OnTime and
    ''' OffTime text boxes, taking the user digit and the pattern number from the sender's name. If
    ''' a lookup finds no control it returns Nothing, the member access throws, and control jumps to
    ''' ErrorProcedure, so the steps after it are not done.
    ''' </summary>
    Private Sub On_Off_TimeChecking(ByVal sender As Object, ByVal S1 As String, ByVal S2 As String)
        On Error GoTo ErrorHandler
        Dim arr() As String, arr1() As String
        Dim PatternNum As Integer, TimeCode As Integer


        arr1 = DirectCast(sender, RadioButton).Name.Split(S1)

        arr = DirectCast(sender, RadioButton).Name.Split(S2)
        ' The first piece from the S1 split must hold an integer from index 3 on, or CInt throws
        ' and the error handler runs.
        PatternNum = CInt(arr1(0).Substring(3, arr1(0).Length - 3))
        ' TimeCode first holds the number after index 5 of the first S2 piece, then becomes its
        ' digit count, which is the length read at index 5 of the full name. Example: if that
        ' piece is rbU2P12, the number is 12, so two characters, 12, are read, and the user digit
        ' at index 3 is 2. A number of three or more digits still gives a length of 2.
        TimeCode = CInt(arr(0).Substring(5, arr(0).Length - 5))
        If TimeCode < 10 Then
            TimeCode = 1
        Else
            TimeCode = 2
        End If
        ' Only a checked sender changes anything; a call for a button being unchecked leaves both
        ' boxes as they are.
        If DirectCast(sender, RadioButton).Checked = True Then
            ' OnTime is tested before OffTime and Reset, so a name holding both OnTime and OffTime
            ' is handled as the on case.
            If DirectCast(sender, RadioButton).Name.Contains("OnTime") Then
                ' The path is tab ssPanel_Tab_User{u}Pattern, group gbUser{u}Patterns, group
                ' gbU{u}P{p}, then txtU{u}P{p}OnTime. Choosing on puts FFFFFFFF in the on box and
                ' locks it, while the off box is reset to 0 and made editable.
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Text = "FFFFFFFF"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Enabled = False

                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Text = "0"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Enabled = True

            ElseIf DirectCast(sender, RadioButton).Name.Contains("OffTime") Then
                ' The reverse of the on case: the off box is locked at FFFFFFFF, and the on box is
                ' reset to 0 and unlocked.
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Text = "FFFFFFFF"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Enabled = False

                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Text = "0"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                   "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                   "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                   Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Enabled = True

            ElseIf DirectCast(sender, RadioButton).Name.Contains("Reset") Then
                ' Reset puts 0 in both boxes and leaves both editable.
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                  "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                  "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                  Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Text = "0"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                     "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                     "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                     Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OffTime"), TextBox).Enabled = True
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                      "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                      "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                      Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Text = "0"
                DirectCast(ssPanel.Controls("ssPanel_Tab_User" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Pattern").Controls( _
                     "gbUser" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "Patterns").Controls( _
                     "gbU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString). _
                     Controls("txtU" & DirectCast(sender, RadioButton).Name.Substring(3, 1).ToString & "P" & DirectCast(sender, RadioButton).Name.Substring(5, TimeCode).ToString & "OnTime"), TextBox).Enabled = True


            End If

        End If

        Exit Sub
ErrorHandler:
        ' Erl and the form name prefix tell ErrorProcedure where the failure happened; the sub
        ' then ends without retrying.
        ErrorProcedure(Err, frmName & "On_Off_TimeChecking", Erl, Me.Text)
    End Sub


    Private Sub rbReleasePatternOnTimeNever_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReleasePatternOnTimeNever.CheckedChanged
        If Me.rbReleasePatternOnTimeNever.Checked Then
            'If we selected NEVER for ON time, then this is obviously "off" and that can only be Never
            Me.rbReleasePatternOnTimeForever.Checked = False
            ' The on time box is not disabled here, and its ValueChanged handler is empty, so the
            ' on check boxes are never re-derived from the value.
            Me.txtReleasePatternOnTime.Value = 0
        End If
    End Sub
    Private Sub rbReleasePatternOnTimeForever_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReleasePatternOnTimeForever.CheckedChanged
        If Me.rbReleasePatternOnTimeForever.Checked Then
            'If we selected FOREVER for ON time, then ON time can not be Never
            Me.rbReleasePatternOnTimeNever.Checked = False
        ' Assigning 9999 throws if it is above the box's Maximum. If the value really changes, the
        ' shared ValueChanged handler also marks the data as changed.
        Me.txtReleasePatternOnTime.Value = 9999
    End If
    End Sub
    Private Sub rbReleasePatternOffTimeNever_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReleasePatternOffTimeNever.CheckedChanged
    If Me.rbReleasePatternOffTimeNever.Checked Then
        'If we selected NEVER for OFF time, then this is obviously "ON" and that could be made to be forever
        Me.rbReleasePatternOffTimeForever.Checked = False
        ' If the value really changes, this runs txtReleasePatternOffTime_ValueChanged first.
        ' Never stays checked only if 0 equals the box's Minimum; otherwise that handler unchecks
        ' it. The next line disables the box in either case.
        Me.txtReleasePatternOffTime.Value = 0
        Me.txtReleasePatternOffTime.Enabled = False
    ElseIf Me.rbReleasePatternOffTimeNever.Checked = False Then
        ' Runs when Never is unchecked, including when the Forever handler clears it. In that case
        ' Forever disables the box again after this returns.
        Me.txtReleasePatternOffTime.Enabled = True
    End If
    End Sub

    Private Sub BtnUPs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUP2.Click, btnUP3.Click, btnUP1.Click, btnUP4.Click

        ' The last character of the button name picks the user, so btnUP3 gives 3. activeUser is
        ' set before UserPatterns is shown.
        activeUser = DirectCast(sender, Button).Name.Substring(DirectCast(sender, Button).Name.Length - 1, 1)
        UserPatterns.Show()
    End Sub

    Private Sub txtReleasePatternOnTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReleasePatternOnTime.ValueChanged

    End Sub

    Private Sub txtReleasePatternOffTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReleasePatternOffTime.ValueChanged

        ' Sets the Never and Forever choices from the value: Minimum checks Never, Maximum checks
        ' Forever, and any value between clears both. The Forever handler's 9999 matches this only
        ' when 9999 is the Maximum. Setting these Checked values runs the off time CheckedChanged
        ' handlers again.
        If Me.txtReleasePatternOffTime.Value = Me.txtReleasePatternOffTime.Minimum Then
            Me.rbReleasePatternOffTimeNever.Checked = True
            Me.rbReleasePatternOffTimeForever.Checked = False
        ElseIf Me.txtReleasePatternOffTime.Value = Me.txtReleasePatternOffTime.Maximum Then
            Me.rbReleasePatternOffTimeNever.Checked = False
            Me.rbReleasePatternOffTimeForever.Checked = True
        Else
            Me.rbReleasePatternOffTimeNever.Checked = False
            Me.rbReleasePatternOffTimeForever.Checked = False
        End If
    End Sub


    Private Sub txtReleaseDelayTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReleasePatternOffTime.KeyPress, txtReleasePatternOnTime.KeyPress, txtResetInhibitTime.KeyPress, txtReleaseDelayTime.KeyPress, txtDSTForwHour.KeyPress, txtDSTBackHour.KeyPress
        ' Codes 44 to 46 are the ASCII comma, hyphen and period, so these numeric boxes reject
        ' separators and a minus sign typed from the keyboard.
        If Asc(e.KeyChar) >= 44 And Asc(e.KeyChar) <= 46 Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboExtractActivationType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboExtractActivationType.SelectedIndexChanged
        ' Index 0 is Timed and shows the extract on time input with its labels. Every other index
        ' hides them, including -1 when nothing is selected.
        If cboExtractActivationType.SelectedIndex = 0 Then 'Timed

            Me.txtExtractOnTime.Visible = True
            Me.lblExtractonTime.Visible = True
            Me.lblExtraTimesMins.Visible = True
        Else 'Manual
            Me.txtExtractOnTime.Visible = False
            Me.lblExtractonTime.Visible = False
            Me.lblExtraTimesMins.Visible = False
        End If
    End Sub

    Private Sub txtUser_Access_Code_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUser_Access_Code.KeyPress, txtSupr_Access_Code.KeyPress, txtEngr_Access_Code.KeyPress
        ' Digits 48 to 57 pass, as do Enter (13) and Backspace (8). Any other key is blanked and
        ' marked handled, so it never reaches the text.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And (Asc(e.KeyChar) <> 13) And (Asc(e.KeyChar) <> 8) Then   'Allow only numbers
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub


    Private Sub rbReleasePatternOffTimeForever_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReleasePatternOffTimeForever.CheckedChanged

        ' Never is cleared before the box is disabled. Clearing Never runs its handler, which
        ' enables the box, so disabling last leaves the box locked.
        If Me.rbReleasePatternOffTimeForever.Checked Then

            'If we selected FOREVER for OFF time, then OFF time can not be Never
            Me.rbReleasePatternOffTimeNever.Checked = False

            ' If the value changes, ValueChanged runs before the next line, and Forever stays
            ' checked there only if 9999 is the Maximum. The box is disabled afterwards
            ' regardless.
            Me.txtReleasePatternOffTime.Value = 9999
            Me.txtReleasePatternOffTime.Enabled = False

        ElseIf Me.rbReleasePatternOffTimeForever.Checked = False Then
            ' Unchecking Forever, by the user or by the Never handler, unlocks the box so a value
            ' can be typed.
            Me.txtReleasePatternOffTime.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs on leaving any of the three access code boxes. The range check runs whatever the length
    ''' check returns.
    ''' </summary>
    Private Sub txtEngr_Access_Code_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUser_Access_Code.Leave, txtSupr_Access_Code.Leave, txtEngr_Access_Code.Leave
        'checking the length of the access code, it must be 4 digits
        checkAccessCodeLen(DirectCast(sender, TextBox))
        'checking the value of the access code, it must be within 1 to 9999
        validateRangeValues(sender, 1, 9999)
    End Sub

    ''' <summary>
    ''' Needs exactly four characters after trimming: " 123 " trims to 3 and fails, while "0042"
    ''' passes. The box's Tag is used as its name in the message, so a box whose Tag is Nothing
    ''' throws here.
    ''' </summary>
    Private Function checkAccessCodeLen(ByRef AccessCodeText As TextBox) As Boolean
        If ((AccessCodeText.Text.Trim.Length < 4) Or (AccessCodeText.Text.Trim.Length > 4)) Then
            MsgBox("Length of " & AccessCodeText.Tag.ToString & " must be 4 digit", MsgBoxStyle.Information, "Pritalio SRP OSP")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' SelectAll comes after the trim, so all the remaining text is highlighted and the first key
    ''' typed replaces it.
    ''' </summary>
    Private Sub txtOutputName1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtOutputName1.Enter, txtOutputName2.Enter, txtOutputName3.Enter, _
        txtZoneName1.Enter, txtZoneName2.Enter, txtZoneName3.Enter, txtZoneName4.Enter, _
        txtRelayName1.Enter, txtRelayName2.Enter, txtRelayName3.Enter, txtRelayName4.Enter, _
        txtMonInputName1.Enter, txtMonInputName2.Enter, txtMonInputName3.Enter, txtMonInputName4.Enter, txtMonInputName5.Enter, _
        txtDisplayLine2.Enter, txtDisplayLine3.Enter

        'Removing trailing Spaces 
        DirectCast(sender, TextBox).Text = DirectCast(sender, TextBox).Text.TrimEnd
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtDisplayLine2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
         Handles txtOutputName1.KeyPress, txtOutputName2.KeyPress, txtOutputName3.KeyPress, _
        txtZoneName1.KeyPress, txtZoneName2.KeyPress, txtZoneName3.KeyPress, txtZoneName4.KeyPress, _
        txtRelayName1.KeyPress, txtRelayName2.KeyPress, txtRelayName3.KeyPress, txtRelayName4.KeyPress, _
        txtMonInputName1.KeyPress, txtMonInputName2.KeyPress, txtMonInputName3.KeyPress, txtMonInputName4.KeyPress, txtMonInputName5.KeyPress, _
        txtDisplayLine2.KeyPress, txtDisplayLine3.KeyPress

        ' Blocks control codes below space, codes that Asc reports above &H7F, and the punctuation
        ' " $ % + , / < > @ [ \ ] ` { | } ~. Enter and Backspace are exempt even though they are
        ' control codes. Letters, digits, space and other punctuation such as ! - . _ pass.
        If (Asc(e.KeyChar) < &H20 Or Asc(e.KeyChar) > &H7F Or _
         Asc(e.KeyChar) = &H22 Or Asc(e.KeyChar) = &H24 Or Asc(e.KeyChar) = &H25 Or _
         Asc(e.KeyChar) = &H2B Or Asc(e.KeyChar) = &H2C Or Asc(e.KeyChar) = &H2F Or _
         Asc(e.KeyChar) = &H3C Or Asc(e.KeyChar) = &H3E Or Asc(e.KeyChar) = &H40 Or _
         Asc(e.KeyChar) = &H5B Or Asc(e.KeyChar) = &H5C Or Asc(e.KeyChar) = &H5D Or _
         Asc(e.KeyChar) = &H60 Or Asc(e.KeyChar) = &H7B Or Asc(e.KeyChar) = &H7C Or _
         Asc(e.KeyChar) = &H7D Or Asc(e.KeyChar) = &H7E) And _
         ((Asc(e.KeyChar) <> 13) And (Asc(e.KeyChar) <> 8)) Then   '&H20 = 32 =ASCII space character; Return and backspace are allowed
            'if char is inside the listed values then prevent user entering this chracter
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub
    'New code to monitor the controls on the panel

    Private Sub textBoxes_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtOutputName1.ModifiedChanged, txtOutputName2.ModifiedChanged, txtOutputName3.ModifiedChanged, _
        txtZoneName1.ModifiedChanged, txtZoneName2.ModifiedChanged, txtZoneName3.ModifiedChanged, txtZoneName4.ModifiedChanged, _
        txtRelayName1.ModifiedChanged, txtRelayName2.ModifiedChanged, txtRelayName3.ModifiedChanged, txtRelayName4.ModifiedChanged, _
        txtMonInputName1.ModifiedChanged, txtMonInputName2.ModifiedChanged, txtMonInputName3.ModifiedChanged, txtMonInputName4.ModifiedChanged, txtMonInputName5.ModifiedChanged, _
        txtDisplayLine2.ModifiedChanged, txtDisplayLine3.ModifiedChanged, _
        txtEngr_Access_Code.ModifiedChanged, txtSupr_Access_Code.ModifiedChanged, txtUser_Access_Code.ModifiedChanged

        ' Fires when Modified flips either way, including when isModifiedChanged clears it, and
        ' always passes True.
        MainScreen.dataChanged_Event(True)
    End Sub

    Private Sub combos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboHoldPattern.SelectionChangeCommitted, cboRSISupervision5.SelectionChangeCommitted, cboRSISupervision6.SelectionChangeCommitted, cboRSISupervision7.SelectionChangeCommitted, cboRSISupervision8.SelectionChangeCommitted, _
        cboRSISupervision1.SelectionChangeCommitted, cboRSISupervision2.SelectionChangeCommitted, cboRSISupervision3.SelectionChangeCommitted, cboRSISupervision4.SelectionChangeCommitted, _
        cboAux1PwrSwitched.SelectionChangeCommitted, cboAux2PwrSwitched.SelectionChangeCommitted, cboExtractActivationType.SelectionChangeCommitted, cboHoldType.SelectionChangeCommitted, cboManualReleaseType.SelectionChangeCommitted, _
        cboDSTBackMonth.SelectionChangeCommitted, cboDSTBackDay.SelectionChangeCommitted, cboDSTBackWeekNum.SelectionChangeCommitted, cboDSTForwMonth.SelectionChangeCommitted, cboDSTForwDay.SelectionChangeCommitted, cboDSTForwWeekNum.SelectionChangeCommitted, cboDSTOnOff.SelectionChangeCommitted, _
        cboMonInputType3.SelectionChangeCommitted, cboMonInputType4.SelectionChangeCommitted, cboMonInputType5.SelectionChangeCommitted, cboMonInputType2.SelectionChangeCommitted, cboMonInputType1.SelectionChangeCommitted, _
        cboHeatDetSetting.SelectionChangeCommitted, cboMonInputConn2.SelectionChangeCommitted, cboMonInputConn3.SelectionChangeCommitted, cboMonInputConn4.SelectionChangeCommitted, cboMonInputConn5.SelectionChangeCommitted, _
        cboMonInputConn1.SelectionChangeCommitted, cboOutputFunction2.SelectionChangeCommitted, cboOutputFunction3.SelectionChangeCommitted, cboOutputState1.SelectionChangeCommitted, cboOutputSilencingType1.SelectionChangeCommitted, _
        cboOutputState2.SelectionChangeCommitted, cboOutputPatternType1.SelectionChangeCommitted, cboOutputSilencingType2.SelectionChangeCommitted, cboOutputFunction1.SelectionChangeCommitted, cboOutputPatternType2.SelectionChangeCommitted, _
        cboOutputState3.SelectionChangeCommitted, cboOutputSilencingType3.SelectionChangeCommitted, cboOutputPatternType3.SelectionChangeCommitted, cboRelayState2.SelectionChangeCommitted, cboRelayState3.SelectionChangeCommitted, _
        cboRelayState4.SelectionChangeCommitted, cboRelayState1.SelectionChangeCommitted, cboZoneType1.SelectionChangeCommitted, cboZoneType2.SelectionChangeCommitted, cboZoneType3.SelectionChangeCommitted, cboZoneType4.SelectionChangeCommitted, _
        cboDateFormat.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only for selections the user makes, so combo values set
        ' in code do not flag a change.
        MainScreen.dataChanged_Event(True)
    End Sub

    ''' <summary>
    ''' Sets Modified on text boxes exactly three levels below ssPanel: tab page, group box, text
    ''' box. Text boxes placed directly on a tab page, or inside nested groups such as the
    ''' txtU{u}P{p} boxes in gbU{u}P{p}, are not reached. The fraSelectedPanels group is skipped by
    ''' name. Each change of Modified raises ModifiedChanged on the boxes that handle it.
    ''' </summary>
    Private Sub isModifiedChanged(ByVal isChanged As Boolean)
        Dim tabObj As Control, groupObj As Control, txtObj As Control

        On Error GoTo ErrorHandler
        For Each tabObj In ssPanel.Controls 'Getting the parent object ssPanel.ssPanelTabPage(Tab(1 - n))
            If TypeOf tabObj Is TabPage Then
                For Each groupObj In tabObj.Controls 'Getting the group boxes
                    If TypeOf groupObj Is GroupBox And groupObj.Name <> "fraSelectedPanels" Then
                        For Each txtObj In groupObj.Controls 'Getting the textboxes
                            If TypeOf txtObj Is TextBox Then
                                DirectCast(txtObj, TextBox).Modified = isChanged
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "ModifiedChanged", Erl, Me.Text)
    End Sub


    ''' <summary>
    ''' Returns True if any character of the box's text has a code listed in specialChars. It then
    ''' shows one message listing every entry of specialChars, not only the ones found. Empty text
    ''' returns False with no message.
    ''' </summary>
    Private Function checkSpecialChars(ByVal checkField As Object) As Boolean
        'Check the entered fields to determine if it contains any predetermined inproper Special Control Chars

        On Error GoTo ErrorHandler

        Dim ch As Integer
        Dim i As Integer
        Dim textArray As Char() = DirectCast(checkField, TextBox).Text.ToCharArray()
        ' BinarySearch needs a sorted array, so specialChars is sorted in place on each call and
        ' stays in ascending order afterwards.
        Array.Sort(specialChars)
        Dim errorCharList As String = " "
        For ch = 0 To (textArray.Length - 1)
            ' Asc turns each character into a code so it can be searched for among the sorted
            ' specialChars entries. The scan carries on after a match, but the result does not
            ' change.
            If Array.BinarySearch(specialChars, Asc(textArray(ch))) >= 0 Then 'returns a nonnegative Integer only when the value is found in the array
                checkSpecialChars = True 'encountred one of the unallowed values
            End If
        Next

        If checkSpecialChars Then
            For i = 0 To specialChars.Length - 1
                ' Builds a space-separated list of the characters for the message; Trim removes
                ' the leading spaces when it is shown.
                errorCharList = errorCharList & " " & ChrW(specialChars(i))
            Next
            MsgBox(DirectCast(checkField, TextBox).Tag.ToString & " contains some Special Char(s)" & vbCrLf & errorCharList.Trim & " these chars not allowed.", MsgBoxStyle.Exclamation, "Pritalio SRP OSP")
        End If
        Exit Function
ErrorHandler:
        ' An error, such as a Tag that is Nothing, lands here, and the function returns whatever
        ' result was set before the error.
        ErrorProcedure(Err, frmName & "checkSpecialChars", Erl, Me.Text)
    End Function


    Private Sub txtTitles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles txtOutputName1.Leave, txtOutputName2.Leave, txtOutputName3.Leave, _
       txtZoneName1.Leave, txtZoneName2.Leave, txtZoneName3.Leave, txtZoneName4.Leave, _
       txtRelayName1.Leave, txtRelayName2.Leave, txtRelayName3.Leave, txtRelayName4.Leave, _
       txtMonInputName1.Leave, txtMonInputName2.Leave, txtMonInputName3.Leave, txtMonInputName4.Leave, txtMonInputName5.Leave, _
       txtDisplayLine2.Leave, txtDisplayLine3.Leave
        ' The Boolean result is ignored, so the message is the only feedback, and focus still
        ' moves on because Leave cannot cancel.
        checkSpecialChars(sender)
    End Sub

    ''' <summary>
    ''' Unlike SelectionChangeCommitted, ValueChanged also fires for values set in code, so the
    ''' Never and Forever handlers that assign 0 or 9999 also mark data as changed.
    ''' </summary>
    Private Sub txtDSTForwHour_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSTForwHour.ValueChanged, txtDSTBackHour.ValueChanged, txtExtractOnTime.ValueChanged, txtReleaseDelayTime.ValueChanged, txtResetInhibitTime.ValueChanged, txtReleasePatternOnTime.ValueChanged, txtReleasePatternOffTime.ValueChanged
        MainScreen.dataChanged_Event(True)
    End Sub

    Private Sub cboTellTaleLEDFlag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTellTaleLEDFlag.KeyDown
        ' Every KeyDown is marked suppressed, so keys pressed while this combo has focus neither
        ' edit it nor move its selection.
        e.SuppressKeyPress = True
    End Sub
End Class
