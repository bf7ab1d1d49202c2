' A reminder pop-up slides in from the right edge of the screen's working area and pauses
' frmMain.Timer2 while it is open, turning it back on when it closes. Marking the task done finds
' the task whose DateTime equals lblTime.Tag, stamps it "now#now" and marks it finished, then
' saves the change to the Tasks table in sells.krm.
Imports System.Data.SQLite
Public Class frmRemind
    Private Sub frmRemind_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.Timer2.Enabled = True
    End Sub


    Private Sub frmRemind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A "time is up" label turns the button into a plain Close; otherwise it reads Remind.
        If lblTime.Text.Contains("Время вышло") Then
            btnClose.Text = "Закрыть"
        Else
            btnClose.Text = "Напомнить"
        End If
        Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        ' The form starts just past the right edge so that Timer1 can slide it into view.
        Me.Left = My.Computer.Screen.WorkingArea.Width
        frmMain.Timer2.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The form moves 10 px per tick, then snaps flush right: with a width of 1920 and a form
        ' width of 300, it stops at 1620.
        If Me.Left > My.Computer.Screen.WorkingArea.Width - Me.Width Then Me.Left -= 10 Else Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Dim index As Integer
        For index = 0 To myActualTasks.Count - 1
            ' Exit For means only the first task with a matching DateTime is changed in each list.
            If myActualTasks.Item(index).DateTime = Me.lblTime.Tag Then
                myActualTasks(index).DateTime = Now.ToString + "#" + Now.ToString
                myActualTasks(index).Finished = True
                Exit For
            End If
        Next

        For index = 0 To myTasks.Count - 1
            If myTasks.Item(index).DateTime = Me.lblTime.Tag Then
                myTasks(index).DateTime = Now.ToString + "#" + Now.ToString
                myTasks(index).Finished = True
                Exit For
            End If
        Next

        Dim mySQLitecon As New SQLiteConnection
        mySQLitecon.ConnectionString = "Data Source=" + appPath + "\sells.krm;"
        mySQLitecon.Open()
        Dim mySqlCom As SQLiteCommand
        mySqlCom = mySQLitecon.CreateCommand
        ' The row is found by its old DateTime text, so every row with that value is updated, and
        ' Finished is stored as the text "True".
        mySqlCom.CommandText = "UPDATE Tasks SET DateTime = @newDateTime, Finished = @finished WHERE DateTime = @oldDateTime;"
        mySqlCom.Parameters.AddWithValue("@newDateTime", Now.ToString + "#" + Now.ToString)
        mySqlCom.Parameters.AddWithValue("@finished", True.ToString)
        mySqlCom.Parameters.AddWithValue("@oldDateTime", Me.lblTime.Tag)
        mySqlCom.ExecuteNonQuery()
        mySqlCom.Dispose()
        mySQLitecon.Close()
        Me.Close()
    End Sub
End Class
