''' <summary>
''' Shown by the application framework while wfMain loads, and closed by it afterwards.
''' </summary>
Public Class SplashScreen
End Class
