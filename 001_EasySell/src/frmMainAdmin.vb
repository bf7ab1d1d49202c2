Imports EasySell.Varibles
Imports EasySell.MainProcedures
Imports EasySell.Security
Imports EasySell.ExchangeProcedures
Imports EasySell.EasySellWCFService
Imports EasySell.MethodExtensions
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net
Imports System.ServiceModel
Imports FastReport
Imports System.Diagnostics
Imports System.Text
Imports System.Xml.Serialization
Imports AttHelper

''' <summary>
''' Main administration window. On load it checks a license file or shows activation, then offers
''' database maintenance and user, report, staff and store management through menus and a list
''' panel, and can switch into the sales, finance, statistic, store and auction modules. Each
''' database operation builds a new WCF client over basic HTTP to serverIP and port, calls one
''' service method with serverName, closes the client and treats the string "0" as success.
''' Double-clicking the list panel dispatches by item text to the same handlers the menus use.
''' Switching module checks a flag on myRules, disposes the tray icon, logs each step to log.txt,
''' sends a Rules query and hides this form before showing the module's form.
''' </summary>
Public Class frmMainAdmin

    ''' <summary>
    ''' The box uses 4 + 32, meaning Yes/No buttons with the question icon; only Yes lets the close
    ''' proceed.
    ''' </summary>
    Private Sub frmMainAdmin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim EndApp As MsgBoxResult
        EndApp = MsgBox("Вы действительно хотите закрыть приложение?", 4 + 32)
        If EndApp = MsgBoxResult.No Then
            e.Cancel = True
        Else
            ' The tray icon is hidden before frmStartUp is closed so it does not stay in the
            ' notification area.
            icoEasySellServer.Visible = False
            frmStartUp.Close()
        End If
    End Sub

    ''' <summary>
    ''' LoadSettings runs before appPath, serverName, serverIP and port are read below and in the
    ''' other handlers.
    ''' </summary>
    Private Sub frmMainAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load Settings
        LoadSettings()
        ' The staff and store lists start empty each time this form loads.
        myStaff = New List(Of employee)
        myStores = New List(Of store)

        ' Removes the panel item at index 11, which shifts later items down by one. The
        ' double-click handler matches on text, not index, so it still works.
        lstPanel.Items(11).Remove()
        ' GetSetting reads the stored e-mail from the Visual Basic application settings and falls
        ' back to an empty string if it is missing.
        EmailLic = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
        ' With a lic file present, only its first line is checked. A result of 1 from isLicensed
        ' deletes the file and ends the process immediately; any other result continues loading.
        ' Without the file, the activation dialog decides.
        If My.Computer.FileSystem.FileExists(appPath & "\lic") Then
            Dim FilePath As String
            Dim licString As String
            FilePath = appPath & "\lic"
            ' FreeFile supplies an unused number for the legacy FileOpen/LineInput calls. The file
            ' is closed before the check so the delete that may follow can succeed.
            Dim lic_FileNumber As Integer = FreeFile()
            FileOpen(lic_FileNumber, FilePath, OpenMode.Input)
            licString = LineInput(lic_FileNumber)
            FileClose(lic_FileNumber)
            If isLicensed(licString) = 1 Then
                My.Computer.FileSystem.DeleteFile(appPath & "\lic")
                End
            End If
        Else
            ' ShowDialog blocks until activation closes, and then CheckBox1 is read. If it is
            ' unchecked, End terminates the app; if checked, loading continues with Demo set to
            ' True.
            frmActivation.ShowDialog()
            If frmActivation.CheckBox1.Checked = False Then End Else Demo = True
        End If

        ' The title is built in two steps. For example, server "srv" and version 3.5 turn "Title"
        ' into "Title [srv]. Версия 3.05", because {1:00} pads the minor number to two digits.
        Me.Text = Me.Text & " [" & serverName & "]"

        Me.Text = Me.Text & String.Format(". Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        icoEasySellServer.Text = Me.Text
        ' The first panel item starts selected.
        lstPanel.Items.Item(0).Selected = True
    End Sub

    Private Sub mnuShowWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowWindow.Click
        ' Restoring from the tray resets the window state, puts the form back in the taskbar and
        ' shows it; the double-click handler below does the same.
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Show()
    End Sub

    Private Sub icoEasySellServer_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles icoEasySellServer.MouseDoubleClick
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Show()
    End Sub

    Private Sub mnuCreateNewDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateNewDataBase.Click
        Dim CreateNewDB As MsgBoxResult
        ' The database is recreated in two service calls. Delete runs first, and any result other
        ' than "0" exits before create, so creation only follows a successful delete.
        CreateNewDB = MsgBox("При создании новой базы данных вся информация будет удалена! Рекомендуется сделать резервную копию перед продолжением. Вы действительно хотите создать новую дазу данных?", 4 + 32)
        If CreateNewDB = MsgBoxResult.Yes Then
            Dim basicBut_del As New BasicHttpBinding()
            basicBut_del.Security.Mode = BasicHttpSecurityMode.None
            ' Int32.MaxValue is used for the message, buffer pool and string quotas so large
            ' replies are not rejected by the binding's default limits.
            basicBut_del.MaxReceivedMessageSize = 2147483647
            basicBut_del.MaxBufferPoolSize = 2147483647
            basicBut_del.ReaderQuotas.MaxStringContentLength = 2147483647
            Dim address_del = New Uri("http://" & serverIP & ":" & port & "/EasySellWCFService")
            Dim endpointAddress_del = New EndpointAddress(address_del)
            Dim ws_del As New EasySellWCFServiceClient(basicBut_del, endpointAddress_del)

            Dim result_del As String
            ' serverName tells the service which database to act on; the client is closed right
            ' after the call.
            result_del = ws_del.DeleteDataBase(serverName)
            ws_del.Close()

            If result_del = "0" Then
                MsgBox("Операция удаления текущей базы данных выполнена успешно.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Else
                MsgBox("Не удалось выполнить операцию удаления текущей базы данных.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' A second client is built because the first one was already closed.
            Dim basicBut = New BasicHttpBinding()
            basicBut.Security.Mode = BasicHttpSecurityMode.None
            basicBut.MaxReceivedMessageSize = 2147483647
            basicBut.MaxBufferPoolSize = 2147483647
            basicBut.ReaderQuotas.MaxStringContentLength = 2147483647
            Dim baseAddress = New Uri("http://" & serverIP & ":" & port & "/EasySellWCFService")
            Dim endpointAddress = New EndpointAddress(baseAddress)
            Dim ws As New EasySellWCFServiceClient(basicBut, endpointAddress)
            ws.Endpoint.Address = endpointAddress

            Dim result As String
            result = ws.CreateDataBase(serverName)
            ws.Close()

            If result = "0" Then
                ' The success text asks for an upgrade, which the "Обновить версию базы данных"
                ' panel item performs.
                MsgBox("Операция создания новой базы данных выполнена успешно. Обязательно выполните обновление базы данных.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Else
                MsgBox("Не удалось выполнить операцию создания новой базы данных.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub mnuCreateBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateBackUp.Click
        Dim basicBut = New BasicHttpBinding()
        basicBut.Security.Mode = BasicHttpSecurityMode.None
        basicBut.MaxReceivedMessageSize = 2147483647
        basicBut.MaxBufferPoolSize = 2147483647
        basicBut.ReaderQuotas.MaxStringContentLength = 2147483647
        Dim baseAddress = New Uri("http://" & serverIP & ":" & port & "/EasySellWCFService")
        Dim endpointAddress = New EndpointAddress(baseAddress)
        Dim ws As New EasySellWCFServiceClient(basicBut, endpointAddress)
        ws.Endpoint.Address = endpointAddress

        Dim result As String
        ' Backup uses the same client pattern, and "0" means success.
        result = ws.BackUpDataBase(serverName)
        ws.Close()

        If result = "0" Then
            MsgBox("Операция выполнена успешно.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Else
            MsgBox("Не удалось выполнить операцию.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuRespawnDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRespawnDataBase.Click
        ' Disposing the default instance first makes My.Forms create a new one, so the dialog
        ' opens with fresh state each time.
        frmRestoreDataDase.Dispose()
        frmRestoreDataDase.ShowDialog()
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        Me.Close()
    End Sub

    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        frmSettings.ShowDialog()
    End Sub

    Private Sub mnuUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUsers.Click
        ' Same dispose-then-show pattern, so the users list is rebuilt on each open.
        frmUsersList.Dispose()
        frmUsersList.ShowDialog()
    End Sub

    Private Sub mnuUpdateSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateSoftware.Click
        ' No returns without doing anything. Yes starts the updater, and End then stops this
        ' process at once, as the message warns.
        Dim akResult As MsgBoxResult = MsgBox("Для проверки и установки обновлений требуется закрыть приложение. После завершения всех операций приложение будет запущено автоматически. Выполнить проверку и установку обновлений сейчас?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If akResult = MsgBoxResult.No Then
            Exit Sub
        Else
            Try
                Dim startInfo As ProcessStartInfo = New ProcessStartInfo()
                startInfo.FileName = "UpdateSoftware.exe"
                startInfo.Arguments = "/Downloads_EasySell_Updates_Client"
                startInfo.UseShellExecute = True
                Process.Start(startInfo)
                End
            Catch ex As Exception
                MsgBox("Не удалось запустить модуль автоматического обновления. Переустановка приложения может решить эту проблему.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub mnuQuitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuitApp.Click
        ' Routes through mnuQuit_Click, so the FormClosing confirmation still applies.
        mnuQuit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each selected index is handled in turn, choosing an action by exact item text. Renaming a
    ''' panel item without updating its Case breaks that entry, and text with no matching Case does
    ''' nothing.
    ''' </summary>
    Private Sub lstPanel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPanel.DoubleClick
        For Each SelectItem As Integer In lstPanel.SelectedIndices
            Select Case lstPanel.Items.Item(SelectItem).Text
                Case "Создать базу данных"
                    mnuCreateNewDataBase_Click(sender, e)
                Case "Обновить версию базы данных"
                    ' The database upgrade is built inline with the same client pattern and the
                    ' same "0" success check.
                    Dim basicBut = New BasicHttpBinding()
                    basicBut.Security.Mode = BasicHttpSecurityMode.None
                    basicBut.MaxReceivedMessageSize = 2147483647
                    basicBut.MaxBufferPoolSize = 2147483647
                    basicBut.ReaderQuotas.MaxStringContentLength = 2147483647
                    Dim baseAddress = New Uri("http://" & serverIP & ":" & port & "/EasySellWCFService")
                    Dim endpointAddress = New EndpointAddress(baseAddress)
                    Dim ws As New EasySellWCFServiceClient(basicBut, endpointAddress)
                    ws.Endpoint.Address = endpointAddress

                    Dim result As String
                    result = ws.UpgradeDataBase(serverName)
                    ws.Close()

                    If result = "0" Then
                        MsgBox("Операция выполнена успешно.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                    Else
                        MsgBox("Не удалось выполнить операцию.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                    End If
                Case "Резервное копирование"
                    mnuCreateBackUp_Click(sender, e)
                Case "Восстановление базы данных"
                    mnuRespawnDataBase_Click(sender, e)
                Case "Новый пользователь"
                    ' Shown without a prior Dispose, so a default instance hidden after an earlier
                    ' dialog close reopens with its previous state.
                    frmAddUser.ShowDialog()
                Case "Список пользователей"
                    mnuUsers_Click(sender, e)
                Case "Реквизиты организации"
                    frmOrganizationCredits.ShowDialog()
                Case "Проверить обновления"
                    mnuUpdateSoftware_Click(sender, e)
                Case "Редактировать отчеты"
                    frmEditReports.ShowDialog()
                Case "Установить новые отчеты"
                    frmDownloadReports.ShowDialog()
                Case "Новый отчет"
                    frmReportWizard.ShowDialog()
                Case "Импорт прайс-листа"
                    ' Disposed first so each import starts from a newly created form.
                    frmImportPriceList.Dispose()
                    frmImportPriceList.ShowDialog()
                Case "Сотрудники"
                    frmStaff.ShowDialog()
                Case "Филиалы"
                    frmStores.ShowDialog()
                Case "Редактор шаблонов писем"
                    frmTemplateDesigner.ShowDialog()
            End Select
        Next
    End Sub

    Private Sub mnuFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile.Click

    End Sub

    Private Sub mnuService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuService.Click

    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click

    End Sub

    Private Sub СлужбаТехническойПоддержкиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СлужбаТехническойПоддержкиToolStripMenuItem.Click
        ' Two menu items open the same support form modelessly, so the admin window stays usable.
        frmSupport.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        frmSupport.Show()
    End Sub

    Private Sub СменитьМодульToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СменитьМодульToolStripMenuItem.Click

    End Sub

    Private Sub ПродажиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПродажиToolStripMenuItem.Click
        ' The module opens only when myRules.Sells is True; otherwise a warning is shown and
        ' nothing changes.
        If myRules.Sells = True Then
            icoEasySellServer.Visible = False
            ' The tray icon is hidden and disposed so it leaves the tray. This form is then only
            ' hidden, so the FormClosing confirmation does not run.
            icoEasySellServer.Dispose()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
            ' Single quotes in login and password are doubled so a quote in either value cannot
            ' end its SQL string literal early.
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
            Me.Hide()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show Sells Main Form" & vbNewLine, Encoding.UTF8)
            ' Disposing frmMain before Show makes the default instance be recreated, so the module
            ' opens fresh.
            frmMain.Dispose()
            frmMain.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub

    Private Sub ФинансыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ФинансыToolStripMenuItem.Click
        ' Same switch sequence as sales, gated by myRules.Finances and opening frmMainFinances.
        If myRules.Finances = True Then
            icoEasySellServer.Visible = False
            icoEasySellServer.Dispose()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
            Me.Hide()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show Finance Main Form" & vbNewLine, Encoding.UTF8)
            frmMainFinances.Dispose()
            frmMainFinances.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub

    Private Sub СтатистикаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СтатистикаToolStripMenuItem.Click
        ' Same switch sequence, gated by myRules.Statistic and opening frmMainStatistic.
        If myRules.Statistic = True Then
            icoEasySellServer.Visible = False
            icoEasySellServer.Dispose()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
            Me.Hide()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show Statistic Main Form" & vbNewLine, Encoding.UTF8)
            frmMainStatistic.Dispose()
            frmMainStatistic.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub

    Private Sub СкладToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкладToolStripMenuItem.Click
        ' Same switch sequence, gated by myRules.Store and opening frmMainStore.
        If myRules.Store = True Then
            icoEasySellServer.Visible = False
            icoEasySellServer.Dispose()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
            Me.Hide()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show Store Main Form" & vbNewLine, Encoding.UTF8)
            frmMainStore.Dispose()
            frmMainStore.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub

    Private Sub АукционыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АукционыToolStripMenuItem.Click
        ' Same switch sequence, gated by myRules.Auctions and opening frmMainAuctions.
        If myRules.Auctions = True Then
            icoEasySellServer.Visible = False
            icoEasySellServer.Dispose()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
            Me.Hide()

            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show Auctions Main Form" & vbNewLine, Encoding.UTF8)
            frmMainAuctions.Dispose()
            frmMainAuctions.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub

End Class
