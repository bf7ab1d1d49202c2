''' <summary>
''' Диапазон дат для списка продаж услуг (frmMain). Открывается из frmMain (ShowDialog).
''' </summary>
Public Class frmServiceRange

End Class
