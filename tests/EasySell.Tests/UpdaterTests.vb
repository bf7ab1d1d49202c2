Imports System.Net
Imports System.Text

''' <summary>The updater 004 against an update server on this machine.</summary>
Public Class UpdaterTests

    ''' <summary>Folder with UpdateSoftware.exe set up for http://127.0.0.1:port.</summary>
    Friend Shared Function UpdaterFolder(port As Integer) As String
        Dim dir As String = NewAppFolder()
        'Beside the updater there is only the program it starts (App.exe in the test)
        For Each exe As String In Directory.GetFiles(dir, "*.exe")
            If Path.GetFileName(exe) <> "UpdateSoftware.exe" Then File.Delete(exe)
        Next
        Dim config As String = Path.Combine(dir, "UpdateSoftware.exe.config")
        File.WriteAllText(config, File.ReadAllText(config).Replace("http://obvoria.example", "http://127.0.0.1:" & port))
        Return dir
    End Function

    ''' <summary>Serves files from the dictionary by the request path.</summary>
    Friend Shared Function Serve(port As Integer, files As Dictionary(Of String, String)) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim loopTask = Global.System.Threading.Tasks.Task.Run(Sub()
                                            While listener.IsListening
                                                Try
                                                    Dim ctx As HttpListenerContext = listener.GetContext()
                                                    Dim body As String = Nothing
                                                    If files.TryGetValue(ctx.Request.Url.AbsolutePath, body) Then
                                                        Dim bytes() As Byte = Encoding.UTF8.GetBytes(body)
                                                        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                                    Else
                                                        ctx.Response.StatusCode = 404
                                                    End If
                                                    ctx.Response.Close()
                                                Catch ex As ObjectDisposedException
                                                    'A closed (Using) HttpListener stays IsListening in Mono: exit here
                                                    Exit While
                                                Catch
                                                End Try
                                            End While
                                        End Sub)
        Return listener
    End Function

    <Fact>
    Public Sub DownloadsChangedFilesSwapsRepositoryAndStartsTheProgram()
        Dim port As Integer = FreePort()
        Dim dir As String = UpdaterFolder(port)
        Dim baseUrl As String = "http://127.0.0.1:" & port & "/Downloads/EasySell/Updates/Client/"
        File.WriteAllText(Path.Combine(dir, "repository.upd"), baseUrl & "a.txt#1" & vbCrLf & baseUrl & "b.txt#1" & vbCrLf)
        File.WriteAllText(Path.Combine(dir, "a.txt"), "старый")
        File.WriteAllText(Path.Combine(dir, "App.exe"), "#!/bin/sh" & vbLf & "touch """ & dir & "/started""" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(dir, "App.exe") & """").WaitForExit()
        Dim newRepository As String = baseUrl & "a.txt#2" & vbCrLf & baseUrl & "b.txt#1" & vbCrLf
        Dim files As New Dictionary(Of String, String) From {
            {"/Downloads/EasySell/Updates/Client/repository.upd", newRepository},
            {"/Downloads/EasySell/Updates/Client/a.txt", "новый"},
            {"/Downloads/EasySell/Updates/Client/b.txt", "не нужен"}}
        Using listener As HttpListener = Serve(port, files)
            Dim updater As Process = StartMono(dir, "UpdateSoftware.exe", "/Downloads_EasySell_Updates_Client")
            Assert.True(updater.WaitForExit(60000))
        End Using
        Assert.Equal("новый", File.ReadAllText(Path.Combine(dir, "a.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "b.txt")))
        Assert.Equal(newRepository, File.ReadAllText(Path.Combine(dir, "repository.upd")))
        Assert.False(File.Exists(Path.Combine(dir, "repository.upd_")))
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "started")), 20))
    End Sub

    <Fact>
    Public Sub FailedDownloadKeepsTheOldRepositoryAndStartsNothing()
        Dim port As Integer = FreePort()
        Dim dir As String = UpdaterFolder(port)
        Dim baseUrl As String = "http://127.0.0.1:" & port & "/Downloads/EasySell/Updates/Client/"
        Dim oldRepository As String = baseUrl & "a.txt#1" & vbCrLf
        File.WriteAllText(Path.Combine(dir, "repository.upd"), oldRepository)
        File.WriteAllText(Path.Combine(dir, "App.exe"), "#!/bin/sh" & vbLf & "touch """ & dir & "/started""" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(dir, "App.exe") & """").WaitForExit()
        'The new a.txt is listed but missing on the server
        Dim files As New Dictionary(Of String, String) From {{"/Downloads/EasySell/Updates/Client/repository.upd", baseUrl & "a.txt#2" & vbCrLf}}
        Using listener As HttpListener = Serve(port, files)
            Dim updater As Process = StartMono(dir, "UpdateSoftware.exe", "/Downloads_EasySell_Updates_Client")
            Try
                TypeInto(WaitForWindow("UpdateSoftware"), "{Return}")
                Assert.True(updater.WaitForExit(30000))
            Finally
                StopProcess(updater)
            End Try
        End Using
        Assert.Equal(oldRepository, File.ReadAllText(Path.Combine(dir, "repository.upd")))
        Assert.False(File.Exists(Path.Combine(dir, "started")))
    End Sub

    <Fact>
    Public Sub MissingLocalRepositoryShowsTheErrorMessage()
        Dim port As Integer = FreePort()
        Dim dir As String = UpdaterFolder(port)
        Dim files As New Dictionary(Of String, String) From {{"/Downloads/EasySell/Updates/Client/repository.upd", ""}}
        Using listener As HttpListener = Serve(port, files)
            Dim updater As Process = StartMono(dir, "UpdateSoftware.exe", "/Downloads_EasySell_Updates_Client")
            Try
                Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "repository.upd_")), 30))
                Assert.True(WaitFor(Function() WindowShown("UpdateSoftware"), 30))
                Assert.False(updater.HasExited)
                Assert.False(File.Exists(Path.Combine(dir, "repository.upd")))
            Finally
                StopProcess(updater)
            End Try
        End Using
    End Sub

End Class
