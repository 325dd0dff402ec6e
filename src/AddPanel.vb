''' <summary>
''' Adds a panel with the number the user gives to the open site, with the default rows a new site
''' gets (module_DatabaseConnection.AddDefaultPanel).
''' </summary>
Friend Class AddPanel

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        If Not IsNumeric(txtPanelNo.Text) OrElse Not validate_panel_no(CInt(txtPanelNo.Text)) Then Exit Sub
        Try
            AddDefaultPanel(selected_site_path, CInt(txtPanelNo.Text))
        Catch ex As Exception
            MsgBox("Couldn't add panel " & Format(CInt(txtPanelNo.Text), "000") & ": " & ex.Message, MsgBoxStyle.Critical, "Pritalio SRP OSP")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub AddPanel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
End Class
