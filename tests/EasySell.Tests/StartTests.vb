Imports System.Windows.Forms
Imports EasySell

<Collection("Client")>
Public Class StartTests

    <Fact>
    Public Sub AdminLoginOpensAdministrationInDemoMode()
        Using session As New ClientSession()
            Dim shown As Form = session.LogIn()
            Assert.IsType(Of frmMainAdmin)(shown)
            Assert.True(Demo)
            Assert.False(session.Forms.frmStartUp.Visible)
            Assert.Equal(14, session.Forms.frmMainAdmin.lstPanel.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DemoModeKeepsFiveCardsAndRefusesTheSixth()
        Using session As New ClientSession()
            For i As Integer = 1 To 6
                session.Server.Query("INSERT INTO Cards (Organization, Address, Flag, GroupName, Discount) VALUES ('ООО " & i & "', '######', '4', '', 0);")
            Next
            session.LogIn()
            UI.Answer(Of frmActivation)(Sub(a)
                                            a.CheckBox1.Checked = True
                                            a.Close()
                                        End Sub)
            session.Forms.frmMainAdmin.ПродажиToolStripMenuItem.PerformClick()
            Assert.Equal(5, myCards.Count)
            UI.AnswerMessages()
            session.Forms.frmMain.btnNewCard.PerformClick()
            Assert.Equal({"Вы работаете в демонстрационном режиме. Максимальное число карточек равно пяти. Приобретите программу, чтобы снять это ограничение."}, UI.Messages)
            Assert.False(session.Forms.frmOrganizationCard.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WrongKeyIsRefusedAndNoLicenceIsWritten()
        Using session As New ClientSession()
            session.Forms.frmStartUp.Show()
            Dim f As frmActivation = session.Forms.frmActivation
            f.Show()
            f.txtEmail.Text = "buyer@example.com"
            f.txtKey.Text = "0123456789"
            UI.AnswerMessages()
            f.btnActivate.PerformClick()
            Assert.Equal({"Неверный лицензионный ключ."}, UI.Messages)
            Assert.False(File.Exists(appPath & "\lic"))
            Assert.Equal("buyer@example.com", GetSetting("EasySell - ObvoRia", "Interface", "E-mail", ""))
        End Using
    End Sub

End Class

''' <summary>Клиент EasySell.exe, запущенный отдельно (пути, которые заканчиваются End), с собственным HOME.</summary>
Public Class ClientProcessTests

    Private Shared Function StartClient(ByRef proc As Process, Optional dir As String = Nothing) As String
        If dir Is Nothing Then dir = NewAppFolder("UpdateSoftware.exe")
        Dim home As String = Path.Combine(dir, "home")
        Directory.CreateDirectory(home)
        proc = StartMono(dir, "EasySell.exe", home:=home)
        Dim login As String = Nothing
        Assert.True(WaitFor(Function()
                                login = FindWindow("EasySell - Подключение к серверу")
                                Return login IsNot Nothing
                            End Function))
        Return login
    End Function

    <Fact>
    Public Sub WrongPasswordEndsTheProgramWithItsMessage()
        Using server As New ServerHost()
            Dim client As Process = Nothing
            Dim login As String = StartClient(client)
            Try
                TypeInto(login, "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Tab}", "wrong", "{Return}")
                Dim box As String = Nothing
                Assert.True(WaitFor(Function()
                                        box = FindWindow("EasySell")
                                        Return box IsNot Nothing
                                    End Function), Windows())
                Assert.False(client.HasExited)
                TypeInto(box, "{Return}")
                Assert.True(client.WaitForExit(30000), Windows())
            Finally
                StopProcess(client)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StoppedServerShowsServerDownMessage()
        Dim client As Process = Nothing
        Dim login As String = StartClient(client)
        Try
            TypeInto(login, "127.0.0.1", "{Tab}", FreePort().ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Return}")
            Assert.True(WaitFor(Function() WindowShown("Удалённый сервер не отвечает")))
        Finally
            StopProcess(client)
        End Try
    End Sub

    <Fact>
    Public Sub ActivationWithoutDemoModeEndsTheProgram()
        Using server As New ServerHost()
            Dim client As Process = Nothing
            Dim login As String = StartClient(client)
            Try
                TypeInto(login, "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Return}")
                Dim activation As String = Nothing
                Assert.True(WaitFor(Function()
                                        activation = FindWindow("Активация")
                                        Return activation IsNot Nothing
                                    End Function), Windows())
                TypeInto(activation, "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{space}")
                Assert.True(client.WaitForExit(30000), Windows())
            Finally
                StopProcess(client)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CheckUpdatesEndsTheClientAndTheUpdaterStartsItAgain()
        'Папка клиента, как после установки: EasySell.exe и UpdateSoftware.exe, настроенный на сервер обновлений на этой машине
        Dim dir As String = NewAppFolder()
        For Each exe As String In Directory.GetFiles(dir, "*.exe")
            If Path.GetFileName(exe) <> "UpdateSoftware.exe" AndAlso Path.GetFileName(exe) <> "EasySell.exe" Then File.Delete(exe)
        Next
        Dim updatePort As Integer = FreePort()
        Dim config As String = Path.Combine(dir, "UpdateSoftware.exe.config")
        File.WriteAllText(config, File.ReadAllText(config).Replace("http://obvoria.example", "http://127.0.0.1:" & updatePort))
        Dim repository As String = "http://127.0.0.1:" & updatePort & "/Downloads/EasySell/Updates/Client/EasySell.exe#1" & vbCrLf
        File.WriteAllText(Path.Combine(dir, "repository.upd"), repository)
        Dim requested As New List(Of String)
        Dim listener As New Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & updatePort & "/")
        listener.Start()
        Dim serve = Threading.Tasks.Task.Run(Sub()
                                                 While listener.IsListening
                                                     Try
                                                         Dim ctx As Net.HttpListenerContext = listener.GetContext()
                                                         SyncLock requested
                                                             requested.Add(ctx.Request.Url.AbsolutePath)
                                                         End SyncLock
                                                         If ctx.Request.Url.AbsolutePath = "/Downloads/EasySell/Updates/Client/repository.upd" Then
                                                             Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(repository)
                                                             ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                                         Else
                                                             ctx.Response.StatusCode = 404
                                                         End If
                                                         ctx.Response.Close()
                                                     Catch
                                                     End Try
                                                 End While
                                             End Sub)
        Using server As New ServerHost()
            Dim client As Process = Nothing
            Dim login As String = StartClient(client, dir)
            Try
                TypeInto(login, "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Return}")
                Dim activation As String = Nothing
                Assert.True(WaitFor(Function()
                                        activation = FindWindow("Активация")
                                        Return activation IsNot Nothing
                                    End Function), Windows())
                TypeInto(activation, "{space}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{space}")
                Dim version As Version = Reflection.AssemblyName.GetAssemblyName(Path.Combine(dir, "EasySell.exe")).Version
                Dim admin As String = Nothing
                Assert.True(WaitFor(Function()
                                        admin = FindWindow(String.Format("EasySell - Администрирование [EasySellWCFService]. Версия {0}.{1:00}", version.Major, version.Minor))
                                        Return admin IsNot Nothing
                                    End Function), Windows())
                'Справка -> Проверить обновления
                ClickAt(admin, 110, 12)
                Threading.Thread.Sleep(1000)
                ClickAt(admin, 200, 66)
                Dim question As String = Nothing
                Assert.True(WaitFor(Function()
                                        question = FindWindow("EasySell")
                                        Return question IsNot Nothing
                                    End Function), Windows())
                TypeInto(question, "{Return}")
                Assert.True(client.WaitForExit(30000), Windows())
                'Программа обновления спросила хранилище клиента и запустила клиент снова
                Assert.True(WaitFor(Function() WindowShown("EasySell - Подключение к серверу")), Windows())
                SyncLock requested
                    Assert.Equal({"/Downloads/EasySell/Updates/Client/repository.upd"}, requested)
                End SyncLock
            Finally
                StopProcess(client)
                Process.Start("pkill", "-f " & dir).WaitForExit()
                listener.Stop()
            End Try
        End Using
    End Sub

End Class
