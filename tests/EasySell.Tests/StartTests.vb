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

''' <summary>The EasySell.exe client started on its own (paths that end in End), with its own HOME.</summary>
''' <remarks>Not beside the in-process client: its windows have the same titles and stand at the same place.</remarks>
<Collection("Client")>
Public Class ClientProcessTests

    Private Shared Function StartClient(ByRef proc As Process, Optional dir As String = Nothing) As String
        If dir Is Nothing Then dir = NewAppFolder("UpdateSoftware.exe")
        Dim home As String = Path.Combine(dir, "home")
        Directory.CreateDirectory(home)
        proc = StartMono(dir, "EasySell.exe", home:=home)
        Return WaitForWindow("EasySell - Подключение к серверу")
    End Function

    <Fact>
    Public Sub WrongPasswordEndsTheProgramWithItsMessage()
        Using server As New ServerHost()
            Dim client As Process = Nothing
            Dim login As String = StartClient(client)
            Try
                TypeInto(login, "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Tab}", "wrong", "{Return}")
                Dim box As String = WaitForWindow("EasySell")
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
                TypeInto(WaitForWindow("Активация"), "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{space}")
                Assert.True(client.WaitForExit(30000), Windows())
            Finally
                StopProcess(client)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CheckUpdatesEndsTheClientAndTheUpdaterStartsItAgain()
        'Client folder as after installation: EasySell.exe and UpdateSoftware.exe, set up for the update server on this machine
        Dim updatePort As Integer = FreePort()
        Dim dir As String = UpdaterTests.UpdaterFolder(updatePort)
        File.Copy(Path.Combine(BinDir, "EasySell.exe"), Path.Combine(dir, "EasySell.exe"))
        'The unchanged repository is served only at the client's path: with another argument the updater would not start the client again
        Dim repository As String = "http://127.0.0.1:" & updatePort & "/Downloads/EasySell/Updates/Client/EasySell.exe#1" & vbCrLf
        File.WriteAllText(Path.Combine(dir, "repository.upd"), repository)
        'The update port is taken before the server starts: its many requests while it starts could use it as their own port
        Using updates As Net.HttpListener = UpdaterTests.Serve(updatePort, New Dictionary(Of String, String) From {{"/Downloads/EasySell/Updates/Client/repository.upd", repository}}), server As New ServerHost()
            Dim client As Process = Nothing
            Dim login As String = StartClient(client, dir)
            Try
                TypeInto(login, "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Return}")
                TypeInto(WaitForWindow("Активация"), "{space}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{space}")
                Dim version As Version = Reflection.AssemblyName.GetAssemblyName(Path.Combine(dir, "EasySell.exe")).Version
                Dim admin As String = WaitForWindow(String.Format("EasySell - Администрирование [EasySellWCFService]. Версия {0}.{1:00}", version.Major, version.Minor))
                '«Справка» -> «Проверить обновления» (Help -> Check for updates): the item is clicked once the menu's window is shown
                Dim shown As String() = UnnamedWindows()
                ClickAt(admin, 110, 12)
                Assert.True(WaitFor(Function() UnnamedWindows().Except(shown).Any()), Windows())
                ClickAt(admin, 200, 66)
                TypeInto(WaitForWindow("EasySell"), "{Return}")
                Assert.True(client.WaitForExit(30000), Windows())
                'The restarted client works: its login reaches the Admin window (its resources load from the program's folder)
                TypeInto(WaitForWindow("EasySell - Подключение к серверу"), "127.0.0.1", "{Tab}", server.Port.ToString(), "{Tab}", "EasySellWCFService", "{Tab}", "admin", "{Return}")
                TypeInto(WaitForWindow("Активация"), "{space}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{Tab}", "{space}")
                WaitForWindow(String.Format("EasySell - Администрирование [EasySellWCFService]. Версия {0}.{1:00}", version.Major, version.Minor))
            Finally
                StopProcess(client)
                Process.Start("pkill", "-f " & dir).WaitForExit()
            End Try
        End Using
    End Sub

End Class
