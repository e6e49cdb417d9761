' Configures the application to run as a single instance with visual styles, not to save settings
' on exit, and to shut down when frmMain, supplied through OnCreateMainForm, closes.
Namespace My
    Partial Friend Class MyApplication

        <System.Diagnostics.DebuggerStepThrough()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AlnoTix.frmMain
        End Sub

    End Class
End Namespace
