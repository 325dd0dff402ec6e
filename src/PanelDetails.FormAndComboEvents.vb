' Drives the panel details form. Picking a panel in cboSelectedPanels looks up its row in the site
' database, enables or disables the tabs after the first, and calls DisplayData. Close, Cancel and
' Save handle unsaved edits through panelDataChanged and the main screen's toolbar state. The
' output, relay and monitored-input combos share handlers that find their partner controls by
' building names from the sender's trailing digit. Those handlers then grey out fields, show or
' hide the Hold Pattern pair, keep each relay's Follow setting consistent with its State and
' Input, and stop group headings from being selected.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Friend Class PanelDetails
	Inherits System.Windows.Forms.Form

    Private Sub cboSelectedPanels_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSelectedPanels.SelectedIndexChanged
        On Error GoTo ErrorHandler
        Dim cnPanel As New OleDbConnection
        Dim cmdPanel As New OleDbCommand
        Dim I As Integer

        ' The panel number is read from the first three characters of the combo text, so "012 ..."
        ' gives Val("012") = 12; text without a leading number gives 0.
        selected_panel_no = Val(Mid(cboSelectedPanels.Text, 1, 3))
        If selected_panel_no = 0 Then Exit Sub 'Exit if Panel combo is empty.

        ' If the connection cannot be opened, the tabs and displayed data stay as they were.
        If Not OpenDatabaseConn(cnPanel, selected_site_path) Then Exit Sub

        cmdPanel.Connection = cnPanel
        cmdPanel.CommandText = "Select * from Panel where PanelId = " & selected_panel_no & " "

        Dim rdrPanel As OleDbDataReader = cmdPanel.ExecuteReader()

        ' The first tab (index 0) is never touched here; the tabs after it are enabled only when a
        ' Panel row with this PanelId exists.
        If rdrPanel.Read Then 'A panel exists

            For I = 1 To ssPanel.TabPages.Count - 1
                ssPanel.TabPages(I).Enabled = True
            Next I

            ' DisplayData runs only after the row is confirmed, so a missing panel never loads
            ' into the tabs.
            DisplayData()
        Else
            For I = 1 To ssPanel.TabPages.Count - 1
                ssPanel.TabPages(I).Enabled = False
            Next I

            ' With no matching row, the view falls back to the first tab because all other tabs
            ' have just been disabled.
            ssPanel.SelectedIndex = 0
        End If

        rdrPanel.Close()


        cnPanel.Close()
        Exit Sub
ErrorHandler:
        ' The error is reported with its line number, and then the reader and connection are
        ' closed so neither stays open after a failure.
        ErrorProcedure(Err(), frmName & "cboSelectedPanels_IndexChanged", Erl(), Me.Text)
        If rdrPanel IsNot Nothing Then rdrPanel.Close()
        cnPanel.Close()
    End Sub

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The add dialog is modal, so FillPanels runs only after it closes and the combo then
        ' lists any panel added in it.
        Call AddPanel.ShowDialog()

        FillPanels()
    End Sub

    ''' <summary>
    ''' Unsaved edits get one prompt. Yes saves only if isValidData passes; otherwise the Sub exits
    ''' and the form stays open. No reloads the stored data through DisplayData and clears the main
    ''' screen's save state. Either way the flag is cleared before closing.
    ''' </summary>
    Friend Sub cmdClose_Click()
        If panelDataChanged Then
            Dim Result As MsgBoxResult = MsgBox("Config data changed. Do you want to save data before closing?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP")
            If Result = MsgBoxResult.Yes Then
                If isValidData() Then SaveData() Else Exit Sub
            Else
                DisplayData()
                MainScreen.saveCancel_Status(False)
            End If
            panelDataChanged = False
        End If
        Me.Close()

        ' The default screen is shown and its grid refreshed after this form closes, so it
        ' reflects anything saved above.
        DefaultScreen.Show()
        DefaultScreen.displayGridValues()
    End Sub

    ''' <summary>
    ''' With no pending changes nothing happens. Choosing No keeps the edits, and choosing Yes
    ''' reverts the form by reloading through DisplayData.
    ''' </summary>
    Friend Sub cmdCancel_Click()
        If panelDataChanged Then
            Dim Result As MsgBoxResult = MsgBox("Are you sure you want to undo all the changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pritalio SRP OSP")
            If Result = MsgBoxResult.Yes Then
                DisplayData()
                ' Every change marker is reset together: the main screen, the modified state, the
                ' save/cancel buttons and the form's own flag.
                MainScreen.dataChanged_Event(False)
                isModifiedChanged(False)
                MainScreen.saveCancel_Changed(False)
                panelDataChanged = False
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Import needs a selected panel, because selected_panel_no stays 0 until a numbered combo
        ' entry is chosen.
        If selected_panel_no = 0 Then Exit Sub

        ImportPanel.ShowDialog()
    End Sub

    Friend Sub cmdSave_Click()

        ' SaveData is called directly, with none of the isValidData check that cmdClose_Click
        ' performs first.
        SaveData()

    End Sub


    Private Sub PanelDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        Dim i As Integer

        ' Layout, toolbar state, the current screen name and translated strings are set before any
        ' data is loaded.
        Call ScreenResize(Me, frmResize)

        MainScreen.Toolbar1_btnClose.Enabled = True
        MainScreen.mnuFileClose.Enabled = True

        currentOpenScreen = "Panel Details"

        convert_strings(Me)

        ' FillCombos runs before FillPanels and before the reselection below, whose
        ' SelectedIndexChanged handler calls DisplayData.
        FillCombos()
        FillPanels()

        ' This reselects the panel chosen earlier by matching the same three-character number
        ' prefix. If no entry matches, the combo keeps its current selection.
        If selected_panel_no <> 0 Then
            For i = 0 To cboSelectedPanels.Items.Count - 1

                If Val(Mid(cboSelectedPanels.Items(i).ToString, 1, 3)) = selected_panel_no Then
                    ' Setting SelectedIndex raises cboSelectedPanels_SelectedIndexChanged, which
                    ' loads and displays the panel.
                    cboSelectedPanels.SelectedIndex = i
                    Exit For
                End If
            Next i
        End If

        ssPanel.SelectedIndex = 0

        Exit Sub
ErrorHandler:
        ErrorProcedure(Err(), frmName & "PanelDetails Load", Erl(), Me.Text)
    End Sub

    Private Sub PanelDetails_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On close, the main screen's save, cancel and close commands are disabled and the current
        ' screen name is cleared, so none of them act on a form that is gone.
        MainScreen.Toolbar1_btnSave.Enabled = False
        MainScreen.Toolbar1_btnCancel.Enabled = False
        MainScreen.Toolbar1_btnClose.Enabled = False
        MainScreen.mnuFileSave.Enabled = False
        MainScreen.mnuFileClose.Enabled = False

        currentOpenScreen = ""

        Me.Dispose()
    End Sub


    Private Sub PanelDetails_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        prevent_form_move(Me)
    End Sub

    Private Sub listViewPanels_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cboSelectedPanels.Focus()

    End Sub




    ''' <summary>
    ''' This handler is attached to txtMonInputName1 but has an empty body, so key presses there
    ''' pass through unchanged.
    ''' </summary>
    Private Sub txtDisplayLine_txtInputDesc_txtOutputDesc_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMonInputName1.KeyPress

    End Sub

    ''' <summary>
    ''' IsNumberOnly is given the key code. When KeyAscii comes back as 0 the key is marked handled
    ''' and is not entered.
    ''' </summary>
    Private Sub txtFrom_To_Days_txtPassword_txtWHour_txtWMin_txtServiceTimer_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call IsNumberOnly(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub txtPanelName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        ' ASCII 39 and 34 are the single and double quote characters, and both are blocked in the
        ' panel name.
        If KeyAscii = 39 Or KeyAscii = 34 Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This checks a single output row. Hold Pattern is shown when that row's function maps to 0
    ''' and its state maps to 2 through get_String_Value.
    ''' </summary>
    Private Sub visibleHold_Pattern(ByVal IndexNo As Integer)
        On Error GoTo ErrorHandler
        Dim displayHoldPattern As Boolean
        ' Both lists must already have items, so the check is skipped while the combos are still
        ' unfilled and the controls are then hidden.
        If DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & IndexNo), System.Windows.Forms.ComboBox).Items.Count > 0 _
        And DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & IndexNo), System.Windows.Forms.ComboBox).Items.Count > 0 Then

            Dim functionValue As String = get_String_Value("Output_Function", _
                                        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & IndexNo), System.Windows.Forms.ComboBox).Text, True)
            Dim stateValue As String = get_String_Value("Output_State", _
                                        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & IndexNo), System.Windows.Forms.ComboBox).Text, True)

            ' If either mapped value is not numeric, CInt raises an error and the jump to
            ' ErrorHandler skips the visibility lines, leaving them unchanged.
            If CInt(functionValue) = 0 And CInt(stateValue) = 2 Then
                displayHoldPattern = True
            End If
        End If

        cboHoldPattern.Visible = displayHoldPattern
        lblHoldPattern.Visible = displayHoldPattern
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err(), frmName & "visibleHold_Pattern", Erl(), Me.Text)
    End Sub

    ''' <summary>
    ''' This is the same test as visibleHold_Pattern, but over every output from 1 to OutputMaxNo.
    ''' Hold Pattern is shown if any output matches.
    ''' </summary>
    Private Sub visiblecheckHold_Pattern()
        On Error GoTo ErrorHandler
        Dim displayHoldPattern As Boolean
        For i As Integer = 1 To OutputMaxNo
            If DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & i), System.Windows.Forms.ComboBox).Items.Count > 0 _
            And DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & i), System.Windows.Forms.ComboBox).Items.Count > 0 Then
                Dim functionValue As String = get_String_Value("Output_Function", _
                                        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputFunction" & i), System.Windows.Forms.ComboBox).Text, True)
                Dim stateValue As String = get_String_Value("Output_State", _
                                            DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & i), System.Windows.Forms.ComboBox).Text, True)

                If CInt(functionValue) = 0 And CInt(stateValue) = 2 Then
                    displayHoldPattern = True
                    ' The loop stops at the first output that needs Hold Pattern, because one
                    ' match is enough.
                    Exit For
                End If
            End If
        Next i
        cboHoldPattern.Visible = displayHoldPattern
        lblHoldPattern.Visible = displayHoldPattern
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err(), frmName & "visibleHold_Pattern", Erl(), Me.Text)
    End Sub

    Private Sub cboOutputState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOutputState1.SelectedIndexChanged, _
        cboOutputState2.SelectedIndexChanged, cboOutputState3.SelectedIndexChanged

        ' All three outputs are checked, so the Hold Pattern stays shown while any one of them
        ' still asks for it.
        visiblecheckHold_Pattern()

    End Sub

    Private Sub cboOutputFunction1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOutputFunction1.SelectedIndexChanged, _
        cboOutputFunction2.SelectedIndexChanged, cboOutputFunction3.SelectedIndexChanged
        ' The output number is the last character of the sender's name, so "cboOutputFunction2"
        ' gives "2", converted implicitly under Option Strict Off. The new function index is
        ' passed along with it.
        outputsFieldsGrey(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Substring(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Length() - 1, 1), DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex)
        ' Visibility is rechecked over all outputs so that another output can still keep Hold
        ' Pattern shown.
        visiblecheckHold_Pattern()
    End Sub

    ''' <summary>
    ''' Function index 1 disables that output's State, Silencing Type and Pattern Type combos. Any
    ''' other index, including -1 for no selection, enables them.
    ''' </summary>
    Private Sub outputsFieldsGrey(ByVal Fno As Integer, ByVal IndexNo As Integer)
        On Error GoTo ErrorHandler

        Dim enableState As Boolean = True
        If (IndexNo = 1) Then enableState = False

        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputState" & Fno), System.Windows.Forms.ComboBox).Enabled = enableState
        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputSilencingType" & Fno), System.Windows.Forms.ComboBox).Enabled = enableState
        DirectCast(ssPanel_Tab_Outputs.Controls("gbPanelOutput").Controls("cboOutputPatternType" & Fno), System.Windows.Forms.ComboBox).Enabled = enableState
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err(), frmName & "outputsFieldsGrey", Erl(), Me.Text)
    End Sub

    ''' <summary>
    ''' When FollowField is True, only two cases act. If Follow is 0 with State and Input both above
    ''' 0, Follow is forced to 1; if Follow is 0 otherwise, it stays 0 and is disabled. A non-zero
    ''' Follow is left alone.
    ''' </summary>
    Private Sub validate_Follow_Logic_Function_Fields(ByVal Fno As Integer, ByVal Follow_Value As Integer, ByVal State_Value As Integer, ByVal Input_Value As Integer, Optional ByVal FollowField As Boolean = False)
        On Error GoTo ErrorHandler
        ' To check or control the "Follow Logic Function" by comparing the "State", "Input".

        If FollowField Then 'For the changed value
            ' if State and Input BOTH are selected then logic function must NOT be (0) and it should be 1 (Self), that is to to reset.
            If State_Value > 0 And Input_Value > 0 And Follow_Value = 0 Then
                ' Setting index 1 raises the Follow handler again with Follow 1, which falls into
                ' the Else branch and exits, so no loop follows.
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex = 1
                MsgBox("Relay " & Fno & " State and Input BOTH are selected. Therefore NONE is not allowed.", _
                       MsgBoxStyle.Information, "Pritalio SRP OSP")
                Exit Sub

            ElseIf (State_Value >= 0 Or Input_Value >= 0) And Follow_Value = 0 Then
                'If State OR Input is selected then Follow Logic Function must be NONE (0)
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex = 0
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).Enabled = False
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        'For Other relays changed values
        If Not FollowField Then
            ' With State and Input BOTH selected, a Follow value other than NONE is what the rule
            ' asks for, so it is kept.
            If (State_Value >= 0 Or Input_Value >= 0) And Follow_Value > 0 And Not (State_Value > 0 And Input_Value > 0) Then
                ' Example: State 2, Input 0, Follow 3 enters this branch. Follow is reset to 0 and
                ' disabled, and the State message is shown. The reset raises the Follow handler,
                ' whose Follow-0 branch disables it again.
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex = 0
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).Enabled = False

                ' The two messages are independent, so each one is shown for whichever of State
                ' and Input is above 0.
                If State_Value > 0 Then
                    MsgBox("Relay " & Fno & " State selected. Follow Logic Function has to be NONE.", _
                               MsgBoxStyle.Information, "Pritalio SRP OSP")
                End If
                If Input_Value > 0 Then
                    MsgBox("Relay " & Fno & " Input selected. Follow Logic Function has to be NONE.", _
                       MsgBoxStyle.Information, "Pritalio SRP OSP")
                End If
            ElseIf State_Value > 0 And Input_Value > 0 And Follow_Value = 0 Then
                ' Example: State 1, Input 1, Follow 0 puts Follow at 1 and enables it so that the
                ' user can choose another non-NONE value.
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex = 1
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).Enabled = True
                MsgBox("Relay " & Fno & " State and Input BOTH are selected. Therefore NONE is not allowed.", _
                       MsgBoxStyle.Information, "Pritalio SRP OSP")

            ElseIf (State_Value >= 0 Or Input_Value >= 0) And Follow_Value = 0 Then
                'If State OR Input is selected then Follow Logic Function must be NONE (0)
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex = 0
                DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).Enabled = False
            End If

        End If

        Exit Sub
ErrorHandler:
        ErrorProcedure(Err(), frmName & "validate_Follow_Logic_function", Erl(), Me.Text)
    End Sub

    Private Sub cboRelayFollow1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRelayFollow1.SelectedIndexChanged, _
        cboRelayFollow2.SelectedIndexChanged, cboRelayFollow3.SelectedIndexChanged, cboRelayFollow4.SelectedIndexChanged

        ' The relay number is the last character of the combo name, so the relay combos are
        ' expected to end in a single digit from 1 to 4.
        Dim Fno As Integer = DirectCast(sender, System.Windows.Forms.ComboBox).Name.Substring(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Length() - 1, 1)

        validate_Follow_Logic_Function_Fields(Fno, DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayState" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayInput" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              True)

    End Sub

    Private Sub cboRelayState1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRelayState1.SelectedIndexChanged, _
        cboRelayState2.SelectedIndexChanged, cboRelayState3.SelectedIndexChanged, cboRelayState4.SelectedIndexChanged

        ' When State changes, the relay's current Follow and Input indices are read from the
        ' same-numbered controls in gbRelay.
        Dim Fno As Integer = DirectCast(sender, System.Windows.Forms.ComboBox).Name.Substring(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Length() - 1, 1)

        validate_Follow_Logic_Function_Fields(Fno, DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayInput" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              False)

    End Sub


    Private Sub cboRelayInput1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRelayInput1.SelectedIndexChanged, _
        cboRelayInput2.SelectedIndexChanged, cboRelayInput3.SelectedIndexChanged, cboRelayInput4.SelectedIndexChanged

        ' When Input changes, the relay's Follow and State indices are read the same way, and the
        ' check runs in non-Follow mode.
        Dim Fno As Integer = DirectCast(sender, System.Windows.Forms.ComboBox).Name.Substring(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Length() - 1, 1)

        validate_Follow_Logic_Function_Fields(Fno, DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayFollow" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(ssPanel_Tab_Relays.Controls("gbRelay").Controls("cboRelayState" & Fno), System.Windows.Forms.ComboBox).SelectedIndex, _
                                              DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex, _
                                              False)
    End Sub

    Private Sub cboMonInputType1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMonInputType1.KeyDown, _
        cboMonInputType2.KeyDown, cboMonInputType3.KeyDown, cboMonInputType4.KeyDown, cboMonInputType5.KeyDown
        ' A Down press is recorded so that the selection handler skips a heading forwards rather
        ' than backwards.
        If (e.KeyCode = Keys.Down) Then
            inputTypeDownKey = True
        End If
        ' Every key except Up and Down is suppressed, so typing cannot change or edit the input
        ' type.
        If (Not (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down)) Then
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub cboMonInputType1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonInputType1.MouseHover, _
        cboMonInputType2.MouseHover, cboMonInputType3.MouseHover, cboMonInputType4.MouseHover, cboMonInputType5.MouseHover
        ' The tooltip is set only for texts longer than 20 characters, and it shows the trimmed
        ' text.
        If DirectCast(sender, System.Windows.Forms.ComboBox).Text.Length > 20 Then 'The width of the combo is wider than panel.w ith. 23 for Japanese character.
            tp.SetToolTip(DirectCast(sender, System.Windows.Forms.ComboBox), DirectCast(sender, System.Windows.Forms.ComboBox).Text.Trim)
            tp.Show("", Me)
        End If
    End Sub


    Private Sub cboMonInputType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonInputType1.SelectedIndexChanged, _
        cboMonInputType2.SelectedIndexChanged, cboMonInputType3.SelectedIndexChanged, cboMonInputType4.SelectedIndexChanged, cboMonInputType5.SelectedIndexChanged
        On Error GoTo ErrorHandler

        'ignores if cN_Changed was fired before selecting the value e.g panelstype cbo_Name was not populated

        If DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex = -1 Then Exit Sub

        ' Items containing "::" are group headings. Selecting one clears the text, shows a
        ' message, and moves the selection to a neighbour.
        If _
            DirectCast(sender, System.Windows.Forms.ComboBox).Items(DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex). _
                ToString.Contains("::") Then
            DirectCast(sender, System.Windows.Forms.ComboBox).Text = ""
            MessageBox.Show("Cannot select Group Heading", "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Without a recorded Down press, the selection steps back one item. Setting
            ' SelectedIndex raises this handler again, so a heading that lands on another heading
            ' keeps moving.
            If (inputTypeDownKey = False) Then
                If (DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex >= 0 And DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex < DirectCast(sender, System.Windows.Forms.ComboBox).Items.Count) Then
                    DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex - 1
                Else
                    DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex = -1
                End If
            End If
            ' After a Down press, the selection steps forward one item instead, and the flag is
            ' cleared so later mouse or Up selections step back again.
            If (inputTypeDownKey = True) Then
                If (DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex >= 0 And DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex < DirectCast(sender, System.Windows.Forms.ComboBox).Items.Count) Then
                    DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex + 1
                Else
                    DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex = -1
                End If
                inputTypeDownKey = False
            End If
        Else
            If _
                DirectCast(sender, System.Windows.Forms.ComboBox).Items(DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex). _
                    ToString.Contains("::") = False Then
                ' The start value is the selected index, so if no heading comes before the item,
                ' the label shows the item's own text with its ends trimmed.
                Dim groupHeaderIndex As Integer = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex
                ' This finds the last heading before the selection. For items ":: A ::", "x", "::
                ' B ::", "y" with index 3 selected, the heading found is at 2.
                For i As Integer = 0 To DirectCast(sender, System.Windows.Forms.ComboBox).SelectedIndex - 1
                    If _
                        DirectCast(sender, System.Windows.Forms.ComboBox).Items(i).ToString.Contains(
                                                                              "::") Then
                        groupHeaderIndex = i
                    End If
                Next
                'display selected Group_header in the lblMonInputType label
                DirectCast(gbMonInput.Controls("lblMonInputType" & _
                                               StrReverse(DirectCast(sender, System.Windows.Forms.ComboBox).Name.Trim).Substring(0, 1)), _
                                               System.Windows.Forms.Label).Text = DirectCast(sender, System.Windows.Forms.ComboBox).Items(groupHeaderIndex).ToString.Substring(2, DirectCast(sender, System.Windows.Forms.ComboBox).Items(groupHeaderIndex).ToString.Length - 4)
            End If
        End If
        Exit Sub
ErrorHandler:
        ' Any error in this handler is reported under the name cboMonInputType_Change, which
        ' differs from the Sub's own name.
        ErrorProcedure(Err(), frmName & "cboMonInputType_Change", Erl(), Me.Text)

    End Sub

End Class
