Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The start: MainScreen is the main form. The documents folders are laid before it loads,
    ''' because MainScreen_Load reads OSPConfig.srp under ApplicationDataPath.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            myDocumentsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            PritalioFilesPath = myDocumentsPath & "\JALTANIX\Pritalio SRP OSP Files"
            find_missing_folders()
            Me.MainForm = Global.EllaRix.MainScreen
        End Sub
    End Class

End Namespace
