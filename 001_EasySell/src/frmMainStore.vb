''' <summary>
''' Модуль "Склад": список товаров. Открывается из frmMain и frmMainAdmin (Dispose, Show);
''' lstGoods заполняет ParseDataSet (ExchangeProcedures.vb), txtSearchGoods показывает строку поиска.
''' </summary>
Public Class frmMainStore

End Class
