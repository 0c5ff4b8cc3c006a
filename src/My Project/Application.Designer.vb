Option Strict On
Option Explicit On

Namespace My

    'The application framework's designer part: the main form and the splash screen it starts.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MyHealthSnapShot.Main
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.MyHealthSnapShot.PellaNiaSplashScreen
        End Sub
    End Class
End Namespace
