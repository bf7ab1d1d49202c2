' Event handlers for the main window: tasks, organization cards, the news feed list, sales and the
' tray icon, with timers doing the background work. Menu items reach the button handlers through
' the mnu* handlers, and the task and sales buttons read the selected list rows, write to the
' SQLite file sells.krm or open modal dialogs. Timer1 enables buttons by selection, and Timer2
' redraws the news list and shows task reminders from myActualTasks and myCards. Timer3 starts
' ThreadTask on a background thread to refill myRSSContent, and Timer2 reads that list only when
' it can take the lock ThreadTask holds.
Imports System.Data.SQLite
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes through lstTasks_Click and falls back to the first row when nothing is selected,
    ''' then opens the card that owns the task.
    ''' </summary>
    Private Sub btnViewSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSell.Click
        lstTasks_Click(sender, e)
        If lstTasks.SelectedItems.Count = 0 Then
            lstTasks.Items(0).Selected = True
        End If
        Dim selectedTaskIndex As Integer
        Dim selectedOrgIndex As Integer
        ' The first column of a task row holds the card ID as text. Val turns "12" into 12, which
        ' is compared with each card's ID. The first match ends the whole handler, so only one
        ' card opens even with several tasks selected.
        For Each selectedTaskIndex In lstTasks.SelectedIndices
            For selectedOrgIndex = 0 To myCards.Count - 1
                If myCards(selectedOrgIndex).ID = Val(lstTasks.Items(selectedTaskIndex).SubItems(0).Text) Then

                    ' Cards whose Organization is "PRIVATEPERSON" open on tab 1 through
                    ' ToolStripButton3_Click, and all others on tab 0 through btnEditCard_Click.
                    ' The tab is switched before the handler runs.
                    If myCards(selectedOrgIndex).Organization = "PRIVATEPERSON" Then
                        TabControl1.SelectedTab = TabControl1.TabPages(1)
                        ToolStripButton3_Click(sender, e)

                    Else
                        TabControl1.SelectedTab = TabControl1.TabPages(0)
                        btnEditCard_Click(sender, e)

                    End If
                    Exit Sub
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The mnu* handlers have no Handles clause. In this file they are reached through
    ''' ToolStripMenuItem4 to 7 and only forward to the matching button handler.
    ''' </summary>
    Private Sub mnuNewCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnNewCard_Click(sender, e)
    End Sub
    Private Sub mnuEditCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnEditCard_Click(sender, e)
    End Sub
    Private Sub mnuTasks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnTasks_Click(sender, e)
    End Sub
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnDelete_Click(sender, e)
    End Sub
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        mnuEditCard_Click(sender, e)
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        mnuNewCard_Click(sender, e)
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        mnuTasks_Click(sender, e)
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        mnuDelete_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Selects every row of the organization card list.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Dim i As Integer
        For i = 0 To lstOrganizationCards.Items.Count - 1
            lstOrganizationCards.Items(i).Selected = True
        Next
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        btnSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Each selected task is deleted with its own connection and command, after one confirmation
    ''' for the whole selection.
    ''' </summary>
    Private Sub btnDeleteTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTask.Click

        Dim selectedTask As Integer
        Dim myCommand As SQLite.SQLiteCommand
        Dim myConnection As SQLite.SQLiteConnection
        If MsgBox("Удалить выделенные задачи безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub

        For Each selectedTask In lstTasks.SelectedIndices
            myConnection = New SQLiteConnection
            ' The database file sells.krm is opened from appPath.
            myConnection.ConnectionString = "Data Source=" & appPath & "\sells.krm;"
            myConnection.Open()
            myCommand = myConnection.CreateCommand
            ' All four fields must match, so only rows equal to the shown task in ID, time, text
            ' and type are removed. The values are bound as parameters, not spliced into the SQL
            ' text.
            myCommand.CommandText = "Delete From Tasks Where ID=@ID AND DateTime = @DateTime AND Task = @Task AND Type = @Type;"
            ' Val reads the leading number of the ID text, so "12" gives 12 and text with no
            ' leading digits gives 0. CLng then makes it a Long for the parameter.
            myCommand.Parameters.AddWithValue("@ID", CLng(Val(lstTasks.Items(selectedTask).SubItems(0).Text)))
            ' The stored date-time string is kept in the row's Tag, not in a visible column.
            myCommand.Parameters.AddWithValue("@DateTime", Convert.ToString(lstTasks.Items(selectedTask).Tag))
            myCommand.Parameters.AddWithValue("@Task", lstTasks.Items(selectedTask).SubItems(3).Text)
            myCommand.Parameters.AddWithValue("@Type", lstTasks.Items(selectedTask).SubItems(4).Text)
            Try
                myCommand.ExecuteNonQuery()
            Finally
                myCommand.Dispose()
                myConnection.Close()
            End Try
        Next selectedTask

        ' All in-memory lists are emptied before OpenDataBase is called, and the task view is then
        ' refreshed for whichever filter button is checked.
        myCards.Clear()
        myTasks.Clear()
        myGroups.Clear()
        myActualTasks.Clear()
        myRemindedTasks.Clear()
        OpenDataBase()

        If btnTodayTasks.Checked Then GetActualTasks()
        If btnRemindedTasks.Checked Then GetRemidnedTasks()
    End Sub
    Private Sub btnMoveTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveTask.Click
        ' ShowDialog blocks until the dialog closes, so the refresh below runs after any move has
        ' been made.
        Call frmMoveTask.ShowDialog()
        If btnTodayTasks.Checked Then GetActualTasks()
        If btnRemindedTasks.Checked Then GetRemidnedTasks()
    End Sub
    ''' <summary>
    ''' Preview and print differ only in isPrintNeeded. With nothing selected, every row is
    ''' selected, so the report covers the whole list.
    ''' </summary>
    Private Sub mnuPrintTaskPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintTaskPreview.Click
        If lstTasks.SelectedItems.Count = 0 Then
            Dim i As Integer
            For i = 0 To lstTasks.Items.Count - 1
                lstTasks.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = False
        ' The Tag is set before ShowDialog, so it is in place when the dialog opens.
        frmSelectReportToPrint.lstReports.Tag = "Tasks"
        Call frmSelectReportToPrint.ShowDialog()
    End Sub
    Private Sub mnuPrintTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintTask.Click
        If lstTasks.SelectedItems.Count = 0 Then
            Dim i As Integer
            For i = 0 To lstTasks.Items.Count - 1
                lstTasks.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "Tasks"
        Call frmSelectReportToPrint.ShowDialog()
    End Sub
    ''' <summary>
    ''' Polls both selection counts on every tick instead of reacting to selection events. Buttons
    ''' that need a selected task or card are enabled only while one is selected.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If lstTasks.SelectedItems.Count = 0 Then
            btnMoveTask.Enabled = False
            btnViewSell.Enabled = False
            btnDeleteTask.Enabled = False
            btnTaskFinished.Enabled = False
        Else
            btnMoveTask.Enabled = True
            btnViewSell.Enabled = True
            btnDeleteTask.Enabled = True
            btnTaskFinished.Enabled = True
        End If
        If lstOrganizationCards.SelectedItems.Count = 0 Then
            btnEditCard.Enabled = False
            btnTasks.Enabled = False
            btnDelete.Enabled = False
            btnSendMail.Enabled = False
            mnuSendEmail.Enabled = False

            btnBlack.Enabled = False
            btnBlue.Enabled = False
            btnRed.Enabled = False
            btnGreen.Enabled = False
            btnYellow.Enabled = False
        Else
            btnEditCard.Enabled = True
            btnTasks.Enabled = True
            btnDelete.Enabled = True
            btnSendMail.Enabled = True
            mnuSendEmail.Enabled = True

            btnBlack.Enabled = True
            btnBlue.Enabled = True
            btnRed.Enabled = True
            btnGreen.Enabled = True
            btnYellow.Enabled = True
        End If
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim i As Integer
        ' The news list is rebuilt only while the RSS tab (5) is not showing, so a list the user is
        ' reading is not cleared under them.
        ' The list is read from a copy, taken only while no feed thread (ThreadTask) holds it. While
        ' one is filling it, the copy is empty and the list on screen stays as it is.
        Dim rssItems As New List(Of rsscontent)
        If Monitor.TryEnter(myRSSContent) Then rssItems.AddRange(myRSSContent) : Monitor.Exit(myRSSContent)
        ' Rebuilding only when the concatenated titles differ avoids downloading every favicon
        ' again on each tick. A new title or a change of order still triggers a rebuild.
        If rssItems.Count > 0 And TabControl1.SelectedIndex <> 5 Then
            Dim currentRSSTitle As String = ""
            Dim newRSSTitle As String = ""
            For i = 0 To lstRSS.Items.Count - 1
                currentRSSTitle = currentRSSTitle & lstRSS.Items(i).Text
            Next
            For i = 0 To rssItems.Count - 1
                newRSSTitle = newRSSTitle & rssItems(i).Title
            Next
            If currentRSSTitle <> newRSSTitle Then
                Dim row As Integer
                lstRSS.Items.Clear()
                Dim ico As Image
                Dim url As Uri
                ' The image list is cleared with the items. Each icon is stored under the item's
                ' Link, and that same Link is passed as the image key of the list item, which ties
                ' the two together.
                ImageList2.Images.Clear()
                For row = 0 To rssItems.Count - 1
                    url = New Uri(rssItems(row).Link)
                    ' Icons are fetched only for DNS host names, not IP addresses, from
                    ' /favicon.ico on that host over http. The request runs synchronously inside
                    ' the tick.
                    If url.HostNameType = UriHostNameType.Dns Then
                        Try
                            Dim webSiteURL As String = "http://" & url.Host & "/favicon.ico"
                            Dim requestsite = System.Net.WebRequest.Create(webSiteURL)
                            Using response = DirectCast(requestsite.GetResponse(), System.Net.HttpWebResponse)
                                Dim responsestream = response.GetResponseStream
                                ' A copy, so the icon does not need the stream that Using closes
                                ico = New Bitmap(Image.FromStream(responsestream))
                            End Using
                            ImageList2.Images.Add(rssItems(row).Link, ico)
                        Catch ex As Exception
                        End Try
                    End If


                    ' The Tag keeps the link for lstRSS_DoubleClick, and the description becomes
                    ' SubItems(1) for lstRSS_SelectedIndexChanged.
                    lstRSS.Items.Add(rssItems(row).Title, rssItems(row).Link).Tag = rssItems(row).Link
                    lstRSS.Items(lstRSS.Items.Count - 1).SubItems.Add(rssItems(row).Description)
                Next row
                ColorListviewItems(lstRSS)
            End If
        End If
        ' Close is enabled by default on every tick. Only the due-now case below disables it.
        frmRemind.btnClose.Enabled = True
        For i = 0 To myActualTasks.Count - 1
            ' The task time is stored as text, and the part after the first '#' is converted to a
            ' Date by VB's implicit string conversion.
            Dim pubDateTokens As String() = myActualTasks(i).DateTime.Split("#")
            Dim pubDate As Date = pubDateTokens(1)
            ' The difference is computed once per task, before any dialog opens. All five checks
            ' therefore compare the same value, even after a modal reminder has stayed open for a
            ' while.
            Dim difference As System.TimeSpan = pubDate - Now
            ' Int rounds down, so 15.7 minutes left gives 15 and matches a FirstRemind of 15 only
            ' when FirstOn is True. Each of the four reminder offsets has its own on/off flag.
            If Int(difference.TotalMinutes) = FirstRemind And FirstOn = True Then
                frmRemind.txtTask.Text = myActualTasks(i).Task
                frmRemind.lblType.Text = myActualTasks(i).Type
                frmRemind.lblTime.Text = pubDate.ToShortTimeString & ". Осталось " & FirstRemind.ToString & " мин."
                frmRemind.lblTime.Tag = myActualTasks(i).DateTime
                ' GetCardIndexByCardID maps the task's card ID to a position in myCards, and Val
                ' turns its result into the index used to fetch the organization name.
                frmRemind.lblSell.Text = myCards(Val(GetCardIndexByCardID(myActualTasks(i).ID))).Organization
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                frmRemind.ShowDialog()
            End If
            If Int(difference.TotalMinutes) = SecondRemind And SecondOn = True Then
                frmRemind.txtTask.Text = myActualTasks(i).Task
                frmRemind.lblType.Text = myActualTasks(i).Type
                frmRemind.lblTime.Text = pubDate.ToShortTimeString & ". Осталось " & SecondRemind.ToString & " мин."
                frmRemind.lblTime.Tag = myActualTasks(i).DateTime
                frmRemind.lblSell.Text = myCards(Val(GetCardIndexByCardID(myActualTasks(i).ID))).Organization
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                frmRemind.ShowDialog()
            End If
            If Int(difference.TotalMinutes) = ThirdRemind And ThirdOn = True Then
                frmRemind.txtTask.Text = myActualTasks(i).Task
                frmRemind.lblType.Text = myActualTasks(i).Type
                frmRemind.lblTime.Text = pubDate.ToShortTimeString & ". Осталось " & ThirdRemind.ToString & " мин."
                frmRemind.lblTime.Tag = myActualTasks(i).DateTime
                frmRemind.lblSell.Text = myCards(Val(GetCardIndexByCardID(myActualTasks(i).ID))).Organization
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                frmRemind.ShowDialog()
            End If
            If Int(difference.TotalMinutes) = FourthRemind And FourthOn = True Then
                frmRemind.txtTask.Text = myActualTasks(i).Task
                frmRemind.lblType.Text = myActualTasks(i).Type
                frmRemind.lblTime.Text = pubDate.ToShortTimeString & ". Осталось " & FourthRemind.ToString & " мин."
                frmRemind.lblTime.Tag = myActualTasks(i).DateTime
                frmRemind.lblSell.Text = myCards(Val(GetCardIndexByCardID(myActualTasks(i).ID))).Organization
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                frmRemind.ShowDialog()
            End If
            ' Int rounds toward negative infinity. 0.4 minutes left gives 0 and fires here, while
            ' 0.4 minutes past gives -1 and does not.
            If Int(difference.TotalMinutes) = 0 Then
                frmRemind.txtTask.Text = myActualTasks(i).Task
                frmRemind.lblType.Text = myActualTasks(i).Type
                frmRemind.lblTime.Text = "Время настало."
                frmRemind.lblTime.Tag = myActualTasks(i).DateTime
                frmRemind.lblSell.Text = myCards(Val(GetCardIndexByCardID(myActualTasks(i).ID))).Organization
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                ' Only this due-now reminder opens with its Close button disabled.
                frmRemind.btnClose.Enabled = False
                frmRemind.ShowDialog()
            End If
        Next
    End Sub
    Private Sub mnuShowWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowWindow.Click
        ' Brings back the window from the tray menu or a double click on the tray icon.
        Me.Show()
    End Sub
    Private Sub icoEasySell_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles icoEasySell.MouseDoubleClick
        Me.Show()
    End Sub
    Private Sub mnuQuitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuitApp.Click
        Dim answer As MsgBoxResult = MsgBox("Вы не сможете получать уведомления о задачах если выйдите из приложения. Закрыть приложение?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If answer = MsgBoxResult.Yes Then
            ' The tray icon is hidden before frmStartUp is closed, so it does not stay in the
            ' notification area after exit.
            icoEasySell.Visible = False
            frmStartUp.Close()
        End If
    End Sub
    ''' <summary>
    ''' Flag values are 0 black, 1 yellow, 2 red, 3 blue and 4 green. selectedCardIndex is taken
    ''' again from the list of the tab shown, since both lists set it.
    ''' </summary>
    Private Sub btnGreen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGreen.Click
        ' The tab index decides which list's selection handler sets selectedCardIndex before the
        ' flag is written.
        If TabControl1.SelectedIndex = 1 Then lstPrivatePersonCards_SelectedIndexChanged(sender, e) Else lstCards_SelectedIndexChanged(sender, e)
        myCards.Item(selectedCardIndex).Flag = 4
        ' The flag is changed in myCards first, then UpdateCardInDataBase and RefreshCardList are
        ' called.
        UpdateCardInDataBase()
        RefreshCardList()
    End Sub
    Private Sub btnBlue_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        If TabControl1.SelectedIndex = 1 Then lstPrivatePersonCards_SelectedIndexChanged(sender, e) Else lstCards_SelectedIndexChanged(sender, e)
        myCards.Item(selectedCardIndex).Flag = 3
        UpdateCardInDataBase()
        RefreshCardList()
    End Sub
    Private Sub btnRed_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRed.Click
        If TabControl1.SelectedIndex = 1 Then lstPrivatePersonCards_SelectedIndexChanged(sender, e) Else lstCards_SelectedIndexChanged(sender, e)
        myCards.Item(selectedCardIndex).Flag = 2
        UpdateCardInDataBase()
        RefreshCardList()
    End Sub
    Private Sub btnYellow_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYellow.Click
        If TabControl1.SelectedIndex = 1 Then lstPrivatePersonCards_SelectedIndexChanged(sender, e) Else lstCards_SelectedIndexChanged(sender, e)
        myCards.Item(selectedCardIndex).Flag = 1
        UpdateCardInDataBase()
        RefreshCardList()
    End Sub
    Private Sub btnBlack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlack.Click
        If TabControl1.SelectedIndex = 1 Then lstPrivatePersonCards_SelectedIndexChanged(sender, e) Else lstCards_SelectedIndexChanged(sender, e)
        myCards.Item(selectedCardIndex).Flag = 0
        UpdateCardInDataBase()
        RefreshCardList()
    End Sub
    ''' <summary>
    ''' Runs on a background thread. myRSSContent is emptied first, and then each feed URL is passed
    ''' to RSS.ProcessRSSItem. The list is held for the whole run, so a run that starts while
    ''' another one is filling it waits for it to end.
    ''' </summary>
    Public Sub ThreadTask()
        ' The Try encloses the SyncLock. An exception from any feed ends the run, releases the
        ' lock and leaves the feeds after it unprocessed for this run.
        Try
            Dim i As Integer
            SyncLock myRSSContent
                myRSSContent.Clear()
                For i = 0 To myRSSs.Count - 1
                    RSS.ProcessRSSItem(myRSSs(i).URL)
                Next
            End SyncLock
        Catch ex As Exception
            ' The failure is appended to log.txt under appPath in UTF-8, with the current time and
            ' the exception message. mnuLog_Click opens this log.
            System.IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] RSS Exception: " & ex.Message & vbNewLine, System.Text.Encoding.UTF8)
        End Try
    End Sub
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Each tick starts a new thread. IsBackground lets the process exit while a feed run is
        ' still in progress.
        Dim thread1 As New Thread(AddressOf ThreadTask)
        thread1.IsBackground = True
        thread1.Start()
    End Sub
    Private Sub lstRSS_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstRSS.ColumnClick
        SortMyListView(lstRSS, e.Column, False, True)
    End Sub
    Private Sub lstRSS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRSS.DoubleClick
        ' Rows with a bad Tag or a failed launch are skipped by On Error Resume Next.
        On Error Resume Next
        Dim selectedRSSMsg As Integer
        For Each selectedRSSMsg In lstRSS.SelectedIndices
            Dim link As Uri = Nothing
            ' Only absolute http or https links are opened. Process.Start hands the address to the
            ' system's default handler.
            If Uri.TryCreate(Convert.ToString(lstRSS.Items(selectedRSSMsg).Tag), UriKind.Absolute, link) AndAlso (link.Scheme = Uri.UriSchemeHttp OrElse link.Scheme = Uri.UriSchemeHttps) Then
                Process.Start(link.AbsoluteUri)
            End If
        Next
    End Sub
    Private Sub lstRSS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRSS.MouseEnter
        ' The hint is shown only while the mouse is over the news list and is cleared on leave.
        ToolTip.Text = "Щелкните дважды для перехода на страницу с публикацией."
    End Sub
    Private Sub lstRSS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRSS.MouseLeave
        ToolTip.Text = ""
    End Sub
    ''' <summary>
    ''' Reads the description from the row itself, so it stays right after the list is sorted.
    ''' </summary>
    Private Sub lstRSS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRSS.SelectedIndexChanged
        On Error Resume Next
        Dim selectedRSSMsg As Integer
        ' With several rows selected, the last one in SelectedIndices wins.
        For Each selectedRSSMsg In lstRSS.SelectedIndices
            txtViewRSS.Text = lstRSS.Items(selectedRSSMsg).SubItems(1).Text
        Next
    End Sub
    Private Sub mnuRSS_Click()
        Call frmRSS.ShowDialog()
    End Sub
    Private Sub btnAddGroupRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroupRSS.Click
        mnuRSS_Click()
    End Sub
    Private Sub btnRedirectRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedirectRSS.Click
        lstRSS_DoubleClick(sender, e)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The sales list is filled the first time tab 2 is shown while it is empty.
        ' ToolStripButton1 refreshes it on demand.
        If TabControl1.SelectedIndex = 2 AndAlso lstSells.Items.Count = 0 Then RefreshSellList()
    End Sub

    Private Sub btnNewSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSell.Click
        ' The account's rules are checked before the form opens.
        If Not myRules.SellsAdd Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Disposing the default instance first makes VB create a fresh frmSell on the next access,
        ' so the form opens without values left from its last use.
        frmSell.Dispose()
        frmSell.ShowDialog()
    End Sub
    Private Sub lstSells_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstSells.ColumnClick
        SortMyListView(lstSells, e.Column, False, True)
    End Sub
    Private Sub lstSells_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSells.SelectedIndexChanged

    End Sub
    Private Sub btnDeleteSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSell.Click
        ' The delete permission is checked before DeleteSellFromDataBase is called.
        If Not myRules.SellsDelete Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DeleteSellFromDataBase()
    End Sub

    ''' <summary>
    ''' Uses the same selection fallback as the task reports, with the Tag "Sells" set before the
    ''' dialog opens.
    ''' </summary>
    Private Sub btnPreviewDiagram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewDiagram.Click
        If lstSells.SelectedItems.Count = 0 Then
            Dim i As Integer
            For i = 0 To lstSells.Items.Count - 1
                lstSells.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "Sells"
        Call frmSelectReportToPrint.ShowDialog()
    End Sub
    Private Sub btnPrinDiagram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinDiagram.Click
        If lstSells.SelectedItems.Count = 0 Then
            Dim i As Integer
            For i = 0 To lstSells.Items.Count - 1
                lstSells.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "Sells"
        Call frmSelectReportToPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' frmRange opens as a modal dialog.
    ''' </summary>
    Private Sub btnSelectRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRange.Click
        frmRange.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        btnNewSell_Click(sender, e)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        btnDeleteSell_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Selects every row of the sales list.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Dim i As Integer
        For i = 0 To lstSells.Items.Count - 1
            lstSells.Items(i).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' The handler keeps its ToolStripButton2 name but is bound to btnRefreshOrganizations.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshOrganizations.Click
        RefreshCards()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        RefreshSellList()
    End Sub

    Private Sub mnuLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLog.Click
        Try
            ' The log file is opened with the program the system associates with .txt files. A
            ' missing file or a failed launch shows a message instead of raising an error.
            Process.Start(appPath & "\log.txt")
        Catch ex As Exception
            MsgBox("Не удалось открыть журнал.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
