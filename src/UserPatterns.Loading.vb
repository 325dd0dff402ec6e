' Loads the current user's pulse patterns for the selected panel from the Pattern table and lays
' out one group box per pattern inside gbUser1Patterns. DisplayData reads each row and fills the
' controls of every pattern group. It also fills the shared OnTimeValues and OffTimeValues arrays
' and the patternNos status array. It then calls sortPatterns, which uses patternNos through
' ActivePattern to decide which groups are shown and stacks them. btnShowHide reads the same
' patternNos entry to set the Add and Remove buttons, while ClearData and FillCombos reset and
' populate the controls that DisplayData later writes to.
Partial Friend Class UserPatterns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls of each pattern group are also looked up at run time by composed names such as
    ''' "txtU1P" &amp; n &amp; "OnTime" and "cboU1P" &amp; n &amp; "StartState", so renaming one
    ''' breaks those lookups.
    ''' </summary>
    Public WithEvents txtU1P11Iter As System.Windows.Forms.NumericUpDown
    Public WithEvents txtU1P11OffTime As System.Windows.Forms.NumericUpDown
    Public WithEvents cboU1P11StartState As System.Windows.Forms.ComboBox
    Public WithEvents txtU1P11OnTime As System.Windows.Forms.NumericUpDown
    Public WithEvents Label109 As System.Windows.Forms.Label
    Public WithEvents txtU1P12Iter As System.Windows.Forms.NumericUpDown
    Public WithEvents txtU1P12OffTime As System.Windows.Forms.NumericUpDown
    Public WithEvents cboU1P12StartState As System.Windows.Forms.ComboBox
    Public WithEvents txtU1P12OnTime As System.Windows.Forms.NumericUpDown
    Public WithEvents Label113 As System.Windows.Forms.Label
    Public WithEvents txtU1P13Iter As System.Windows.Forms.NumericUpDown
    Public WithEvents txtU1P13OffTime As System.Windows.Forms.NumericUpDown
    Public WithEvents cboU1P13StartState As System.Windows.Forms.ComboBox
    Public WithEvents txtU1P13OnTime As System.Windows.Forms.NumericUpDown
    Public WithEvents Label117 As System.Windows.Forms.Label
    Public WithEvents txtU1P15Iter As System.Windows.Forms.NumericUpDown
    Public WithEvents txtU1P15OffTime As System.Windows.Forms.NumericUpDown
    Public WithEvents cboU1P15StartState As System.Windows.Forms.ComboBox
    Public WithEvents txtU1P15OnTime As System.Windows.Forms.NumericUpDown
    Public WithEvents Label125 As System.Windows.Forms.Label
    Public WithEvents txtU1P16Iter As System.Windows.Forms.NumericUpDown
    Public WithEvents txtU1P16OffTime As System.Windows.Forms.NumericUpDown
    Public WithEvents cboU1P16StartState As System.Windows.Forms.ComboBox
    Public WithEvents txtU1P16OnTime As System.Windows.Forms.NumericUpDown
    Public WithEvents Label129 As System.Windows.Forms.Label

    ''' <summary>
    ''' The match used by sortPatterns: a pattern counts when its patt_status is True.
    ''' </summary>
    Private Function ActivePattern(ByVal patt As PatternStructure) As Boolean
        Return patt.patt_status
    End Function

    Private Sub sortPatterns()
        ' Boxes start at (6, 3), and each later box goes one rowHeight of 55 pixels further down.
        Dim x As Integer = 6
        Dim y As Integer = 3
        Dim rowHeight As Integer = 55
        Try
            For i As Integer = 1 To PatternMaxNo Step 1
                ' Every group is hidden and parked at the top first, so any pattern whose status
                ' is False stays invisible after the visible ones are restacked.
                CType(gbUser1Patterns.Controls.Item("gbU1P" & i), GroupBox).Visible = False
                CType(gbUser1Patterns.Controls.Item("gbU1P" & i), GroupBox).Location = New Point(x, y)
            Next

            gbUser1Patterns.Height = 0

            ' vis_Pat keeps the order of patternNos, so the visible boxes stack in that array
            ' order.
            Dim vis_Pat As PatternStructure() = Array.FindAll(Of PatternStructure)(patternNos, AddressOf ActivePattern)

            For i As Integer = 0 To vis_Pat.Length - 1
                CType(gbUser1Patterns.Controls.Item("gbU1P" & vis_Pat(i).patt_no.ToString), GroupBox).Location = New Point(x, y)
                CType(gbUser1Patterns.Controls.Item("gbU1P" & vis_Pat(i).patt_no.ToString), GroupBox).Visible = True
                ' For example, with only patterns 2 and 5 active, pattern 2 sits at (6, 3) and y
                ' becomes 55, then pattern 5 sits at (6, 55) and y becomes 110. The container
                ' height then comes out as 110; with none active it stays 3.
                y = (i + 1) * rowHeight
            Next
            gbUser1Patterns.Height = y
            ' Scrolls the panel to the y reached after the last visible box.
            pnScroll.AutoScrollPosition = New Point(x, y)
        Catch ex As Exception
            ErrorProcedure(Err, frmName & "sortPatterns", Erl, Me.Text)
        End Try
    End Sub

    Private Sub btnShowHide()
        ' gbNum is 1-based, while patternNos is 0-based, hence the -1. Only one of Add and Remove
        ' is ever enabled, depending on whether that pattern is currently active.
        If patternNos(gbNum - 1).patt_status = True Then
            btnAdd.Enabled = False
            btnRemove.Enabled = True
        Else
            btnAdd.Enabled = True
            btnRemove.Enabled = False
        End If
    End Sub

    Private Sub ClearData()
        On Error GoTo ErrorHandler
        ' Walks frmResize → top-level GroupBox → inner GroupBox → controls, descending one further
        ' GroupBox level. It empties TextBox text and deselects ComboBox items found at the last
        ' two levels.
        For Each MainCtrl As Control In frmResize.Controls

            If TypeOf (MainCtrl) Is GroupBox Then
                For Each groupCtrl As Control In MainCtrl.Controls
                    If TypeOf (groupCtrl) Is GroupBox Then
                        For Each ctrl As Control In groupCtrl.Controls
                            If TypeOf (ctrl) Is TextBox Then
                                ctrl.Text = ""
                            End If
                            If TypeOf (ctrl) Is ComboBox Then
                                CType(ctrl, ComboBox).SelectedIndex = -1
                            End If
                            If TypeOf (ctrl) Is GroupBox Then
                                For Each ctrl2 As Control In ctrl.Controls
                                    If TypeOf (ctrl2) Is TextBox Then
                                        ctrl2.Text = ""
                                    End If
                                    If TypeOf (ctrl2) Is ComboBox Then
                                        CType(ctrl2, ComboBox).SelectedIndex = -1
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "ClearData", Erl, Me.Text)
    End Sub

    Private Sub FillCombos()
        On Error GoTo ErrorHandler
        cboSelectedPattern.Items.Clear()

        ' The pattern selector always gets exactly eight entries, "Pulse1" to "Pulse8",
        ' independent of PatternMaxNo.
        For i As Integer = 1 To 8 Step 1
            cboSelectedPattern.Items.Add("Pulse" & CStr(i))
        Next i

        For i As Integer = 1 To UserMaxNo Step 1
            For J As Integer = 1 To PatternMaxNo Step 1
                ' Each pattern's start-state combo is located by name inside its gbU1P{J} group
                ' and filled from the "LED_Flag" list. The same list is used by DisplayData to
                ' turn the stored starting state into display text.
                prepareCombo(CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & J), GroupBox).Controls.Item("cboU1P" & J & "StartState"), ComboBox), "LED_Flag")
            Next
        Next

        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "FillCombos", Erl, Me.Text)
    End Sub

    Private Sub DisplayData()
        On Error GoTo ErrorHandler
        Dim SQLcon As New OleDb.OleDbConnection
        Dim SQLcmd As New OleDb.OleDbCommand
        Dim SQLreader As OleDb.OleDbDataReader

        ' If the connection cannot be opened, the method returns before touching any control or
        ' the patternNos array.
        If OpenDatabaseConn(SQLcon, selected_site_path) = False Then Exit Sub

        With SQLcmd
            .Connection = SQLcon
            ' OleDb binds "?" placeholders by position, not by name, so the PanelId and UserId
            ' parameters must be added in this order.
            .CommandText = "Select * from Pattern where PanelId = ? and UserId = ?"
            .Parameters.AddWithValue("@PanelId", selected_panel_no)
            .Parameters.AddWithValue("@UserId", activeUser)
        End With
        SQLreader = SQLcmd.ExecuteReader
        Dim notUsedhex As String
        Dim onTime As String
        Dim offTime As String
        Dim zeroTime As String
        If SQLreader.HasRows Then
            ' A stored time of "FFFFFFFF" marks an unused time. It is shown as 0, with the
            ' matching OnTime/OffTime check box ticked, and "0" is kept in the value array instead
            ' of the marker.
            notUsedhex = "FFFFFFFF"
            onTime = ""
            offTime = ""
            zeroTime = "0"
            While SQLreader.Read
                For i As Integer = 1 To PatternMaxNo Step 1
                    ' For example, a Pulse3_On_Time of "FFFFFFFF" sets txtU1P3OnTime to 0, ticks
                    ' rbU1P3OnTime and stores "0" in OnTimeValues(2). Any other text is copied
                    ' as-is to both the array and the control.
                    If SQLreader("Pulse" & CStr(i) & "_On_Time").ToString = notUsedhex Then
                        onTime = zeroTime
                        CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("rbU1P" & i & "OnTime"), CheckBox).Checked = True
                        OnTimeValues(i - 1) = zeroTime
                    Else
                        onTime = SQLreader("Pulse" & CStr(i) & "_On_Time").ToString
                        OnTimeValues(i - 1) = SQLreader("Pulse" & CStr(i) & "_On_Time").ToString
                        CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("rbU1P" & i & "OnTime"), CheckBox).Checked = False
                    End If

                    If SQLreader("Pulse" & CStr(i) & "_Off_Time").ToString = notUsedhex Then
                        offTime = zeroTime
                        CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("rbU1P" & i & "OffTime"), CheckBox).Checked = True
                        OffTimeValues(i - 1) = zeroTime
                    Else
                        offTime = SQLreader("Pulse" & CStr(i) & "_Off_Time").ToString
                        OffTimeValues(i - 1) = SQLreader("Pulse" & CStr(i) & "_Off_Time").ToString
                        CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("rbU1P" & i & "OffTime"), CheckBox).Checked = False
                    End If

                    ' The string is converted implicitly to the NumericUpDown's Decimal Value;
                    ' text that does not convert raises an error and jumps to ErrorHandler.
                    CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("txtU1P" & i & "OnTime"), NumericUpDown).Value = onTime
                    CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("txtU1P" & i & "OffTime"), NumericUpDown).Value = offTime
                    CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("cboU1P" & i & "StartState"), ComboBox).Text = get_Field_String("LED_Flag", SQLreader("Pulse" & CStr(i) & "_Starting_State").ToString.Trim)
                    CType(CType(gbUser1Patterns.Controls.Item("gbU1P" & CStr(i)), GroupBox).Controls.Item("txtU1P" & i & "Iter"), NumericUpDown).Value = SQLreader("Pulse" & CStr(i) & "_Iterations").ToString
                    ' Each pass records the pattern number for sortPatterns' lookup of "gbU1P" &
                    ' patt_no. If several rows match, the last row read wins for every control.
                    patternNos(i - 1).patt_no = i
                    patternNos(i - 1).patt_status = False
                Next i
            End While
        End If
        SQLreader.Close()
        SQLcon.Close()
        ' Indices 0 to 7 are all set active after loading, so eight patterns are shown whatever
        ' was read. Their patt_no values are only set above when the query returned rows.
        For i As Integer = 0 To 7 Step 1
            patternNos(i).patt_status = True
        Next

        cboSelectedPattern.SelectedIndex = 0
        sortPatterns()

        ' The freshly loaded values become the unchanged baseline: saveCancel_Status receives
        ' False and lastDataChanged is reset.
        MainScreen.saveCancel_Status(False)
        lastDataChanged = False
        Exit Sub
ErrorHandler:
        ErrorProcedure(Err, frmName & "DisplayData", Erl, Me.Text)
        ' SQLreader is still Nothing if the failure happened before ExecuteReader returned, hence
        ' the check before closing it.
        If SQLreader IsNot Nothing Then SQLreader.Close()
        SQLcon.Close()
    End Sub

End Class
