''' <summary>
''' Список филиалов. Открывается из frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmStores

End Class
