''' <summary>
''' Shown by Attivazione through SplashScreenManager while the activation request runs.
''' </summary>
Public Class WaitForm1
End Class
