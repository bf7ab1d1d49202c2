Imports System.ServiceModel
Imports System.Windows.Forms

Public Class ServerTests

    <Fact>
    Public Sub StartsInNewFolderWithDatabaseVersion30AndAdministrator()
        Using server As New ServerHost()
            Assert.Equal("30", server.Query("SELECT Version FROM Settings;"))
            Assert.Equal("1", server.Query("SELECT COUNT(*) FROM Rules WHERE Login='admin' AND Password='' AND Administrator='True' AND Auctions='True';"))
            Assert.True(WaitFor(Function() WindowShown("Первый запуск сервера EasySell")))
        End Using
    End Sub

    ''' <summary>
    ''' First run in a new folder, then the tray menu's «О сервере»: the window is created anew under Mono
    ''' and its Load comes again; the running service must stay.
    ''' </summary>
    <Fact>
    Public Sub AboutAfterTheFirstRunKeepsTheService()
        Dim dir As String = NewAppFolder("EasySell.exe", "UpdateSoftware.exe")
        Dim port As Integer = FreePort()
        File.WriteAllText(Path.Combine(dir, "settings"), "http://127.0.0.1" & vbNewLine & port & vbNewLine)
        'The wrapper and the service find their folder through My.Application.Info (the entry point in the test is testhost)
        Dim info As Reflection.FieldInfo = GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim apps() As ApplicationServices.ApplicationBase = {EasySellWCFServiceWrapper.My.MyProject.Application, EasySellService.My.MyProject.Application}
        Dim errors As New List(Of Exception)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, onError
        Dim f As New EasySellWCFServiceWrapper.frmMain()
        Try
            Dim inDir As New ApplicationServices.AssemblyInfo(Reflection.Assembly.LoadFile(Path.Combine(dir, "EasySellWCFServiceWrapper.exe")))
            For Each app As ApplicationServices.ApplicationBase In apps
                info.SetValue(app, inDir)
            Next
            'As StartUp.Main starts it
            f.WindowState = FormWindowState.Minimized
            f.ShowInTaskbar = False
            f.Show()
            EasySellWCFServiceWrapper.My.MyProject.Forms.frmFirstRun.OK_Button.PerformClick()
            f.btnOK.PerformClick()
            f.ОСервереToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.Empty(errors)
            Dim binding As New BasicHttpBinding()
            Dim ws As New Global.EasySell.EasySellWCFService.EasySellWCFServiceClient(binding, New EndpointAddress("http://127.0.0.1:" & port & "/EasySellWCFService"))
            Assert.Equal("30", ws.GetCurrentVersion("EasySellWCFService"))
        Finally
            RemoveHandler Application.ThreadException, onError
            If f.host IsNot Nothing Then f.host.Abort()
            f.Dispose()
            For Each app As ApplicationServices.ApplicationBase In apps
                info.SetValue(app, Nothing)
            Next
        End Try
    End Sub

End Class
