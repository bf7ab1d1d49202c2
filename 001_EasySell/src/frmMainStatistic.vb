''' <summary>
''' Модуль "Статистика": 9 диаграмм. Открывается из frmMain и frmMainAdmin (Dispose, Show);
''' диаграммы заполняет Module Charts (charts.vb).
''' </summary>
Public Class frmMainStatistic

End Class
