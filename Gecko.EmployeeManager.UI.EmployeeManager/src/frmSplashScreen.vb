''' <summary>
''' Shown by the main window while its lists load.
''' </summary>
Public Class frmSplashScreen

End Class
