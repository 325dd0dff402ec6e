' MDI child form that reads the panels of the database at selected_site_path and lists them for
' the user to pick one. Loading the form sizes it, fills the list and resets the option buttons on
' MainScreen. Each selection change writes the shared selected_panel_no and calls
' makeOptionsEnableDisable. A double-click closes this form and shows PanelDetails for that panel.
' selected_site_path must be set before the list is filled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Friend Class DefaultScreen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' MainScreen becomes the MDI parent and is shown, so this form appears inside it.
        Me.MdiParent = MainScreen
        MainScreen.Show()
    End Sub

    Private Sub DefaultScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Dock = Windows.Forms.DockStyle.Fill
        ' Clamps framResize so it is no larger than the form's client area.
        If framResize.Width > ClientRectangle.Width Then
            framResize.Width = ClientRectangle.Width
        End If
        If framResize.Height > ClientRectangle.Height Then
            framResize.Height = ClientRectangle.Height
        End If
        lblOSP1.Text = "Pritalio SRP OSP"
        displayGridValues()
        makeOptionsEnableDisable(False)
    End Sub


    Private Sub DefaultScreen_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Friend Sub displayGridValues()
        Dim tmpCon As New OleDbConnection
        Dim tmpCmd As New OleDbCommand
        Dim tmpRd As OleDbDataReader
        On Error GoTo Errhand
        ' An empty path skips the query, but the site labels and option reset below still run.
        If selected_site_path <> "" Then
            listViewPanels.Visible = True
            framePanel.Visible = True
            If OpenDatabaseConn(tmpCon, selected_site_path) = False Then
                Exit Sub
            End If
            With tmpCmd
                .Connection = tmpCon
                .CommandText = "SELECT PanelId,PanelName From Panel order by PanelId"
            End With
            tmpRd = tmpCmd.ExecuteReader
            listViewPanels.Items.Clear()
            Do While tmpRd.Read
                ' The item key is "P" plus the three-digit id and its text is the bare three-digit
                ' id, e.g. PanelId 7 gives key "P007" and text "007".
                listViewPanels.Items.Add("P" & VB.Format(Val(tmpRd("PanelId")), "000"), VB.Format(Val(tmpRd("PanelId")), "000"), "")
                listViewPanels.Items(listViewPanels.Items.Count - 1).SubItems.Add(tmpRd("PanelName").ToString.Trim)
            Loop
            tmpRd.Close()
            tmpCon.Close()
        End If
        lblSiteName.Text = "Opened Site : " & selected_site_path
        MainScreen.Toolbar1_lblSelectedSiteName.Text = "Opened Site : " & selected_site_path
        ' An empty list hides both frames. Otherwise selecting the first item raises
        ' SelectedIndexChanged, which sets selected_panel_no.
        If listViewPanels.Items.Count = 0 Then
            frameSite.Visible = False
            framePanel.Visible = False
        Else
            listViewPanels.Items(0).Selected = True
        End If
        If listViewPanels.Visible = True And listViewPanels.Enabled = True Then
            listViewPanels.Focus()
        End If
        MainScreen.cmdCancel.Visible = False
        MainScreen.cmdOK.Visible = False
        MainScreen.selectedOptionIndex = -1
        MainScreen.showHideSelectedOption()
        Exit Sub
' A failure to query or read lands here. It closes the reader if one was created, closes the
' connection, clears the site label and disables the five option buttons.
Errhand:
        If Not IsNothing(tmpRd) Then tmpRd.Close()
        tmpCon.Close()
        MsgBox("Database file missing or invalid file name ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Application Loading Error")
        MainScreen.Toolbar1_lblSelectedSiteName.Text = ""
        MainScreen.cmdOptions_0.Enabled = False
        MainScreen.cmdOptions_1.Enabled = False
        MainScreen.cmdOptions_2.Enabled = False
        MainScreen.cmdOptions_3.Enabled = False
        MainScreen.cmdOptions_4.Enabled = False
    End Sub

    Friend Sub listviewPanels_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listViewPanels.DoubleClick
        On Error GoTo Errhand
        If listViewPanels.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If listViewPanels.SelectedItems(0).Text <> "" Then
            ' The text "007" becomes panel number 7.
            selected_panel_no = CType(listViewPanels.SelectedItems(0).Text, Int16)
            makeOptionsEnableDisable(True)
            ' Closing raises FormClosed, which disposes this form before PanelDetails is shown.
            Me.Close()
            PanelDetails.Show()
        Else
            MsgBox("No site is selected! Please select the site", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Pritalio SRP OSP")
        End If
        Exit Sub
Errhand:
        ErrorProcedure(Err, "listviewPanels_DoubleClick", Erl, Me.Name)
    End Sub
    Friend Sub listViewPanels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listViewPanels.SelectedIndexChanged
        ' With no selection, or an item whose text has a Val of 0 such as "000", the panel number
        ' is reset to 0 and True is passed.
        If listViewPanels.SelectedItems.Count = 0 Then
            selected_panel_no = 0
            makeOptionsEnableDisable(True)
        Else
            If Val(listViewPanels.SelectedItems(0).Text) <> 0 Then
                selected_panel_no = CInt(Val(listViewPanels.SelectedItems(0).Text))
                makeOptionsEnableDisable(False)
            Else
                selected_panel_no = 0
                makeOptionsEnableDisable(True)
            End If
        End If
    End Sub
End Class
