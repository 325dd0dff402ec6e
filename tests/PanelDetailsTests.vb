''' <summary>Jobs 5-7 and their close/cancel (17): choose a panel, its details, its user patterns.</summary>
Public Class PanelDetailsTests
    Implements IDisposable

    ''' <summary>After each test, its screens closed as File > Close answered No would close them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The loop checks Patterns before Panel Details, so a pattern screen left open is closed
        ' before the details screen is looked at. Each close gets a No, which discards that test's
        ' changes.
        Ui.Run(Sub()
                   For Each screen As String In {"Patterns", "Panel Details"}
                       If EllaRix.currentOpenScreen <> screen Then Continue For
                       Ui.Answers.Enqueue("No")
                       Press("cmdClose_Click")
                       ' The queue is cleared after each press in case the close asked nothing and
                       ' the No was left unused.
                       Ui.Answers.Clear()
                   Next
               End Sub)
    End Sub

    ''' <summary>Calls one of the main window's menu or toolbar handlers.</summary>
    Private Shared Sub Press(ByVal handler As String)
        ' The handler is reached by name through Ui.Invoke with a null sender and empty event
        ' data, as a menu click would call it.
        Ui.Invoke(EllaRix.My.Forms.MainScreen, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>File > Create Site, answered with a new site file.</summary>
    Private Shared Sub NewSite()
        Ui.Messages.Clear()
        Ui.Answers.Clear()
        ' The site file in a new folder answers the file dialog that File > Create Site opens.
        Ui.Answers.Enqueue(IO.Path.Combine(Ui.NewFolder(), "Alpha.SRP"))
        Press("mnuFileNew_Click")
    End Sub

    Private Shared Function NewSitePanel() As EllaRix.PanelDetails
        NewSite()
        Return DisplayConfig()
    End Function

    Private Shared Function DisplayConfig() As EllaRix.PanelDetails
        Press("mnuViewPanelDetails_Click")
        Return EllaRix.My.Forms.PanelDetails
    End Function

    Private Shared Function UserPattern(ByVal panel As EllaRix.PanelDetails, ByVal button As Button) As EllaRix.UserPatterns
        ' The button is passed as sender, as a click on it would pass it, and the screen comes
        ' from the default instance afterwards.
        Ui.Invoke(panel, "BtnUPs_Click", button, EventArgs.Empty)
        Return EllaRix.My.Forms.UserPatterns
    End Function

    ''' <summary>What typing does to a text box: new text, marked as modified.</summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        box.Modified = True
    End Sub

    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth-first, each parent before its children, so controls nested in tab pages and
        ' containers are reached too.
        For Each child As Control In parent.Controls
            Yield child
            For Each inner As Control In Descendants(child)
                Yield inner
            Next
        Next
    End Function

    <Fact>
    Public Sub ClickSelectsPanelAndDoubleClickOpensItsDetails()
        Ui.Run(Sub()
                   NewSite()
                   Dim list As ListView = EllaRix.My.Forms.DefaultScreen.listViewPanels
                   ' With nothing selected, selected_panel_no is 0 and option 2 is disabled.
                   ' Selecting the first item, panel 10 of the new site, sets both.
                   list.SelectedItems.Clear()
                   Assert.Equal(0, EllaRix.selected_panel_no)
                   Assert.False(EllaRix.My.Forms.MainScreen.cmdOptions_2.Enabled)
                   list.Items(0).Selected = True
                   Assert.Equal(10, EllaRix.selected_panel_no)
                   Assert.True(EllaRix.My.Forms.MainScreen.cmdOptions_2.Enabled)
                   EllaRix.My.Forms.DefaultScreen.listviewPanels_DoubleClick(list, EventArgs.Empty)
                   ' The combo box text is the panel number in three digits, a colon and a space,
                   ' then the panel's display line.
                   Assert.Equal("010:  PRITALIO RELEASING ", EllaRix.My.Forms.PanelDetails.cboSelectedPanels.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DisplayConfigFillsEveryTabAndSavedEditsStandAfterReopening()
        Ui.Run(Sub()
                   NewSite()
                   Dim site As String = EllaRix.selected_site_path
                   ' The Panel row is changed directly in the site database before the screen
                   ' opens, so the relay 2 follow combo boxes must show these stored values.
                   Ui.Query(site, "UPDATE Panel SET Relay_2_State_To_Follow = '1', Relay_2_Input_To_Follow = '2', Relay_2_Follow_Logic_Function = '2'")
                   Dim panel As EllaRix.PanelDetails = DisplayConfig()
                   ' Every combo box on every tab must have a selection, so each stored value
                   ' matched one of its items.
                   Assert.All(Descendants(panel.ssPanel).OfType(Of ComboBox)(), Sub(combo) Assert.True(combo.SelectedIndex >= 0, combo.Name))
                   Assert.Equal(30D, panel.txtReleaseDelayTime.Value)
                   Type(panel.txtDisplayLine2, "NEW LINE TWO")
                   Type(panel.txtOutputName1, "OUT ONE")
                   panel.cboZoneType2.SelectedIndex = 3
                   panel.cboRelayState1.SelectedIndex = 2
                   panel.cboRelayState2.SelectedIndex = 3
                   Press("cmdOK_Click")
                   Assert.Equal({"Panel information saved successfully!"}, Ui.Messages)
                   Press("cmdClose_Click")
                   Assert.True(panel.IsDisposed)
                   panel = DisplayConfig()
                   ' Values come back padded with spaces to their field width: 20 for the display
                   ' line, as "NEW LINE TWO" plus 8 spaces, and 14 for the output name.
                   Assert.Equal("NEW LINE TWO        ", panel.txtDisplayLine2.Text)
                   Assert.Equal("OUT ONE       ", panel.txtOutputName1.Text)
                   Assert.Equal("Zone Type 3", panel.cboZoneType2.Text)
                   Assert.Equal("State 2", panel.cboRelayState1.Text)
                   ' The follow logic was stored as '2' by the query and not touched on screen,
                   ' yet it must still read OR after the save and reopen.
                   Assert.Equal({"State 3", "OR"}, {panel.cboRelayState2.Text, panel.cboRelayFollow2.Text})

                   ' Another panel of the site, loaded after one whose release on time is 0 (never).
                   Ui.Query(site, "UPDATE Panel SET Release_Pattern_On_Time = '0'")
                   ' Panel 20 is added with default values after panel 10's release on time is set
                   ' to 0. The list is refilled so that index 1 selects it.
                   EllaRix.AddDefaultPanel(site, 20)
                   panel.FillPanels()
                   panel.cboSelectedPanels.SelectedIndex = 0
                   Assert.True(panel.rbReleasePatternOnTimeNever.Checked)
                   panel.cboSelectedPanels.SelectedIndex = 1
                   ' After panel 10 showed Never, panel 20 must show 1 with Never cleared, so the
                   ' radio button does not carry over from the previous panel.
                   Assert.Equal(1D, panel.txtReleasePatternOnTime.Value)
                   Assert.False(panel.rbReleasePatternOnTimeNever.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelRestoresStoredValuesAndCloseAsksToSave()
        Ui.Run(Sub()
                   Dim panel As EllaRix.PanelDetails = NewSitePanel()
                   Type(panel.txtDisplayLine2, "UNDONE")
                   Ui.Answers.Enqueue("Yes")
                   Press("Toolbar1_btnCancel_Click")
                   Assert.Contains("Are you sure you want to undo all the changes?", Ui.Messages)
                   ' The stored value has a leading space and is padded to 20 characters.
                   Assert.Equal(" PRITALIO RELEASING ", panel.txtDisplayLine2.Text)

                   Type(panel.txtDisplayLine2, "KEPT")
                   Ui.Answers.Enqueue("Yes")
                   ' Yes saves KEPT. The next close answers No, so DROPPED is discarded and the
                   ' reopened screen shows KEPT padded to 20.
                   Press("cmdClose_Click")
                   Assert.Contains("Config data changed. Do you want to save data before closing?", Ui.Messages)
                   panel = DisplayConfig()
                   Type(panel.txtDisplayLine2, "DROPPED")
                   Ui.Answers.Enqueue("No")
                   Press("cmdClose_Click")
                   Assert.True(panel.IsDisposed)
                   Assert.Equal("KEPT                ", DisplayConfig().txtDisplayLine2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyNicknameAndOutOfRangeCodeAreRefusedWithTheCodesMessage()
        Ui.Run(Sub()
                   Dim panel As EllaRix.PanelDetails = NewSitePanel()
                   Type(panel.txtOutputName1, "")
                   ' There are two OK presses: one with an empty output title, then one with 0000
                   ' as the access code. Each must give only its own message.
                   Press("cmdOK_Click")
                   Type(panel.txtOutputName1, "OUT ONE")
                   Type(panel.txtUser_Access_Code, "0000")
                   Press("cmdOK_Click")
                   Assert.Equal({"Please enter Output 1 Title", "User Access Code valid only between 0001 and 9999"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserPatternPulseEditsStandAfterReopening()
        Ui.Run(Sub()
                   Dim panel As EllaRix.PanelDetails = NewSitePanel()
                   Dim pattern As EllaRix.UserPatterns = UserPattern(panel, panel.btnUP1)
                   pattern.txtU1P1OnTime.Value = 500
                   pattern.txtU1P1OffTime.Value = 250
                   pattern.txtU1P1Iter.Value = 3
                   Press("cmdOK_Click")
                   Assert.Contains("User1 Pattern information saved successfully!", Ui.Messages)
                   Press("cmdClose_Click")
                   Assert.True(pattern.IsDisposed)
                   pattern = UserPattern(panel, panel.btnUP1)
                   ' NumericUpDown.Value is Decimal, hence the D suffixes on the expected values.
                   Assert.Equal({500D, 250D, 3D}, {pattern.txtU1P1OnTime.Value, pattern.txtU1P1OffTime.Value, pattern.txtU1P1Iter.Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub PatternCancelUndoesAndCloseAsksToSaveForeverAsNotUsed()
        Ui.Run(Sub()
                   Dim panel As EllaRix.PanelDetails = NewSitePanel()
                   Dim pattern As EllaRix.UserPatterns = UserPattern(panel, panel.btnUP2)
                   ' Checking this radio button alone counts as a change. Cancel answered Yes
                   ' clears it, and Close answered Yes saves it, as the reopened screen shows.
                   pattern.rbU1P3OnTime.Checked = True
                   Ui.Answers.Enqueue("Yes")
                   Press("Toolbar1_btnCancel_Click")
                   Assert.Contains("Are you sure you want to undo all the Pattern changes?", Ui.Messages)
                   Assert.False(pattern.rbU1P3OnTime.Checked)

                   pattern.rbU1P3OnTime.Checked = True
                   Ui.Answers.Enqueue("Yes")
                   Press("cmdClose_Click")
                   Assert.Contains("Pattern data changed. Do you want to save data before closing?", Ui.Messages)
                   Assert.True(UserPattern(panel, panel.btnUP2).rbU1P3OnTime.Checked)
               End Sub)
    End Sub
End Class
