Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' Form1_Load reads the machine's time zone and the version for its title, so both are set
        ' before the main form is shown.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Global.OEMizer.Form1.tZn = TimeZone.CurrentTimeZone
            Global.OEMizer.Form1.version = My.Application.Info.Version.ToString
            Me.MainForm = Global.OEMizer.Form1
        End Sub
    End Class
End Namespace
