' Validates the panel details form and writes its settings back to the Panel table of the selected
' site's database. SaveData is the entry point: it does nothing unless panelDataChanged is set,
' then calls isValidData. isValidData checks for blank fields and checks the access codes, time
' fields and name characters, and through validateOutputFunctions it resets dependent output
' combos. Combo selections are turned into stored values by get_String_Value, and the results are
' written by three UPDATE statements over one OleDb connection, all keyed on the panel id parsed
' from cboSelectedPanels. After a successful save, the changed flags on this form and on the main
' screen are cleared.
Option Explicit On

Imports System.Data.OleDb
Imports EllaRix.Module_Global
Imports EllaRix.module_Common

Partial Class PanelDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every check passes. The checks run in a fixed order, and the first
    ''' failure returns False at once, so later checks are skipped. The access code comparisons
    ''' below show their own messages here. If any step raises an error, the handler logs it and the
    ''' function ends without a Return, so the Boolean default False comes back and SaveData
    ''' abandons the save.
    ''' </summary>
    Private Function isValidData() As Boolean
        On Error GoTo ErrorHandler

        ' One variable per nesting level: the tab page, a group box on the tab, a control inside
        ' that box, and a control inside a nested group box.
        Dim oControl As Control
        Dim oControl1 As Control
        Dim oControl2 As Control
        Dim oControl3 As Control
        Dim i As Integer

        'check that no text or combo box on the tabs is blank
        For Each oControl In ssPanel.Controls
            ' The walk reaches only TextBox and ComboBox controls that sit in a GroupBox on a
            ' TabPage, or in a GroupBox one level inside that. Fields placed directly on a tab
            ' page, or nested deeper, are never blank-checked.
            If TypeOf oControl Is TabPage Then
                For Each oControl1 In oControl.Controls
                    If TypeOf oControl1 Is GroupBox Then
                        For Each oControl2 In oControl1.Controls
                            ' Either control type is sent to checkBlank, and a False from it stops
                            ' validation immediately.
                            If TypeOf oControl2 Is TextBox Or TypeOf oControl2 Is ComboBox Then
                                If Not checkBlank(oControl2) Then Return False
                            End If

                            ' A control that is itself a GroupBox is not blank-checked at this
                            ' level; it is searched one more level down instead.
                            If TypeOf oControl2 Is GroupBox Then
                                For Each oControl3 In oControl2.Controls
                                    If TypeOf oControl3 Is TextBox Or TypeOf oControl3 Is ComboBox Then
                                        If Not checkBlank(oControl3) Then Return False
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' Each of the three codes must pass three checks in turn, numeric first, then the length
        ' rule, then the 1 to 9999 range, before the codes are compared with each other.
        If Not checkNumeric(txtUser_Access_Code) Then Return False

        If Not checkNumeric(txtSupr_Access_Code) Then Return False

        If Not checkNumeric(txtEngr_Access_Code) Then Return False

        If Not checkAccessCodeLen(txtUser_Access_Code) Then Return False

        If Not checkAccessCodeLen(txtSupr_Access_Code) Then Return False

        If Not checkAccessCodeLen(txtEngr_Access_Code) Then Return False

        ' A code of 0 or 10000 that got past the numeric and length checks is rejected here, since
        ' both ends of the range are inclusive.
        If Not validateRangeValues(txtUser_Access_Code, 1, 9999) Then Return False

        If Not validateRangeValues(txtSupr_Access_Code, 1, 9999) Then Return False

        If Not validateRangeValues(txtEngr_Access_Code, 1, 9999) Then Return False

        ' The three codes must be pairwise distinct. The comparison is on trimmed text, so " 12"
        ' and "12 " both become "12" and count as equal. Each clash shows its own message before
        ' returning.
        If txtEngr_Access_Code.Text.Trim = txtSupr_Access_Code.Text.Trim Then
            MsgBox("Engineer and Supervisor Access Codes Cannot be same!", vbInformation + vbOKOnly, "Pritalio SRP OSP")
            Return False
        End If

        If txtEngr_Access_Code.Text.Trim = txtUser_Access_Code.Text.Trim Then
            MsgBox("Engineer and User Access Codes Cannot be same!", vbInformation + vbOKOnly, "Pritalio SRP OSP")
            Return False
        End If

        If txtSupr_Access_Code.Text.Trim = txtUser_Access_Code.Text.Trim Then
            MsgBox("Supervisor and User Access Codes Cannot be same!", vbInformation + vbOKOnly, "Pritalio SRP OSP")
            Return False
        End If

        ' Only numeric content is required of the software version here. SaveData writes
        ' Firmware_Version from panelSoftwareVersion, not from this box.
        If Not checkNumeric(txtSoftwareVersion) Then Return False

        ' The five time fields are each passed to validateTimeValues, and the first failure stops
        ' validation. SaveData later reads their Value property rather than their Text.
        If Not validateTimeValues(txtReleaseDelayTime) Then Return False

        If Not validateTimeValues(txtResetInhibitTime) Then Return False

        If Not validateTimeValues(txtReleasePatternOnTime) Then Return False

        If Not validateTimeValues(txtReleasePatternOffTime) Then Return False

        If Not validateTimeValues(txtExtractOnTime) Then Return False

        ' validateOutputFunctions can change the output combos before the save, so the values
        ' SaveData reads afterwards reflect those resets.
        If Not validateOutputFunctions() Then Return False

        For i = 2 To 3
            If checkSpecialChars(Me.gbPanelDetails.Controls("txtDisplayLine" & CStr(i))) = True Then
                Return False
            End If
        Next

        ' Name boxes for outputs, inputs, relays and zones are found by building names such as
        ' txtOutputName1 up to the count in OutputMaxNo, and likewise with InputMaxNo, RelayMaxNo
        ' and ZoneMaxNo, under each tab's group box. Control names must follow this pattern for
        ' every index up to those limits.
        For i = 1 To OutputMaxNo
            If checkSpecialChars(Me.ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("txtOutputName" & CStr(i))) = True Then
                Return False
            End If
        Next

        For i = 1 To InputMaxNo
            If checkSpecialChars(Me.ssPanel_Tab_Inputs.Controls("gbMonInput").Controls("txtMonInputName" & CStr(i))) = True Then
                Return False
            End If
        Next

        For i = 1 To RelayMaxNo
            If checkSpecialChars(Me.ssPanel_Tab_Relays.Controls("gbRelay").Controls("txtRelayName" & CStr(i))) = True Then
                Return False
            End If
        Next

        For i = 1 To ZoneMaxNo
            If checkSpecialChars(Me.ssPanel_Tab_Zones.Controls("gbZone").Controls("txtZoneName" & CStr(i))) = True Then
                Return False
            End If
        Next

        Return True
' No Return follows ErrorProcedure, so execution falls through to End Function and the function
' returns False.
ErrorHandler: 'come here on error
        ErrorProcedure(Err(), frmName & "isValidData", Erl(), Me.Text)
    End Function

    ''' <summary>
    ''' For each output whose function combo has index 1 selected, forces its state, pattern type
    ''' and silencing type combos back to index 0, so those three settings are saved as their first
    ''' entries whatever the user picked. It changes the form rather than rejecting input, so it
    ''' returns True whenever no error occurs.
    ''' </summary>
    Private Function validateOutputFunctions() As Boolean
        On Error GoTo ErrorHandler

        Dim i As Integer

        For i = 1 To OutputMaxNo 'output functions
            ' Controls are fetched by built name from gbPanelOutput on the outputs tab. If one is
            ' missing, CType yields Nothing, and reading SelectedIndex raises an error that goes
            ' to the handler.
            If CType(Me.ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & CStr(i)), ComboBox).SelectedIndex = 1 Then
                CType(Me.ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & CStr(i)), ComboBox).SelectedIndex = 0
                CType(Me.ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputPatternType" & CStr(i)), ComboBox).SelectedIndex = 0
                CType(Me.ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputSilencingType" & CStr(i)), ComboBox).SelectedIndex = 0
            End If
        Next

        Return True
ErrorHandler: 'come here on error
        ErrorProcedure(Err(), frmName & "validateOutputFunctions", Erl(), Me.Text)
        ' Unlike isValidData, this failure path returns False explicitly.
        Return False
    End Function

    ''' <summary>
    ''' Writes the form to the Panel row of the selected panel. It leaves without writing when
    ''' panelDataChanged is False or when validation fails. Otherwise it converts the combo texts,
    ''' opens the site database and runs three UPDATE statements in sequence. The statements are
    ''' separate calls with no transaction, so an error in the second or third leaves the earlier
    ''' ones already applied.
    ''' </summary>
    Private Sub SaveData()
        On Error GoTo ErrorHandler

        ' myConn stays Nothing until it is created below, which is why the error handler tests it
        ' before closing.
        Dim myConn As OleDbConnection
        Dim myCmd As OleDbCommand
        Dim mySQL As String

        'Zone stuff
        Dim zone1_type As String = ""
        Dim zone2_type As String = ""
        Dim zone3_type As String = ""
        Dim zone4_type As String = ""

        'input stuff
        Dim input1_type As String = ""
        Dim input2_type As String = ""
        Dim input3_type As String = ""
        Dim input4_type As String = ""
        Dim input5_type As String = ""
        Dim input1_ConnType As String = ""
        Dim input2_ConnType As String = ""
        Dim input3_ConnType As String = ""
        Dim input4_ConnType As String = ""
        Dim input5_ConnType As String = ""

        'output stuff
        Dim output1_functiontype As String = ""
        Dim output2_functiontype As String = ""
        Dim output3_functiontype As String = ""
        Dim output1_state As String = ""
        Dim output2_state As String = ""
        Dim output3_state As String = ""
        Dim output1_silence As String = ""
        Dim output2_silence As String = ""
        Dim output3_silence As String = ""
        Dim output1_pattern As String = ""
        Dim output2_pattern As String = ""
        Dim output3_pattern As String = ""

        'relay stuff
        Dim relay1_state As String = ""
        Dim relay2_state As String = ""
        Dim relay3_state As String = ""
        Dim relay4_state As String = ""
        Dim relay1_input As String = ""
        Dim relay2_input As String = ""
        Dim relay3_input As String = ""
        Dim relay4_input As String = ""
        Dim relay1_follow As String = ""
        Dim relay2_follow As String = ""
        Dim relay3_follow As String = ""
        Dim relay4_follow As String = ""

        'dst stuff
        Dim dst As String = ""
        Dim dstfmon As String = ""
        Dim dstfday As String = ""
        Dim dstfwnum As String = ""
        Dim dstbmon As String = ""
        Dim dstbday As String = ""
        Dim dstbwnum As String = ""

        Dim tt_led_flag As String = ""
        Dim release_type As String = ""
        Dim hold_patt As String = ""
        Dim hold_type As String = ""
        Dim man_rel As String = ""
        Dim ext_act_type As String = ""
        Dim sensitivity As String = ""
        Dim aux1 As String = ""
        Dim aux2 As String = ""

        'RSI defines
        Dim rsi_dev_type1 As String = ""
        Dim rsi_superv1 As String = ""
        Dim rsi_dev_type2 As String = ""
        Dim rsi_superv2 As String = ""
        Dim rsi_dev_type3 As String = ""
        Dim rsi_superv3 As String = ""
        Dim rsi_dev_type4 As String = ""
        Dim rsi_superv4 As String = ""
        Dim rsi_dev_type5 As String = ""
        Dim rsi_superv5 As String = ""
        Dim rsi_dev_type6 As String = ""
        Dim rsi_superv6 As String = ""
        Dim rsi_dev_type7 As String = ""
        Dim rsi_superv7 As String = ""
        Dim rsi_dev_type8 As String = ""
        Dim rsi_superv8 As String = ""

        ' Nothing is validated or written when no change has been flagged.
        If Not panelDataChanged Then Exit Sub
        ' Validation runs before any conversion, so output combos reset by validateOutputFunctions
        ' are read with their new text.
        If Not isValidData() Then Exit Sub

        ' Each combo's displayed text is passed with a category name to get_String_Value. The
        ' returned string is placed unchanged between quotes in the SQL below, and the third
        ' argument is True for every lookup here.
        input1_type = get_String_Value("Input_Type", Me.cboMonInputType1.Text, True)
        input2_type = get_String_Value("Input_Type", Me.cboMonInputType2.Text, True)
        input3_type = get_String_Value("Input_Type", Me.cboMonInputType3.Text, True)
        input4_type = get_String_Value("Input_Type", Me.cboMonInputType4.Text, True)
        input5_type = get_String_Value("Input_Type", Me.cboMonInputType5.Text, True)

        input1_ConnType = get_String_Value("Input_Connection_Type", Me.cboMonInputConn1.Text, True)
        input2_ConnType = get_String_Value("Input_Connection_Type", Me.cboMonInputConn2.Text, True)
        input3_ConnType = get_String_Value("Input_Connection_Type", Me.cboMonInputConn3.Text, True)
        input4_ConnType = get_String_Value("Input_Connection_Type", Me.cboMonInputConn4.Text, True)
        input5_ConnType = get_String_Value("Input_Connection_Type", Me.cboMonInputConn5.Text, True)

        output1_functiontype = get_String_Value("Output_Function", Me.cboOutputFunction1.Text, True)
        output2_functiontype = get_String_Value("Output_Function", Me.cboOutputFunction2.Text, True)
        output3_functiontype = get_String_Value("Output_Function", Me.cboOutputFunction3.Text, True)

        output1_state = get_String_Value("Output_State", Me.cboOutputState1.Text, True)
        output2_state = get_String_Value("Output_State", Me.cboOutputState2.Text, True)
        output3_state = get_String_Value("Output_State", Me.cboOutputState3.Text, True)

        output1_silence = get_String_Value("Output_Silenceable", Me.cboOutputSilencingType1.Text, True)
        output2_silence = get_String_Value("Output_Silenceable", Me.cboOutputSilencingType2.Text, True)
        output3_silence = get_String_Value("Output_Silenceable", Me.cboOutputSilencingType3.Text, True)

        output1_pattern = get_String_Value("Output_Pattern", Me.cboOutputPatternType1.Text, True)
        output2_pattern = get_String_Value("Output_Pattern", Me.cboOutputPatternType2.Text, True)
        output3_pattern = get_String_Value("Output_Pattern", Me.cboOutputPatternType3.Text, True)

        release_type = get_String_Value("Release_Type", Me.cboReleaseType.Text, True)
        hold_patt = get_String_Value("Hold_Pattern", Me.cboHoldPattern.Text, True)
        hold_type = get_String_Value("Hold_Type", Me.cboHoldType.Text, True)
        man_rel = get_String_Value("Manual_Release_Type", Me.cboManualReleaseType.Text, True)
        ext_act_type = get_String_Value("Extract_Activation_Type", Me.cboExtractActivationType.Text, True)

        zone1_type = get_String_Value("Zone_Type", Me.cboZoneType1.Text, True)
        zone2_type = get_String_Value("Zone_Type", Me.cboZoneType2.Text, True)
        zone3_type = get_String_Value("Zone_Type", Me.cboZoneType3.Text, True)
        zone4_type = get_String_Value("Zone_Type", Me.cboZoneType4.Text, True)

        sensitivity = get_String_Value("Pritalio_Heat_Det_Setting", Me.cboHeatDetSetting.Text, True)

        relay1_state = get_String_Value("Relay_State_To_Follow", Me.cboRelayState1.Text, True)
        relay2_state = get_String_Value("Relay_State_To_Follow", Me.cboRelayState2.Text, True)
        relay3_state = get_String_Value("Relay_State_To_Follow", Me.cboRelayState3.Text, True)
        relay4_state = get_String_Value("Relay_State_To_Follow", Me.cboRelayState4.Text, True)

        relay1_input = get_String_Value("Relay_Input_To_Follow", Me.cboRelayInput1.Text, True)
        relay2_input = get_String_Value("Relay_Input_To_Follow", Me.cboRelayInput2.Text, True)
        relay3_input = get_String_Value("Relay_Input_To_Follow", Me.cboRelayInput3.Text, True)
        relay4_input = get_String_Value("Relay_Input_To_Follow", Me.cboRelayInput4.Text, True)

        relay1_follow = get_String_Value("Relay_Follow_Logic_Function", Me.cboRelayFollow1.Text, True)
        relay2_follow = get_String_Value("Relay_Follow_Logic_Function", Me.cboRelayFollow2.Text, True)
        relay3_follow = get_String_Value("Relay_Follow_Logic_Function", Me.cboRelayFollow3.Text, True)
        relay4_follow = get_String_Value("Relay_Follow_Logic_Function", Me.cboRelayFollow4.Text, True)

        ' The DST switch and the forward month, day and week number come from combos. The forward
        ' and back hours are read later from the Value of their hour controls.
        dst = get_String_Value("DST_On_Off_Setting", Me.cboDSTOnOff.Text, True)
        dstfmon = get_String_Value("DST_Forward_Month", Me.cboDSTForwMonth.Text, True)
        dstfday = get_String_Value("DST_Forward_Day", Me.cboDSTForwDay.Text, True)
        dstfwnum = get_String_Value("DST_Forward_Week_Num", Me.cboDSTForwWeekNum.Text, True)

        ' The back-shift combos are looked up with the same category names as the forward ones,
        ' DST_Forward_Month, DST_Forward_Day and DST_Forward_Week_Num, but their results go to the
        ' DST_Back columns.
        dstbmon = get_String_Value("DST_Forward_Month", Me.cboDSTBackMonth.Text, True)
        dstbday = get_String_Value("DST_Forward_Day", Me.cboDSTBackDay.Text, True)
        dstbwnum = get_String_Value("DST_Forward_Week_Num", Me.cboDSTBackWeekNum.Text, True)

        tt_led_flag = get_String_Value("LED_Flag", Me.cboTellTaleLEDFlag.Text, True)

        aux1 = get_String_Value("Aux_Power", Me.cboAux1PwrSwitched.Text, True)
        aux2 = get_String_Value("Aux_Power", Me.cboAux2PwrSwitched.Text, True)

        'rsi v 3.00
        rsi_dev_type1 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType1.Text, True)
        rsi_superv1 = get_String_Value("RSI_Supervision", Me.cboRSISupervision1.Text, True)
        rsi_dev_type2 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType2.Text, True)
        rsi_superv2 = get_String_Value("RSI_Supervision", Me.cboRSISupervision2.Text, True)
        rsi_dev_type3 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType3.Text, True)
        rsi_superv3 = get_String_Value("RSI_Supervision", Me.cboRSISupervision3.Text, True)
        rsi_dev_type4 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType4.Text, True)
        rsi_superv4 = get_String_Value("RSI_Supervision", Me.cboRSISupervision4.Text, True)
        rsi_dev_type5 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType5.Text, True)
        rsi_superv5 = get_String_Value("RSI_Supervision", Me.cboRSISupervision5.Text, True)
        rsi_dev_type6 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType6.Text, True)
        rsi_superv6 = get_String_Value("RSI_Supervision", Me.cboRSISupervision6.Text, True)
        rsi_dev_type7 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType7.Text, True)
        rsi_superv7 = get_String_Value("RSI_Supervision", Me.cboRSISupervision7.Text, True)
        rsi_dev_type8 = get_String_Value("RSI_Device_Type", Me.cboRSIDeviceType8.Text, True)
        rsi_superv8 = get_String_Value("RSI_Supervision", Me.cboRSISupervision8.Text, True)

        ' The connection and command are created fresh on each save, and the one command is reused
        ' for all three statements.
        myConn = New OleDbConnection
        myCmd = New OleDbCommand

        ' If the database cannot be opened, the save stops here without writing, and the changed
        ' flags are left as they were.
        If Not OpenDatabaseConn(myConn, selected_site_path) Then Exit Sub

        myCmd.Connection = myConn

        ' The first statement covers name, language, date format as the combo's index, DST,
        ' firmware, access codes, display lines, zones, and release and extract settings. Free
        ' text has apostrophes doubled for the SQL literal and is then padded with spaces: display
        ' lines to 20 characters, nicknames to 14. TrimEnd runs first, so trailing spaces never
        ' count, and doubling happens before padding. For example, "Lab's" becomes "Lab''s", six
        ' characters, plus eight spaces. Text already longer than the width is not cut.
        myCmd.CommandText = "UPDATE Panel SET PanelName = '" & Me.txtPanelName.Text.Trim.Replace("'", "''") & "', " _
                                            & "Current_Language = '" & CStr(currentLanguageInfo.LanguageId) & "', " _
                                            & "Date_Format = '" & CStr(Me.cboDateFormat.SelectedIndex) & "', " _
                                            & "DST_On_Off_Setting = '" & dst & "', " _
                                            & "DST_Forward_Month = '" & dstfmon & "', " _
                                            & "DST_Forward_Day = '" & dstfday & "', " _
                                            & "DST_Forward_Week = '" & dstfwnum & "', " _
                                            & "DST_Forward_Hour = '" & Me.txtDSTForwHour.Value.ToString.Trim & "', " _
                                            & "DST_Back_Month = '" & dstbmon & "', " _
                                            & "DST_Back_Day = '" & dstbday & "', " _
                                            & "DST_Back_Week = '" & dstbwnum & "', " _
                                            & "DST_Back_Hour = '" & Me.txtDSTBackHour.Value.ToString.Trim & "', " _
                                            & "Firmware_Version = '" & panelSoftwareVersion & "', " _
                                            & "User_Access_Code = '" & Me.txtUser_Access_Code.Text.Trim & "', " _
                                            & "Supr_Access_Code = '" & Me.txtSupr_Access_Code.Text.Trim & "', " _
                                            & "Engr_Access_Code = '" & Me.txtEngr_Access_Code.Text.Trim & "', " _
                                            & "Main_Display_Line2 = '" & Me.txtDisplayLine2.Text.TrimEnd.Replace("'", "''").PadRight(20, CChar(" ")) & "', " _
                                            & "Main_Display_Line3 = '" & Me.txtDisplayLine3.Text.TrimEnd.Replace("'", "''").PadRight(20, CChar(" ")) & "', " _
                                            & "Tell_Tale_LED_Flag = '" & tt_led_flag & "', " _
                                            & "Zone_1_Type = '" & zone1_type & "', " _
                                            & "Zone_1_Nickname = '" & Me.txtZoneName1.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Zone_2_Type = '" & zone2_type & "', " _
                                            & "Zone_2_Nickname = '" & Me.txtZoneName2.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Zone_3_Type = '" & zone3_type & "', " _
                                            & "Zone_3_Nickname = '" & Me.txtZoneName3.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Zone_4_Type = '" & zone4_type & "', " _
                                            & "Zone_4_Nickname = '" & Me.txtZoneName4.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Pritalio_Heat_Det_Setting = '" & sensitivity & "', " _
                                            & "Release_Type = '" & release_type & "', " _
                                            & "Hold_Pattern = '" & hold_patt & "', " _
                                            & "Hold_Type = '" & hold_type & "', " _
                                            & "Release_Delay_Time = '" & Me.txtReleaseDelayTime.Value.ToString.Trim & "', " _
                                            & "Reset_Inhibit_Time = '" & Me.txtResetInhibitTime.Value.ToString.Trim & "', " _
                                            & "Manual_Release_Type = '" & man_rel & "', " _
                                            & "Release_Pattern_On_Time = '" & Me.txtReleasePatternOnTime.Value.ToString.Trim & "', " _
                                            & "Release_Pattern_Off_Time = '" & Me.txtReleasePatternOffTime.Value.ToString.Trim & "', " _
                                            & "Extract_Activation_Type = '" & ext_act_type & "', " _
                                            & "Extract_On_Time = '" & Me.txtExtractOnTime.Value.ToString.Trim & "', " _
                                            & "Aux_1_Pwr_Switched = '" & aux1 & "', " _
                                            & "Aux_2_Pwr_Switched = '" & aux2 & "'  " _
                                            & "Where panelid = " & CStr(Val(Mid(Me.cboSelectedPanels.Text, 1, 3)))

        ' The target row is the panelid given by Val of the first three characters of the selected
        ' panel text. "12 Main" gives "12 " and then 12, "007 Lab" gives 7, and text that starts
        ' with a letter gives 0.
        myCmd.ExecuteNonQuery()

        ' The second statement covers three outputs, five inputs and four relays, with every
        ' nickname escaped and padded to 14 like the zone names. It uses the same panelid
        ' expression, so all three statements update the same row.
        myCmd.CommandText = "UPDATE Panel SET Output_1_Function = '" & output1_functiontype & "', " _
                                            & "Output_1_State = '" & output1_state & "', " _
                                            & "Output_1_Silenceable_Setting = '" & output1_silence & "', " _
                                            & "Output_1_Pattern = '" & output1_pattern & "', " _
                                            & "Output_1_Nickname = '" & Me.txtOutputName1.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Output_2_Function = '" & output2_functiontype & "', " _
                                            & "Output_2_State = '" & output2_state & "', " _
                                            & "Output_2_Silenceable_Setting = '" & output2_silence & "', " _
                                            & "Output_2_Pattern = '" & output2_pattern & "', " _
                                            & "Output_2_Nickname = '" & Me.txtOutputName2.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Output_3_Function = '" & output3_functiontype & "', " _
                                            & "Output_3_State = '" & output3_state & "', " _
                                            & "Output_3_Silenceable_Setting = '" & output3_silence & "', " _
                                            & "Output_3_Pattern = '" & output3_pattern & "', " _
                                            & "Output_3_Nickname = '" & Me.txtOutputName3.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Input_1_Type = '" & input1_type & "', " _
                                            & "Input_1_Connection_Type = '" & input1_ConnType & "', " _
                                            & "Input_1_Nickname = '" & Me.txtMonInputName1.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Input_2_Type = '" & input2_type & "', " _
                                            & "Input_2_Connection_Type = '" & input2_ConnType & "', " _
                                            & "Input_2_Nickname = '" & Me.txtMonInputName2.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Input_3_Type = '" & input3_type & "', " _
                                            & "Input_3_Connection_Type = '" & input3_ConnType & "', " _
                                            & "Input_3_Nickname = '" & Me.txtMonInputName3.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Input_4_Type = '" & input4_type & "', " _
                                            & "Input_4_Connection_Type = '" & input4_ConnType & "', " _
                                            & "Input_4_Nickname = '" & Me.txtMonInputName4.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Input_5_Type = '" & input5_type & "', " _
                                            & "Input_5_Connection_Type = '" & input5_ConnType & "', " _
                                            & "Input_5_Nickname = '" & Me.txtMonInputName5.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Relay_1_State_To_Follow = '" & relay1_state & "', " _
                                            & "Relay_1_Input_To_Follow = '" & relay1_input & "', " _
                                            & "Relay_1_Follow_Logic_Function = '" & relay1_follow & "', " _
                                            & "Relay_1_Nickname = '" & Me.txtRelayName1.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Relay_2_State_To_Follow = '" & relay2_state & "', " _
                                            & "Relay_2_Input_To_Follow = '" & relay2_input & "', " _
                                            & "Relay_2_Follow_Logic_Function = '" & relay2_follow & "', " _
                                            & "Relay_2_Nickname = '" & Me.txtRelayName2.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Relay_3_State_To_Follow = '" & relay3_state & "', " _
                                            & "Relay_3_Input_To_Follow = '" & relay3_input & "', " _
                                            & "Relay_3_Follow_Logic_Function = '" & relay3_follow & "', " _
                                            & "Relay_3_Nickname = '" & Me.txtRelayName3.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "', " _
                                            & "Relay_4_State_To_Follow = '" & relay4_state & "', " _
                                            & "Relay_4_Input_To_Follow = '" & relay4_input & "', " _
                                            & "Relay_4_Follow_Logic_Function = '" & relay4_follow & "', " _
                                            & "Relay_4_Nickname = '" & Me.txtRelayName4.Text.TrimEnd.Replace("'", "''").PadRight(14, CChar(" ")) & "'" _
                                            & " " _
                                            & " Where panelid = " & CStr(Val(Mid(Me.cboSelectedPanels.Text, 1, 3)))

        ' If this second update fails, the first update has already been written.
        myCmd.ExecuteNonQuery()

        'rsi v 3.00
        myCmd.CommandText = "UPDATE Panel SET RSI_1_Device_Type = '" & rsi_dev_type1 & "', " _
                                            & "RSI_1_Supervision = '" & rsi_superv1 & "', " _
                                            & "RSI_2_Device_Type = '" & rsi_dev_type2 & "', " _
                                            & "RSI_2_Supervision = '" & rsi_superv2 & "', " _
                                            & "RSI_3_Device_Type = '" & rsi_dev_type3 & "', " _
                                            & "RSI_3_Supervision = '" & rsi_superv3 & "', " _
                                            & "RSI_4_Device_Type = '" & rsi_dev_type4 & "', " _
                                            & "RSI_4_Supervision = '" & rsi_superv4 & "', " _
                                            & "RSI_5_Device_Type = '" & rsi_dev_type5 & "', " _
                                            & "RSI_5_Supervision = '" & rsi_superv5 & "', " _
                                            & "RSI_6_Device_Type = '" & rsi_dev_type6 & "', " _
                                            & "RSI_6_Supervision = '" & rsi_superv6 & "', " _
                                            & "RSI_7_Device_Type = '" & rsi_dev_type7 & "', " _
                                            & "RSI_7_Supervision = '" & rsi_superv7 & "', " _
                                            & "RSI_8_Device_Type = '" & rsi_dev_type8 & "', " _
                                            & "RSI_8_Supervision = '" & rsi_superv8 & "'" _
                                            & " " _
                                            & " Where panelid = " & CStr(Val(Mid(Me.cboSelectedPanels.Text, 1, 3)))

        ' The third update writes device type and supervision for RSI slots 1 to 8 from the
        ' lookups made above.
        myCmd.ExecuteNonQuery()

        ' Closing here, before the success message, releases the database before the modal message
        ' box waits for the user.
        myConn.Close()

        MsgBox("Panel information saved successfully!", vbInformation + vbOKOnly, "Pritalio SRP OSP")

        ' The form's modified state and the main screen's changed state are cleared only after all
        ' three statements succeed, so a failed save leaves them flagged.
        Me.isModifiedChanged(False)
        MainScreen.dataChanged_Event(False)

        ' Keeps the success path from running on into the error handler.
        Exit Sub
' Any error in the lookups, the opening or the updates lands here. It is logged with the form and
' method name, the connection is closed if it was created, and no success message is shown.
ErrorHandler: 'come here on error
        ErrorProcedure(Err(), frmName & "SaveData", Erl(), Me.Text)
        If myConn IsNot Nothing Then myConn.Close()
    End Sub

End Class
