''' <summary>
''' The splash form shown by the main form's SplashScreenManager while the module loads.
''' </summary>
Public Class SplashScreen1

End Class
