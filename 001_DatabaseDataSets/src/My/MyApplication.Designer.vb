Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        Friend ProductName As String
        
        Friend CompanyName As String
        
        Friend Description As String
        
        Friend LastStartTicks As Long = -1
        
        Friend LastExitTicks As Long = -1
        
        Friend StartupTime As Date
        
        Friend StartupCount As Integer = 0
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = true
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = false
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub
    End Class
End Namespace
