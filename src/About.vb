''' <summary>
''' Fills the title label and a "Version " label from the application's assembly information when
''' the form loads.
''' </summary>
Friend Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
