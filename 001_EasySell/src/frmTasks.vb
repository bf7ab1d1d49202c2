''' <summary>
''' Задачи выбранной карточки. Открывается из frmMain (ShowDialog);
''' lstTasks заполняет RefreshTaskList (PublicVariables.vb).
''' </summary>
Public Class frmTasks

End Class
