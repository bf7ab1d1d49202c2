''' <summary>
''' Выбор начального содержимого нового шаблона письма. Открывается из frmTemplateDesigner (ShowDialog).
''' </summary>
Public Class frmCreateFromTemplate

End Class
