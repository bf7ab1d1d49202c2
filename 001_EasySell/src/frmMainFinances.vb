''' <summary>
''' Модуль "Финансы". Открывается из frmMain и frmMainAdmin (Dispose, Show);
''' ListView3 (выручка по филиалам) заполняет frmRangeFinance, ListView2 (вознаграждение сотрудников) - frmRangeReward.
''' </summary>
Public Class frmMainFinances

End Class
