Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Запуск программ пакета (под Mono) в отдельной временной папке, как их запускает пользователь.
''' </summary>
Public Module TestHost

    Public ReadOnly BinDir As String = Path.GetDirectoryName(New Uri(GetType(TestHost).Assembly.CodeBase).LocalPath)

    Public Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    ''' <summary>Новая папка с копией собранных программ (exe, dll, config).</summary>
    Public Function NewAppFolder(ParamArray skip() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "easysell-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f As String In Directory.GetFiles(BinDir)
            Dim name As String = Path.GetFileName(f)
            If skip.Contains(name) OrElse name.StartsWith("EasySell.Tests") OrElse name.StartsWith("xunit") OrElse name.StartsWith("testhost") Then Continue For
            If name.EndsWith(".exe") OrElse name.EndsWith(".dll") OrElse name.EndsWith(".config") Then File.Copy(f, Path.Combine(dir, name))
        Next
        Return dir
    End Function

    Public Function StartMono(dir As String, exe As String, Optional args As String = "", Optional home As String = Nothing) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(dir, exe) & """ " & args)
        psi.WorkingDirectory = dir
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("LANG") = "ru_RU.UTF-8"
        If home IsNot Nothing Then psi.EnvironmentVariables("HOME") = home
        Dim p As Process = Process.Start(psi)
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        Return p
    End Function

    Public Sub StopProcess(p As Process)
        Try
            If Not p.HasExited Then p.Kill()
            p.WaitForExit(5000)
        Catch
        End Try
    End Sub

    Public Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 60) As Boolean
        Dim till As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < till
            Try
                If cond() Then Return True
            Catch
            End Try
            Threading.Thread.Sleep(200)
        End While
        Return False
    End Function

    Private Function XDoTool(args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.StandardOutputEncoding = Text.Encoding.UTF8
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Идентификатор видимого окна с таким заголовком или Nothing.</summary>
    Public Function FindWindow(title As String) As String
        For Each id As String In XDoTool("search --onlyvisible --name .").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If XDoTool("getwindowname " & id).TrimEnd(ControlChars.Lf) = title Then Return id
        Next
        Return Nothing
    End Function

    ''' <summary>Дождаться видимого окна с таким заголовком; его идентификатор.</summary>
    Public Function WaitForWindow(title As String) As String
        Dim id As String = Nothing
        Assert.True(WaitFor(Function()
                                id = FindWindow(title)
                                Return id IsNot Nothing
                            End Function), Windows())
        Return id
    End Function

    ''' <summary>Заголовки видимых окон (для сообщений об ошибках).</summary>
    Public Function Windows() As String
        Return XDoTool("search --onlyvisible --name . getwindowname %@").Replace(ControlChars.Lf, " | ")
    End Function

    ''' <summary>Окно с таким заголовком показано на экране (Xvfb).</summary>
    Public Function WindowShown(title As String) As Boolean
        Return XDoTool("search --onlyvisible --name . getwindowname %@").Split(ControlChars.Lf).Contains(title)
    End Function

    ''' <summary>Щелчок мышью в точке (x, y) окна.</summary>
    Public Sub ClickAt(window As String, x As Integer, y As Integer)
        XDoTool("mousemove --window " & window & " " & x & " " & y & " click 1")
    End Sub

    ''' <summary>Ввод с клавиатуры в окно: текст (поле очищается) или клавиши в фигурных скобках, например {Tab}.</summary>
    Public Sub TypeInto(window As String, ParamArray keys() As String)
        XDoTool("windowfocus --sync " & window)
        For Each k As String In keys
            If k.StartsWith("{") Then
                XDoTool("key " & k.Trim("{"c, "}"c))
            Else
                XDoTool("key ctrl+a BackSpace")
                XDoTool("type --delay 20 """ & k & """")
            End If
        Next
    End Sub

End Module

''' <summary>Сервер EasySell (003), запущенный в новой папке на 127.0.0.1 и свободном порту.</summary>
Public Class ServerHost
    Implements IDisposable

    Public ReadOnly Dir As String
    Public ReadOnly Port As Integer
    Public ReadOnly Proc As Process

    Public Sub New()
        Dir = NewAppFolder("UpdateSoftware.exe", "EasySell.exe")
        Port = FreePort()
        File.WriteAllText(Path.Combine(Dir, "settings"), "http://127.0.0.1" & vbNewLine & Port & vbNewLine)
        Proc = StartMono(Dir, "EasySellWCFServiceWrapper.exe")
        ' Сервер готов, когда служба отвечает и новая база обновлена до версии 30
        If Not WaitFor(Function() New WebClient().DownloadString(Url & "?wsdl").Contains("IEasySellWCFService") AndAlso Query("SELECT Version FROM Settings;") = "30", 120) Then
            Throw New Exception("Сервер не запустился")
        End If
    End Sub

    ''' <summary>Первое значение запроса к базе сервера sells.krm.</summary>
    Public Function Query(sql As String) As String
        Using cnn As New Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(Dir, "sells.krm") & ";")
            cnn.Open()
            Using cmd As Data.SQLite.SQLiteCommand = cnn.CreateCommand()
                cmd.CommandText = sql
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port & "/EasySellWCFService"
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProcess(Proc)
    End Sub

End Class
