Imports System.Data.SQLite

Public Class ServerTests

    Private Shared Function Query(db As String, sql As String) As String
        Using cnn As New SQLiteConnection("Data Source=" & db & ";")
            cnn.Open()
            Using cmd As SQLiteCommand = cnn.CreateCommand()
                cmd.CommandText = sql
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    <Fact>
    Public Sub StartsInNewFolderWithDatabaseVersion30AndAdministrator()
        Using server As New ServerHost()
            Dim db As String = Path.Combine(server.Dir, "sells.krm")
            Assert.True(WaitFor(Function() File.Exists(db) AndAlso Query(db, "SELECT Version FROM Settings;") = "30"))
            Assert.Equal("1", Query(db, "SELECT COUNT(*) FROM Rules WHERE Login='admin' AND Password='' AND Administrator='True' AND Auctions='True';"))
            Assert.True(WaitFor(Function() WindowShown("Первый запуск сервера EasySell")))
        End Using
    End Sub

End Class
