''' <summary>
''' О программе. Открывается из frmMain и frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmAbout

End Class
