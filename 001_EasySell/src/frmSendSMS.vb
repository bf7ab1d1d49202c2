''' <summary>
''' Рассылка SMS. Открывается из frmMain (ShowDialog).
''' </summary>
Public Class frmSendSMS

End Class
