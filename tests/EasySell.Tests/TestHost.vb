Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs the package's programs (under Mono) in a separate temporary folder, as a user runs them.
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

    ''' <summary>A new folder with a copy of the built programs (exe, dll, config).</summary>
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

    ''' <summary>Id of the visible window with this title, or Nothing.</summary>
    Public Function FindWindow(title As String) As String
        For Each id As String In XDoTool("search --onlyvisible --name .").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If XDoTool("getwindowname " & id).TrimEnd(ControlChars.Lf) = title Then Return id
        Next
        Return Nothing
    End Function

    ''' <summary>Wait for a visible window with this title; returns its id.</summary>
    Public Function WaitForWindow(title As String) As String
        Dim id As String = Nothing
        Assert.True(WaitFor(Function()
                                id = FindWindow(title)
                                Return id IsNot Nothing
                            End Function), Windows())
        Return id
    End Function

    ''' <summary>Titles of the visible windows (for error messages).</summary>
    Public Function Windows() As String
        Return XDoTool("search --onlyvisible --name . getwindowname %@").Replace(ControlChars.Lf, " | ")
    End Function

    ''' <summary>Ids of the visible top-level windows without a name (a menu drops down in one).</summary>
    Public Function UnnamedWindows() As String()
        Return XDoTool("search --onlyvisible --maxdepth 1 """"").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries) _
            .Where(Function(id) XDoTool("getwindowname " & id).TrimEnd(ControlChars.Lf) = "").ToArray()
    End Function

    ''' <summary>A window with this title is shown on the screen (Xvfb).</summary>
    Public Function WindowShown(title As String) As Boolean
        Return XDoTool("search --onlyvisible --name . getwindowname %@").Split(ControlChars.Lf).Contains(title)
    End Function

    ''' <summary>Mouse click at point (x, y) of the window.</summary>
    Public Sub ClickAt(window As String, x As Integer, y As Integer)
        XDoTool("mousemove --window " & window & " " & x & " " & y & " click 1")
    End Sub

    ''' <summary>Keyboard input into a window: text (the field is cleared first) or keys in braces, e.g. {Tab}.</summary>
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

''' <summary>EasySell server (003) started in a new folder on 127.0.0.1 and a free port.</summary>
Public Class ServerHost
    Implements IDisposable

    Public ReadOnly Dir As String
    Public ReadOnly Port As Integer
    Public ReadOnly Proc As Process

    Public Sub New()
        Dir = NewAppFolder("UpdateSoftware.exe", "EasySell.exe")
        Port = FreePort()
        File.WriteAllText(Path.Combine(Dir, "settings"), "http://127.0.0.1" & vbNewLine & Port & vbNewLine)
        'Its own HOME: a server machine where no client ever made %APPDATA%\EasySell
        Proc = StartMono(Dir, "EasySellWCFServiceWrapper.exe", home:=Dir)
        ' The server is ready when the service answers and the new database has been upgraded to version 30
        If Not WaitFor(Function() New WebClient().DownloadString(Url & "?wsdl").Contains("IEasySellWCFService") AndAlso Query("SELECT Version FROM Settings;") = "30", 120) Then
            Throw New Exception("Сервер не запустился")
        End If
    End Sub

    ''' <summary>First value of a query to the server's database sells.krm.</summary>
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
