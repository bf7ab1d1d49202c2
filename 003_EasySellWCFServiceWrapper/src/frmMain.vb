Imports System.ServiceModel.Description
Imports System.ServiceModel
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text
Imports EasySellService

''' <summary>
''' Runs a WCF service from a Windows Forms app that lives mainly in the notification area. On load
''' it registers the app to start with Windows, reads the server URL and port from a settings file,
''' and builds a ServiceHost with HTTP metadata and a basic HTTP endpoint. It then opens the host
''' and creates, then upgrades, the database, ending the process if either step reports "1". The
''' host, serverURL and port fields are shared between the load handler and RefreshInfo, which
''' displays the resulting address. Menu and tray handlers show or hide the window, open settings,
''' stop the server or start the updater.
''' </summary>
Public Class frmMain

    ' Указание URI-адреса базового адреса службы.

    ' Хост должности.
    Public host As ServiceHost
    Public serverURL As String = "http://localhost"
    Public port As String = "7832"

    ''' <summary>
    ''' Writes a value under the machine-wide Run key so Windows launches ApplicationPath at logon.
    ''' Access-denied and security errors are swallowed, so without sufficient rights registration
    ''' is skipped and startup carries on.
    ''' </summary>
    Sub RunAtStartup(ApplicationName As String, ApplicationPath As String)
        Try
            Using run As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                With run
                    Using runKey As Microsoft.Win32.RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    End Using
                    ' The value name is the application name, so each start overwrites the same
                    ' entry instead of adding another.
                    .SetValue(ApplicationName, ApplicationPath)
                End With
            End Using
        Catch ex As UnauthorizedAccessException
        Catch ex As System.Security.SecurityException
        End Try
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Под Mono Load приходит снова, когда окно пересоздается (ShowInTaskbar в "О сервере"): служба уже запущена
        If host IsNot Nothing Then Exit Sub
        'При старте приложения регистрируем приложение на автозапуск при включении компьютера
        RunAtStartup(Application.ProductName, Application.ExecutablePath)

        ' Если есть файл настроек, то применяем его
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\settings") Then
            ' Line one is the URL and line two the port.
            Dim alltext() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings")

            Try
                ' If the file has only one line, serverURL is already replaced when alltext(1)
                ' throws, so the file's URL is combined with the default port.
                serverURL = alltext(0)
                port = alltext(1)

            Catch ex As Exception
                MsgBox("Файл настроек поврежден.", MsgBoxStyle.Critical)
            End Try
        End If

        ' The address is built only after the settings are read. A malformed URL throws here,
        ' outside any Try.
        Dim baseAddress As New Uri(serverURL & ":" & port & "/EasySellWCFService")

        host = New ServiceHost(GetType(EasySellService.EasySellWCFService), baseAddress)

        Dim smb As New ServiceMetadataBehavior()
        ' Publishes the service description over HTTP GET at the base address.
        smb.HttpGetEnabled = True
        Try
            ' Kept in its own non-inlined method so a missing PolicyVersion member fails at this
            ' call, inside the Try, rather than when this whole handler is compiled.
            SetPolicyVersion(smb)
        Catch ex As MissingMethodException
            ' Под Mono свойство PolicyVersion недоступно - метаданные публикуются с версией по умолчанию
        End Try
        host.Description.Behaviors.Add(smb)

        Dim smbBinding As New BasicHttpBinding

        ' No transport or message security, so traffic is plain HTTP.
        smbBinding.Security.Mode = BasicHttpSecurityMode.None

        ' All reader quotas and message sizes are raised to Int32.MaxValue so large strings,
        ' arrays and messages are not rejected by the binding's default limits.
        smbBinding.ReaderQuotas.MaxStringContentLength = Int32.MaxValue
        smbBinding.ReaderQuotas.MaxArrayLength = Int32.MaxValue
        smbBinding.ReaderQuotas.MaxBytesPerRead = Int32.MaxValue
        smbBinding.ReaderQuotas.MaxNameTableCharCount = Int32.MaxValue
        smbBinding.MaxReceivedMessageSize = Int32.MaxValue
        smbBinding.MaxBufferPoolSize = Int32.MaxValue

        ' The contract is named by its full interface name, and the endpoint uses the base address
        ' itself.
        host.AddServiceEndpoint("EasySellService.IEasySellWCFService", _
                                       smbBinding, _
                                       baseAddress)

        ' Опробовать ведущего.
        host.Open()
        ' Под Mono host.Open() оставляет в потоке незавершенную транзакцию, к которой присоединились бы соединения с базой
        System.Transactions.Transaction.Current = Nothing

        'Проверяем, требуется ли запускать форму первого запуска
        Dim isFirstRun As Boolean = False

        ' Checked before CreateDataBase runs, so the flag reflects whether the file existed before
        ' this start.
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\sells.krm") Then
            isFirstRun = True
        End If

        ' A separate service instance is called directly in-process, not through the opened host.
        Dim db As New EasySellService.EasySellWCFService()

        Dim msg As String
        msg = db.CreateDataBase("EasySellWCFService")

        ' "1" means failure, and any other result continues. The tray icon is hidden and disposed
        ' first because End stops the process without normal form closing.
        If msg = "1" Then
            MsgBox("Не удалось создать базу данных! Сервер будет аварийно остановлен.", MsgBoxStyle.Critical)
            Me.icoEasySellServer.Visible = False
            Me.icoEasySellServer.Dispose()
            End
        End If

        ' The upgrade runs only after creation has succeeded.
        msg = db.UpgradeDataBase("EasySellWCFService")

        If msg = "1" Then
            MsgBox("Не удалось выполнить обновление базы данных! Сервер будет аварийно остановлен.", MsgBoxStyle.Critical)
            Me.icoEasySellServer.Visible = False
            Me.icoEasySellServer.Dispose()
            End
        End If

        ' The first-run form is shown without blocking, after the database is ready.
        If isFirstRun Then frmFirstRun.Show()

        ' Shows the address from the fields as set above, including any values read from the
        ' settings file.
        RefreshInfo()
    End Sub

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Sub SetPolicyVersion(smb As ServiceMetadataBehavior)
        smb.MetadataExporter.PolicyVersion = PolicyVersion.Default
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Leaves only the tray icon visible; the service keeps running.
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
        Me.Hide()
    End Sub

    Private Sub ОСервереToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОСервереToolStripMenuItem.Click

        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Show()
    End Sub

    Private Sub НастройкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles НастройкиToolStripMenuItem.Click
        frmSettings.ShowDialog()
    End Sub

    Private Sub ОстановитьСерверToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОстановитьСерверToolStripMenuItem.Click
        ' 48 + 4 combines the exclamation icon with Yes/No buttons.
        Dim stopServer As MsgBoxResult = MsgBox("Вы действительно хотите остановить сервер?", 48 + 4)
        If stopServer = MsgBoxResult.No Then Exit Sub
        Me.icoEasySellServer.Visible = False
        Me.icoEasySellServer.Dispose()
        End
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.obvoria.example")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        'Обновляем адрес сервера
        RefreshInfo()
    End Sub

    Private Sub RefreshInfo()
        'Обновляем адрес сервера
        Label5.Text = "WCF служба доступна по адресу: " & serverURL & ":" & port & "/EasySellWCFService"
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon reuses the menu handler that restores the window.
    ''' </summary>
    Private Sub icoEasySellServer_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles icoEasySellServer.MouseDoubleClick
        ОСервереToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub mnuUpdateSoftware_Click(sender As Object, e As EventArgs) Handles mnuUpdateSoftware.Click
        ' 4 + 32 combines Yes/No buttons with the question icon.
        Dim isBegin = MsgBox("Для проверки и установки обновлений требуется закрыть приложение. После завершения всех операций приложение будет запущено автоматически. Выполнить проверку и установку обновлений сейчас?", 4 + 32)

        If isBegin = MsgBoxResult.No Then Exit Sub

        Try
            Dim UPDFileTest As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
            UPDFileTest.FileName = "UpdateSoftware.exe"
            UPDFileTest.Arguments = "/Downloads_EasySell_Updates_Server"
            UPDFileTest.UseShellExecute = True
            ' The process ends only after the updater starts successfully. If Start throws, the
            ' error is logged and the server keeps running.
            System.Diagnostics.Process.Start(UPDFileTest)

            Me.icoEasySellServer.Visible = False
            Me.icoEasySellServer.Dispose()
            End
        Catch ex As Exception
            'Запишем в лог-файл информацию об ошибке
            IO.File.AppendAllText(My.Application.Info.DirectoryPath & "\log.txt", ex.Message & vbCrLf, Encoding.UTF8)

            MsgBox("Не удалось запустить модуль автоматического обновления. Переустановка приложения может решить эту проблему.", MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
