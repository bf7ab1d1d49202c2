''' <summary>
''' Настройки программы. Открывается из frmMain и frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmSettings

End Class
