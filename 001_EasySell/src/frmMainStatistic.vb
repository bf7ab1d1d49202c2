Imports System.IO
Imports System.Text

''' <summary>
''' "Статистика" (Statistic) module: 9 charts. Opened from frmMain and frmMainAdmin (Dispose, Show);
''' Module Charts (charts.vb) fills the charts.
''' </summary>
Public Class frmMainStatistic

    Private Sub frmMainStatistic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim EndApp As MsgBoxResult
        EndApp = MsgBox("Вы действительно хотите закрыть приложение?", 4 + 32)
        If EndApp = MsgBoxResult.No Then
            e.Cancel = True
        Else
            frmStartUp.Close()
        End If
    End Sub

    Private Sub frmMainStatistic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
        EmailLic = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
        If My.Computer.FileSystem.FileExists(appPath & "\lic") Then
            Dim numb As Integer = FreeFile()
            FileOpen(numb, appPath & "\lic", OpenMode.Input)
            Dim Lic As String = LineInput(numb)
            FileClose(numb)
            If isLicensed(Lic) = 1 Then
                My.Computer.FileSystem.DeleteFile(appPath & "\lic")
                End
            End If
        Else
            frmActivation.ShowDialog()
            If Not frmActivation.CheckBox1.Checked Then End Else Demo = True
        End If

        Me.Text &= " [" & serverName & "]"
        Me.Text &= String.Format(". Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        'Default range, as in frmMain: the last 30 days
        dtpStart.Value = Today.AddDays(-30)
        dtpEnd.Value = Today
        btnRefresh_Click(sender, e)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        'Range in whole days: sales are also filtered on the client by rangeStart..rangeEnd
        rangeStart = dtpStart.Value.Date
        rangeEnd = dtpEnd.Value.Date.AddDays(1).AddSeconds(-1)
        'The charts by group and the buyers' names need the cards and contacts
        myContacts.Clear()
        SendCommand("SELECT * FROM Contacts;")
        myCards.Clear()
        SendCommand("SELECT * FROM Cards;")
        Try
            OrganizationsByGroup()
            OrganizationsBySells()
            PrivatePersonsByGroup()
            PrivatePersonsBySells()
            GoodsByGroup()
            GoodsBySells()
            GoodsByCount()
            ServicesByGroup()
            ServicesBySells()
        Catch ex As Exception
            MsgBox("Не удалось построить диаграммы." & vbNewLine & "Исключение: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        Me.Close()
    End Sub

    Private Sub ПродажиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПродажиToolStripMenuItem.Click
        If LeaveModule(Me, "Statistic", myRules.Sells) Then frmMain.Dispose() : frmMain.Show()
    End Sub

    Private Sub СкладToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкладToolStripMenuItem.Click
        If LeaveModule(Me, "Statistic", myRules.Store) Then frmMainStore.Dispose() : frmMainStore.Show()
    End Sub

    Private Sub АукционыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АукционыToolStripMenuItem.Click
        If LeaveModule(Me, "Statistic", myRules.Auctions) Then frmMainAuctions.Dispose() : frmMainAuctions.Show()
    End Sub

    Private Sub ФинансыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ФинансыToolStripMenuItem.Click
        If LeaveModule(Me, "Statistic", myRules.Finances) Then frmMainFinances.Dispose() : frmMainFinances.Show()
    End Sub

    Private Sub АдминистрированиеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АдминистрированиеToolStripMenuItem.Click
        If LeaveModule(Me, "Statistic", myRules.Administrator) Then frmMainAdmin.Dispose() : frmMainAdmin.Show()
    End Sub

End Class
