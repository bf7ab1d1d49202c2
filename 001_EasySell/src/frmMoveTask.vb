Imports System.Data.SQLite
''' <summary>
''' Moves the selected tasks of frmMain.lstTasks to another time. Opened from frmMain (ShowDialog).
''' </summary>
Public Class frmMoveTask

    Private Sub frmMoveTask_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        'Start from the due time of the first selected task (the part after "#")
        For Each i As Integer In frmMain.lstTasks.SelectedIndices
            Dim due As Date = CDate(Split(CStr(frmMain.lstTasks.Items(i).Tag), "#")(1))
            dtpDate.Value = due
            dtpTime.Value = due
            Exit For
        Next
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Dim due As Date = dtpDate.Value.Date + dtpTime.Value.TimeOfDay
        Dim newDateTime As String = due.ToString & "#" & due.ToString
        For Each i As Integer In frmMain.lstTasks.SelectedIndices
            Dim taskID As String = frmMain.lstTasks.Items(i).SubItems(0).Text
            Dim oldDateTime As String = CStr(frmMain.lstTasks.Items(i).Tag)

            Dim mySQLiteConnection As New SQLiteConnection()
            mySQLiteConnection.ConnectionString = "Data Source=" & appPath & "\sells.krm;"
            mySQLiteConnection.Open()
            Dim mySQLiteCommand As SQLiteCommand = mySQLiteConnection.CreateCommand()
            mySQLiteCommand.CommandText = "UPDATE Tasks SET DateTime = @newDateTime WHERE ID = @ID AND DateTime = @oldDateTime;"
            mySQLiteCommand.Parameters.AddWithValue("@newDateTime", newDateTime)
            mySQLiteCommand.Parameters.AddWithValue("@ID", CLng(Val(taskID)))
            mySQLiteCommand.Parameters.AddWithValue("@oldDateTime", oldDateTime)
            mySQLiteCommand.ExecuteNonQuery()
            mySQLiteCommand.Dispose()
            mySQLiteConnection.Close()

            'The calling form recalculates the lists of today's tasks and reminders from myTasks
            For Each t As task In myTasks
                If t.ID = taskID AndAlso t.DateTime = oldDateTime Then t.DateTime = newDateTime
            Next
        Next
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
