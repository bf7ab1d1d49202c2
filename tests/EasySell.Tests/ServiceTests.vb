Imports System.ServiceModel
Imports EasySell.EasySellWCFService

''' <summary>Service operations through the EasySell program's client class (Reference.vb) against a running server 003.</summary>
Public Class ServiceTests
    Implements IClassFixture(Of ServerFixture)

    Private ReadOnly server As ServerHost

    Public Sub New(fixture As ServerFixture)
        server = fixture.Server
    End Sub

    Private Function Client() As EasySellWCFServiceClient
        Dim binding As New BasicHttpBinding()
        binding.Security.Mode = BasicHttpSecurityMode.None
        binding.MaxReceivedMessageSize = Integer.MaxValue
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        Return New EasySellWCFServiceClient(binding, New EndpointAddress(server.Url))
    End Function

    <Fact>
    Public Sub SqlAndLoginOnRules()
        Dim ws As EasySellWCFServiceClient = Client()
        Assert.Equal("0", ws.ExecuteSQLTransation("EasySellWCFService", "INSERT INTO Groups VALUES ('Партнеры');"))
        Assert.Equal("Groups;<TNS>Партнеры<IS><RS>", ws.ExecuteSQLTransation("EasySellWCFService", "SELECT * FROM Groups;"))
        Dim admin As String = CStr(ws.ExecuteSQLTransation("EasySellWCFService", "SELECT * FROM Rules WHERE Login='admin' AND Password='';"))
        Assert.StartsWith("Rules<TNS>admin<IS><IS>True<IS>", admin)
        Assert.Equal("1", ws.ExecuteSQLTransation("EasySellWCFService", "SELECT * FROM Rules WHERE Login='nobody' AND Password='';"))
        Assert.Equal("30", ws.GetCurrentVersion("EasySellWCFService"))
    End Sub

    <Fact>
    Public Sub DatabaseCreateBackUpRestoreDelete()
        Dim ws As EasySellWCFServiceClient = Client()
        Dim db As String = Path.Combine(server.Dir, "shop.krm")
        Assert.Equal("0", ws.CreateDataBase("shop"))
        Assert.Equal("0", ws.UpgradeDataBase("shop"))
        Assert.Equal("30", ws.GetCurrentVersion("shop"))
        ws.ExecuteSQLTransation("shop", "INSERT INTO Types VALUES ('до копии');")
        Assert.Equal("0", ws.BackUpDataBase("shop"))
        Dim backups() As String = CStr(ws.GetAvailableBackUps("shop")).Split(New Char() {"@"c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Single(backups)
        ws.ExecuteSQLTransation("shop", "INSERT INTO Types VALUES ('после копии');")
        Assert.Equal("0", ws.DeleteDataBase("shop"))
        Assert.False(File.Exists(db))
        Assert.Equal("0", ws.RestoreDataBase("shop", backups(0)))
        Assert.Equal("Types;<TNS>до копии<IS><RS>", ws.ExecuteSQLTransation("shop", "SELECT * FROM Types;"))
        'A database name with directory parts deletes nothing outside the service's folder
        Dim outside As String = server.Dir.TrimEnd("/"c) & "-kept.krm"
        File.WriteAllText(outside, "")
        Try
            Assert.Equal("0", ws.DeleteDataBase("../" & Path.GetFileName(outside)))
            Assert.True(File.Exists(outside))
        Finally
            File.Delete(outside)
        End Try
    End Sub

    <Fact>
    Public Sub FailedUpgradeAnswersOneAndIsLogged()
        Dim ws As EasySellWCFServiceClient = Client()
        Assert.Equal("0", ws.CreateDataBase("marked28"))
        ws.ExecuteSQLTransation("marked28", "UPDATE Settings SET Version=28;")
        'Under Mono a fault in the service leaves the call without an answer
        Dim upgrade = Global.System.Threading.Tasks.Task.Run(Function() ws.UpgradeDataBase("marked28"))
        Assert.True(upgrade.Wait(60000))
        Assert.Equal("1", upgrade.Result)
        Assert.Contains("already exists", File.ReadAllText(Path.Combine(server.Dir, ".config", "EasySell", "log.txt")))
    End Sub

    <Fact>
    Public Sub FilesAndImagesRoundTrip()
        Dim ws As EasySellWCFServiceClient = Client()
        Dim data() As Byte = {1, 2, 3, 250}
        Assert.True(CBool(ws.UploadFile("EasySellWCFService", New UserFile With {.UserFileName = "договор.pdf", .UserFileStream = data}, "7", "договор.pdf")))
        Assert.Equal(data, ws.DownloadFile("EasySellWCFService", "7", "договор.pdf"))
        Assert.False(CBool(ws.UploadFile("EasySellWCFService", New UserFile With {.UserFileName = "договор.pdf", .UserFileStream = data}, "7", "договор.pdf")))
        Assert.True(CBool(ws.UploadImage("EasySellWCFService", New UserFile With {.UserFileName = "фото.png", .UserFileStream = data}, "3", "фото.png")))
        Assert.Equal(data, ws.DownloadImage("EasySellWCFService", "3", "фото.png"))
        Assert.True(File.Exists(Path.Combine(server.Dir, "Images", "sells.krm", "3_фото.png")))
        'An ID with directory parts stays inside the folder of its database: nothing is read or written beside the service
        File.WriteAllBytes(Path.Combine(server.Dir, "secret_x.txt"), {9, 9})
        Assert.NotEqual({9, 9}, ws.DownloadFile("EasySellWCFService", "../../secret", "x.txt"))
        Assert.True(CBool(ws.UploadImage("EasySellWCFService", New UserFile With {.UserFileName = "y.png", .UserFileStream = data}, "../../outside", "y.png")))
        Assert.False(File.Exists(Path.Combine(server.Dir, "outside_y.png")))
        Assert.Equal(data, ws.DownloadImage("EasySellWCFService", "../../outside", "y.png"))
    End Sub

End Class

Public Class ServerFixture
    Implements IDisposable

    Public ReadOnly Server As New ServerHost()

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class
