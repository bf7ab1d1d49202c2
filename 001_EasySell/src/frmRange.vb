''' <summary>
''' Диапазон дат для списка продаж товаров (frmMain). Открывается из frmMain (ShowDialog).
''' </summary>
Public Class frmRange

End Class
