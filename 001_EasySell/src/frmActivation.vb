''' <summary>
''' Активация лицензии. Открывается из frmMain, frmMainAdmin и frmMainPriceLists (ShowDialog),
''' когда нет файла лицензии; CheckBox1 = продолжить в демонстрационном режиме.
''' </summary>
Public Class frmActivation

End Class
