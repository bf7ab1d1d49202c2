''' <summary>
''' Реквизиты своей организации (myOrganizationCredits). Открывается из frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmOrganizationCredits

End Class
