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

    Private Shared Function StartClient(ByRef proc As Process) As String
        Dim dir As String = NewAppFolder("UpdateSoftware.exe")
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

End Class
