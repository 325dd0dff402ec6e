' Loads one fire panel's stored configuration from the site database into the form's tabbed
' controls, lists the site's panels, and blanks the form when none exist. FillCombos loads each
' dropdown's choices through prepareCombo under a field category. DisplayData later converts each
' stored code to display text with get_Field_String under that same category, so the two lists of
' categories must stay matched pair by pair. DisplayData and FillPanels both open the database at
' selected_site_path; DisplayData reads the row for selected_panel_no, and FillPanels calls
' ClearData when the Panel table is empty. Every method hands runtime errors to ErrorProcedure,
' tagged with frmName plus its own name.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb


Imports System.Drawing.Printing
Imports System.IO.Directory


Partial Friend Class PanelDetails
    Inherits System.Windows.Forms.Form

    Public WithEvents lblMonInputType1 As System.Windows.Forms.Label
    Public WithEvents lblMonInputType2 As System.Windows.Forms.Label
    Public WithEvents lblMonInputType3 As System.Windows.Forms.Label
    Public WithEvents lblMonInputType5 As System.Windows.Forms.Label
    Public WithEvents lblMonInputType4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the same dotted version text that DisplayData writes into txtSoftwareVersion.
    ''' </summary>
    Public WithEvents lblSoftwareVersion As System.Windows.Forms.Label
    ''' <summary>
    ''' Copies the tell-tale LED text shown in cboTellTaleLEDFlag once a panel has loaded.
    ''' </summary>
    Public WithEvents lblTellTaleFlag As System.Windows.Forms.Label

    ''' <summary>
    ''' Blanks text boxes and deselects combos on every tab page of ssPanel, but only inside group
    ''' boxes placed on a tab and one group box level below them; controls sitting directly on a tab
    ''' page or nested deeper keep their contents.
    ''' </summary>
    Private Sub ClearData()

        On Error GoTo ErrProc

        Dim ctl As Control
        Dim Child As Control
        Dim i As Control
        Dim Chh As Control

        For Each ctl In ssPanel.Controls
            If (TypeOf ctl Is TabPage) Then
                For Each Child In ctl.Controls
                    ' The group named fraSelectedPanels is excluded, so nothing inside it is
                    ' blanked with the panel fields.
                    If TypeOf Child Is GroupBox And Child.Name <> "fraSelectedPanels" Then
                        For Each i In Child.Controls
                            If TypeOf i Is TextBox Then
                                i.Text = ""
                            End If

                            If TypeOf i Is ComboBox Then
                                ' Index -1 leaves no item selected while keeping the loaded item
                                ' list, so FillCombos need not run again afterwards.
                                CType(i, ComboBox).SelectedIndex = -1
                            End If

                            If TypeOf i Is GroupBox Then
                                For Each Chh In i.Controls
                                    If TypeOf Chh Is TextBox Then
                                        Chh.Text = ""
                                    End If
                                    If TypeOf Chh Is ComboBox Then
                                        CType(Chh, ComboBox).SelectedIndex = -1
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next

        Exit Sub

ErrProc:
        ErrorProcedure(Err, frmName & "ClearData", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Loads the choice lists that DisplayData later selects from by text; it must run before
    ''' DisplayData, or the converted values have no matching items.
    ''' </summary>
    Private Sub FillCombos()

        On Error GoTo ErrProc

        Dim intI As Integer
        Dim dateFormatElement As String

        cboLanguage.Items.Clear()
        ' Only the current language is offered, so this combo always holds exactly one item.
        cboLanguage.Items.Add(currentLanguageInfo.LanguageName)

        cboDateFormat.Items.Clear()
        ' Items follow the enum's declaration order, so item index equals member position.
        ' DisplayData sets SelectedIndex straight from the stored Date_Format number, which picks
        ' the right name only while the enum's values run 0, 1, 2 in order; a stored "1" selects
        ' the second name.
        For Each dateFormatElement In [Enum].GetNames(GetType(Date_Format))
            cboDateFormat.Items.Add(dateFormatElement)
        Next


        ' Fill Entry Field Combos
        '------------------------
        For intI = 1 To InputMaxNo
            ' Combos are found by a name built from the index, such as "cboMonInputType3" when
            ' intI is 3, so the designer must hold one combo with exactly that name for every
            ' index from 1 to InputMaxNo.
            prepareCombo(CType(gbMonInput.Controls("cboMonInputType" & intI), ComboBox), "Input_Type")
            prepareCombo(CType(gbMonInput.Controls("cboMonInputConn" & intI), ComboBox), "Input_Connection_Type")
        Next

        For intI = 1 To OutputMaxNo
            prepareCombo(CType(gbPanelOutput.Controls("cboOutputFunction" & intI), ComboBox), "Output_Function")
            prepareCombo(CType(gbPanelOutput.Controls("cboOutputState" & intI), ComboBox), "Output_State")
            prepareCombo(CType(gbPanelOutput.Controls("cboOutputSilencingType" & intI), ComboBox), "Output_Silenceable")
            prepareCombo(CType(gbPanelOutput.Controls("cboOutputPatternType" & intI), ComboBox), "Output_Pattern")
        Next

        For intI = 1 To ZoneMaxNo
            prepareCombo(CType(gbZone.Controls("cboZoneType" & intI), ComboBox), "Zone_Type")
        Next

        prepareCombo(cboHeatDetSetting, "Pritalio_Heat_Det_Setting")
        prepareCombo(cboReleaseType, "Release_Type")
        prepareCombo(cboHoldPattern, "Hold_Pattern")
        prepareCombo(cboHoldType, "Hold_Type")
        prepareCombo(cboManualReleaseType, "Manual_Release_Type")
        prepareCombo(cboExtractActivationType, "Extract_Activation_Type")

        For intI = 1 To RelayMaxNo
            prepareCombo(CType(gbRelay.Controls("cboRelayInput" & intI), ComboBox), "Relay_Input_To_Follow")
            prepareCombo(CType(gbRelay.Controls("cboRelayState" & intI), ComboBox), "Relay_State_To_Follow")
            prepareCombo(CType(gbRelay.Controls("cboRelayFollow" & intI), ComboBox), "Relay_Follow_Logic_Function")
        Next

        prepareCombo(cboDSTOnOff, "DST_On_Off_Setting")
        prepareCombo(cboTellTaleLEDFlag, "LED_Flag")

        prepareCombo(cboDSTForwMonth, "DST_Forward_Month")
        prepareCombo(cboDSTForwDay, "DST_Forward_Day")
        prepareCombo(cboDSTForwWeekNum, "DST_Forward_Week_Num")

        ' The back-transition combos reuse the DST_Forward categories, so both directions offer
        ' the same month, day and week lists. DisplayData uses the same categories when converting
        ' the DST_Back columns.
        prepareCombo(cboDSTBackMonth, "DST_Forward_Month")
        prepareCombo(cboDSTBackDay, "DST_Forward_Day")
        prepareCombo(cboDSTBackWeekNum, "DST_Forward_Week_Num")

        ' Both auxiliary power combos share the Aux_Power category.
        prepareCombo(cboAux1PwrSwitched, "Aux_Power")
        prepareCombo(cboAux2PwrSwitched, "Aux_Power")


        For intI = 1 To RSIMaxNo
            prepareCombo(CType(gbRSI.Controls("cboRSIDeviceType" & intI), ComboBox), "RSI_Device_Type")
            prepareCombo(CType(gbRSI.Controls("cboRSISupervision" & intI), ComboBox), "RSI_Supervision")
        Next

        Exit Sub

ErrProc:
        ErrorProcedure(Err, frmName & "FillCombos", Erl, Me.Text)
    End Sub

    ''' <summary>
    ''' Reads the single Panel row for selected_panel_no and writes each column into its control.
    ''' Coded columns pass through get_Field_String to become display text, while times and hours go
    ''' into Value properties as decimals. The method finishes by marking the form unchanged.
    ''' </summary>
    Private Sub DisplayData()

        On Error GoTo ErrProc

        Dim cnSite As New OleDbConnection
        Dim cmdSite As New OleDbCommand
        Dim dtrSite As OleDbDataReader
        Dim intI As Integer

        ' If the connection cannot be opened, the form keeps whatever it showed before.
        If Not OpenDatabaseConn(cnSite, selected_site_path) Then Exit Sub

        cmdSite.Connection = cnSite

        cmdSite.CommandText = "Select * from Panel where PanelId = ? "
        ' OleDb binds "?" placeholders by position, so the parameter name does nothing; only the
        ' order of added parameters matters.
        cmdSite.Parameters.AddWithValue("@PanelId", selected_panel_no)

        dtrSite = cmdSite.ExecuteReader
        ' The result of Read is not checked. If no row matches, the first Item read raises an
        ' error and control jumps to ErrProc, which closes the reader and the connection.
        dtrSite.Read()

        txtPanelName.Text = RTrim(dtrSite.Item("PanelName").ToString)

        cboLanguage.Text = currentLanguageInfo.LanguageName
        cboDateFormat.SelectedIndex = CInt(dtrSite.Item("Date_Format").ToString)

        ' Left-padding to five characters lets the two Substring calls below always find five
        ' characters. For example, "1203" becomes "01203" and is shown as "01.203". Only the first
        ' five characters are used.
        panelSoftwareVersion = dtrSite.Item("Firmware_Version").ToString.Trim.PadLeft(5, "0"c)

        txtSoftwareVersion.Text = panelSoftwareVersion.Trim.Substring(0, 2) & "." & panelSoftwareVersion.TrimStart().Substring(2, 3)
        lblSoftwareVersion.Text = panelSoftwareVersion.Trim.Substring(0, 2) & "." & panelSoftwareVersion.TrimStart().Substring(2, 3)

        ' A version that parses to zero, such as "00.000" from an empty or zero field, hides
        ' gbNonConfigFields.
        If CDec(txtSoftwareVersion.Text.Trim) <= 0 Then
            gbNonConfigFields.Visible = False
        Else
            gbNonConfigFields.Visible = True
        End If

        'Start From Line 2 because Line 1 is not editable
        For intI = 2 To 3
            ' Fills txtDisplayLine2 and txtDisplayLine3 from Main_Display_Line2 and
            ' Main_Display_Line3.
            CType(gbPanelDetails.Controls("txtDisplayLine" & intI), TextBox).Text = dtrSite.Item("Main_Display_Line" & intI).ToString
        Next

        ' Access codes are shown as four digits, so a stored 42 appears as "0042".
        txtUser_Access_Code.Text = dtrSite.Item("User_Access_Code").ToString.Trim.PadLeft(4, "0"c)
        txtSupr_Access_Code.Text = dtrSite.Item("Supr_Access_Code").ToString.Trim.PadLeft(4, "0"c)
        txtEngr_Access_Code.Text = dtrSite.Item("Engr_Access_Code").ToString.Trim.PadLeft(4, "0"c)


        For intI = 1 To InputMaxNo
            ' Each stored code is converted under the same category FillCombos used for this
            ' combo, and the resulting text then becomes the combo's text.
            CType(ssPanel_Tab_Inputs.Controls("gbMonInput").Controls("cboMonInputType" & intI), ComboBox).Text = get_Field_String("Input_Type", dtrSite("Input_" & intI & "_Type").ToString.Trim)
            CType(ssPanel_Tab_Inputs.Controls("gbMonInput").Controls("cboMonInputConn" & intI), ComboBox).Text = get_Field_String("Input_Connection_Type", dtrSite("Input_" & intI & "_Connection_type").ToString.Trim)
            CType(ssPanel_Tab_Inputs.Controls("gbMonInput").Controls("txtMonInputName" & intI), TextBox).Text = dtrSite("Input_" & intI & "_Nickname").ToString
        Next


        For intI = 1 To OutputMaxNo
            CType(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & intI), ComboBox).Text = get_Field_String("Output_Function", dtrSite("Output_" & intI & "_Function").ToString.Trim)
            CType(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & intI), ComboBox).Text = get_Field_String("Output_State", dtrSite("Output_" & intI & "_State").ToString.Trim)
            CType(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputSilencingType" & intI), ComboBox).Text = get_Field_String("Output_Silenceable", dtrSite("Output_" & intI & "_Silenceable_Setting").ToString.Trim)
            CType(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputPatternType" & intI), ComboBox).Text = get_Field_String("Output_Pattern", dtrSite("Output_" & intI & "_Pattern").ToString.Trim)
            CType(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("txtOutputName" & intI), TextBox).Text = dtrSite("Output_" & intI & "_Nickname").ToString
        Next


        ' Runs once the output combos hold the loaded values and before the zone fields are
        ' filled.
        visiblecheckHold_Pattern()

        For intI = 1 To ZoneMaxNo
            CType(ssPanel_Tab_Zones.Controls("gbZone").Controls("cboZoneType" & intI), ComboBox).Text = get_Field_String("Zone_Type", dtrSite("Zone_" & intI & "_Type").ToString.Trim)
            CType(ssPanel_Tab_Zones.Controls("gbZone").Controls("txtZoneName" & intI), TextBox).Text = dtrSite("Zone_" & intI & "_Nickname").ToString
        Next


        cboHeatDetSetting.Text = get_Field_String("Pritalio_Heat_Det_Setting", dtrSite("Pritalio_Heat_Det_Setting").ToString.Trim)
        cboReleaseType.Text = get_Field_String("Release_Type", dtrSite("Release_Type").ToString.Trim)
        cboHoldPattern.Text = get_Field_String("Hold_Pattern", dtrSite("Hold_Pattern").ToString.Trim)
        cboHoldType.Text = get_Field_String("Hold_Type", dtrSite("Hold_Type").ToString.Trim)
        cboManualReleaseType.Text = get_Field_String("Manual_Release_Type", dtrSite("Manual_Release_Type").ToString.Trim)
        cboExtractActivationType.Text = get_Field_String("Extract_Activation_Type", dtrSite("Extract_Activation_Type").ToString.Trim)

        ' A stored 0 ticks "never" and 9999 ticks "forever". Any other value clears both on time
        ' check boxes; the off time ones follow the value set below (its ValueChanged handler).
        If CInt(dtrSite("Release_Pattern_On_Time").ToString.Trim) = 0 Then
            rbReleasePatternOnTimeNever.Checked = True
        ElseIf CInt(dtrSite("Release_Pattern_On_Time").ToString.Trim) = 9999 Then
            rbReleasePatternOnTimeForever.Checked = True
        Else
            rbReleasePatternOnTimeNever.Checked = False
            rbReleasePatternOnTimeForever.Checked = False
        End If


        If CInt(dtrSite("Release_Pattern_Off_Time").ToString.Trim) = 0 Then
            rbReleasePatternOffTimeNever.Checked = True
        ElseIf CInt(dtrSite("Release_Pattern_Off_Time").ToString.Trim) = 9999 Then
            rbReleasePatternOffTimeForever.Checked = True
        End If

        ' The time values are set after the Never and Forever options above.
        txtReleasePatternOnTime.Value = CDec(dtrSite("Release_Pattern_On_Time").ToString.Trim)

        txtReleasePatternOffTime.Value = CDec(dtrSite("Release_Pattern_Off_Time").ToString.Trim)

        txtReleaseDelayTime.Value = CDec(dtrSite("Release_Delay_Time").ToString.Trim)
        txtResetInhibitTime.Value = CDec(dtrSite("Reset_Inhibit_Time").ToString.Trim)

        txtExtractOnTime.Value = CDec(dtrSite("Extract_On_Time").ToString.Trim)

        For intI = 1 To RelayMaxNo
            CType(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayState" & intI), ComboBox).Text = get_Field_String("Relay_State_To_Follow", dtrSite("Relay_" & intI & "_State_To_Follow").ToString.Trim)
            CType(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayInput" & intI), ComboBox).Text = get_Field_String("Relay_Input_To_Follow", dtrSite("Relay_" & intI & "_Input_To_Follow").ToString.Trim)
            CType(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & intI), ComboBox).Text = get_Field_String("Relay_Follow_Logic_Function", dtrSite("Relay_" & intI & "_Follow_Logic_Function").ToString.Trim)
            CType(ssPanel_Tab_Relays.Controls("gbRelay").Controls("txtRelayName" & intI), TextBox).Text = dtrSite("Relay_" & intI & "_Nickname").ToString
        Next


        cboDSTOnOff.Text = get_Field_String("DST_On_Off_Setting", dtrSite("DST_On_Off_Setting").ToString.Trim)

        cboTellTaleLEDFlag.Text = get_Field_String("LED_Flag", dtrSite("Tell_Tale_LED_Flag").ToString.Trim)
        lblTellTaleFlag.Text = cboTellTaleLEDFlag.Text

        cboDSTForwMonth.Text = get_Field_String("DST_Forward_Month", dtrSite("DST_Forward_Month").ToString.Trim)
        cboDSTForwDay.Text = get_Field_String("DST_Forward_Day", dtrSite("DST_Forward_Day").ToString.Trim)
        ' The column is named DST_Forward_Week, but the category is DST_Forward_Week_Num, matching
        ' FillCombos.
        cboDSTForwWeekNum.Text = get_Field_String("DST_Forward_Week_Num", dtrSite("DST_Forward_Week").ToString.Trim)
        ' Padding has no effect on the number; "7" becomes "07", which converts to 7.
        txtDSTForwHour.Value = CDec(dtrSite("DST_Forward_Hour").ToString.Trim.PadLeft(2, "0"c))

        ' The back columns are converted with the forward categories, matching the lists
        ' FillCombos loaded into these combos.
        cboDSTBackMonth.Text = get_Field_String("DST_Forward_Month", dtrSite("DST_Back_Month").ToString.Trim)
        cboDSTBackDay.Text = get_Field_String("DST_Forward_Day", dtrSite("DST_Back_Day").ToString.Trim)
        cboDSTBackWeekNum.Text = get_Field_String("DST_Forward_Week_Num", dtrSite("DST_Back_Week").ToString.Trim)
        txtDSTBackHour.Value = CDec(dtrSite("DST_Back_Hour").ToString.Trim.PadLeft(2, "0"c))

        cboAux1PwrSwitched.Text = get_Field_String("Aux_Power", dtrSite("Aux_1_Pwr_Switched").ToString.Trim)
        cboAux2PwrSwitched.Text = get_Field_String("Aux_Power", dtrSite("Aux_2_Pwr_Switched").ToString.Trim)

        For intI = 1 To RSIMaxNo
            CType(ssPanel_Tab_RSI.Controls("gbRSI").Controls("cboRSIDeviceType" & intI), ComboBox).Text = get_Field_String("RSI_Device_Type", dtrSite("RSI_" & intI & "_Device_Type").ToString.Trim)
            CType(ssPanel_Tab_RSI.Controls("gbRSI").Controls("cboRSISupervision" & intI), ComboBox).Text = get_Field_String("RSI_Supervision", dtrSite("RSI_" & intI & "_Supervision").ToString.Trim)
        Next

        dtrSite.Close()
        cnSite.Close()

        ' These resets come after every field is set, so any change flag raised while the controls
        ' were filling is cleared and the loaded panel starts out unmodified.
        My.Forms.MainScreen.dataChanged_Event(False)
        panelDataChanged = False

        Exit Sub

ErrProc:
        ErrorProcedure(Err, frmName & "DisplayData", Erl, Me.Text)
        ' The reader is Nothing when the failure happened before ExecuteReader, so it is closed
        ' only if it exists.
        If dtrSite IsNot Nothing Then dtrSite.Close()
        cnSite.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds cboSelectedPanels with one entry per Panel row in PanelId order.
    ''' </summary>
    Friend Sub FillPanels()

        On Error GoTo ErrProc

        Dim cnSite As New OleDbConnection
        Dim cmdSite As New OleDbCommand
        Dim dtrSite As OleDbDataReader

        If Not OpenDatabaseConn(cnSite, selected_site_path) Then Exit Sub

        cmdSite.Connection = cnSite

        cmdSite.CommandText = "SELECT PanelId,PanelName From Panel order by PanelId"

        dtrSite = cmdSite.ExecuteReader

        cboSelectedPanels.Items.Clear()

        Do While dtrSite.Read()
            ' Ids are padded to three digits before the name, so PanelId 7 named "Lobby" becomes
            ' "007: Lobby".
            cboSelectedPanels.Items.Add(Format(Val(dtrSite("PanelId")), "000") & ": " & dtrSite("PanelName").ToString)
        Loop

        ' With no panels, saving is disabled on both the toolbar and the menu, and the form is
        ' blanked. This method never re-enables saving when panels are present.
        If cboSelectedPanels.Items.Count = 0 Then
            My.Forms.MainScreen.Toolbar1_btnSave.Enabled = False
            My.Forms.MainScreen.mnuFileSave.Enabled = False
            cboSelectedPanels.Items.Clear()
            ClearData()
        End If

        dtrSite.Close()
        cnSite.Close()

        Exit Sub

ErrProc:
        ErrorProcedure(Err, frmName & "FillPanels", Erl, Me.Text)
    End Sub

End Class
