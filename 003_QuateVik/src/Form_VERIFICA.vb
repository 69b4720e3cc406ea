''' <summary>
''' Splash shown while the program starts (My.Application.SplashScreen).
''' </summary>
Public Class Form_VERIFICA

End Class
