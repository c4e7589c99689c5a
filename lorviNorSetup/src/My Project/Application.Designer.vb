' The My.Application code Visual Studio generates from Application.myapp: eDSMainSetup is the startup
' form, and the application ends when it closes. The dialog headers are set before the form loads.
Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            dradaRioErrorMsgHeaderInitialisation()
            Me.MainForm = Global.lorviNorSetup.eDSMainSetup
        End Sub

    End Class

End Namespace
