Namespace My

    ''' <summary>
    ''' The start of the program: the splash screen shows while the main window loads.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThrough()> Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' Several copies may run at once, settings are not saved on exit, and the program ends
            ' when the main form closes, whatever other forms remain open.
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> Protected Overrides Sub OnCreateMainForm()
            ' StartMain in the tests calls this through reflection and shows the form it leaves in
            ' MainForm, so tests start the program the way it starts itself.
            Me.MainForm = Global.Astrotac_Monitor.FrmAstrotac_Monitor
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.Astrotac_Monitor.FrmSplash
        End Sub
    End Class
End Namespace
