Public Class ServerTests

    <Fact>
    Public Sub StartsInNewFolderWithDatabaseVersion30AndAdministrator()
        Using server As New ServerHost()
            Assert.Equal("30", server.Query("SELECT Version FROM Settings;"))
            Assert.Equal("1", server.Query("SELECT COUNT(*) FROM Rules WHERE Login='admin' AND Password='' AND Administrator='True' AND Auctions='True';"))
            Assert.True(WaitFor(Function() WindowShown("Первый запуск сервера EasySell")))
        End Using
    End Sub

End Class
