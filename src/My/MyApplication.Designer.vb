#If _MyType = "WindowsForms" Then
Namespace My
    
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.Domain = Global.System.AppDomain.CurrentDomain
            Me.IsSingleInstance = false
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = true
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub
        
        <System.Diagnostics.DebuggerStepThrough()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LorvoZa.frmWorkArea
        End Sub
        
        <System.Diagnostics.DebuggerStepThrough()>  _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.LorvoZa.frmSplashScreen
        End Sub
    End Class
End Namespace
#End If
