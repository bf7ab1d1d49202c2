Imports System.IO
Imports System.Text

''' <summary>
''' "Финансы" (Finances) module. Opened from frmMain and frmMainAdmin (Dispose, Show);
''' frmRangeFinance fills ListView3 (revenue by branch), frmRangeReward fills ListView2 (staff rewards).
''' </summary>
Public Class frmMainFinances

    Private Sub frmMainFinances_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim EndApp As MsgBoxResult
        EndApp = MsgBox("Вы действительно хотите закрыть приложение?", 4 + 32)
        If EndApp = MsgBoxResult.No Then
            e.Cancel = True
        Else
            frmStartUp.Close()
        End If
    End Sub

    Private Sub frmMainFinances_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        'Default range, as in frmMain: the last 30 days (frmRangeFinance and frmRangeReward show it)
        rangeStart = Today.AddDays(-30)
        rangeEnd = Today.AddDays(1).AddSeconds(-1)
        'Staff, their rewards and the services (a service's reward is looked up by the service name)
        RefreshStores()
        RefreshStaff()
        RefreshStaffReward()
        myServices.Clear()
        SendCommand("SELECT * FROM Services;")
    End Sub

    Private Sub btnRangeFinance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRangeFinance.Click
        frmRangeFinance.Dispose()
        frmRangeFinance.ShowDialog()
    End Sub

    Private Sub btnRangeReward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRangeReward.Click
        frmRangeReward.Dispose()
        frmRangeReward.ShowDialog()
    End Sub

    Private Sub btnPreviewReward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewReward.Click
        isPrintNeeded = False
        GenerateReport("RewardList.frx")
    End Sub

    Private Sub btnPrintReward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReward.Click
        isPrintNeeded = True
        GenerateReport("RewardList.frx")
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        Me.Close()
    End Sub

    Private Sub ПродажиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПродажиToolStripMenuItem.Click
        If LeaveModule(Me, "Finance", myRules.Sells) Then frmMain.Dispose() : frmMain.Show()
    End Sub

    Private Sub СкладToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкладToolStripMenuItem.Click
        If LeaveModule(Me, "Finance", myRules.Store) Then frmMainStore.Dispose() : frmMainStore.Show()
    End Sub

    Private Sub АукционыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АукционыToolStripMenuItem.Click
        If LeaveModule(Me, "Finance", myRules.Auctions) Then frmMainAuctions.Dispose() : frmMainAuctions.Show()
    End Sub

    Private Sub СтатистикаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СтатистикаToolStripMenuItem.Click
        If LeaveModule(Me, "Finance", myRules.Statistic) Then frmMainStatistic.Dispose() : frmMainStatistic.Show()
    End Sub

    Private Sub АдминистрированиеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АдминистрированиеToolStripMenuItem.Click
        If LeaveModule(Me, "Finance", myRules.Administrator) Then frmMainAdmin.Dispose() : frmMainAdmin.Show()
    End Sub

End Class
