''' <summary>Job 1: the start.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsMainWindowWithDefaultScreenAndSettingsFile()
        Ui.Run(Sub()
                   Dim main As EllaRix.MainScreen = EllaRix.My.Forms.MainScreen
                   Assert.True(main.Visible)
                   Assert.True(main.IsMdiContainer)
                   ' At start the default screen is the active MDI child.
                   Assert.Same(EllaRix.My.Forms.DefaultScreen, main.ActiveMdiChild)
                   Assert.True(IO.File.Exists(EllaRix.ApplicationDataPath & "Files\OSPConfig.srp"))
                   ' The settings file lies under ApplicationDataPath, which itself lies under
                   ' PritalioFilesPath.
                   Assert.StartsWith(EllaRix.PritalioFilesPath, EllaRix.ApplicationDataPath)
               End Sub)
    End Sub
End Class
