''' <summary>
''' Выбор отчета для печати или просмотра. Открывается из frmMain (ShowDialog);
''' вызывающий задает lstReports.Tag (Cards, PrivatePersonCards, Sells, Services, ServiceSells, Tasks) и isPrintNeeded.
''' </summary>
Public Class frmSelectReportToPrint

End Class
