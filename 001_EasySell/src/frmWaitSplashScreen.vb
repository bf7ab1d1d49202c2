''' <summary>
''' Empty form class; its behaviour comes entirely from the designer-defined layout.
''' </summary>
Public Class frmWaitSplashScreen

End Class
