''' <summary>
''' Tasks of the selected card. Opened from frmMain (ShowDialog);
''' RefreshTaskList (PublicVariables.vb) fills lstTasks.
''' </summary>
Public Class frmTasks

    Private Sub frmTasks_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dtpDate.Value = Now
        dtpTime.Value = Now
        RefreshTaskList()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        'The due time is written the way frmRemind writes it: "date time#date time"
        Dim due As Date = dtpDate.Value.Date + dtpTime.Value.TimeOfDay
        Dim newTask As New task
        With newTask
            .ID = myCards(selectedCardIndex).ID.ToString
            .DateTime = due.ToString & "#" & due.ToString
            .Type = cmbType.Text
            .Task = txtTask.Text
            .Remember = nudRemember.Value.ToString
            .Finished = False
        End With
        'The task list is built from myTasks, so the task goes there before it is written to the database
        myTasks.Add(newTask)
        AddTaskToDataBase(newTask)
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        DeleteTaskFromDataBase()
        RefreshTaskList()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
