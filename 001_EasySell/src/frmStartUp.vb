''' <summary>
''' Главная форма приложения (MainForm в My/MyApplication.Designer.vb): пока скрыта, работают окна модулей.
''' Закрывается из frmMain, frmMainAdmin и frmMainPriceLists (frmStartUp.Close()), что завершает приложение.
''' </summary>
Public Class frmStartUp

End Class
