''' <summary>
''' Перенос выделенных задач frmMain.lstTasks на другое время. Открывается из frmMain (ShowDialog).
''' </summary>
Public Class frmMoveTask

End Class
