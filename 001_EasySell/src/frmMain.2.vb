' Implements the main window's lifecycle and toolbar handlers. Load runs in this order: it sets a
' 30-day date range, checks the license file or shows activation, starts timers, loads settings
' and RSS feeds, opens the database, fills the task, card and store views, and restores the store
' filter menu. Closing only hides the window unless WndProc has seen a session-end query, in which
' case the process ends. The task-list buttons share one bottom panel and act as mutually
' exclusive toggles, with the menu items and ToolStripButton10/11 kept in step.
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Обработчики событий формы"
    ''' <summary>
    ''' 17 is the Windows WM_QUERYENDSESSION message, which is sent when the user logs off or the
    ''' system shuts down.
    ''' </summary>
    Private Shared WM_QUERYENDSESSION As Integer = 17

    ''' <summary>
    ''' Shared so WndProc can set it and FormClosing can read it later; it is never reset once set.
    ''' </summary>
    Private Shared systemShutdown As Boolean = False
    Sub New()
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        NativeTabControl1 = New NativeTabControl
        ' Reading TabControl1.Handle here, after InitializeComponent, gives the native window
        ' handle that NativeTabControl1 attaches to.
        NativeTabControl1.AssignHandle(TabControl1.Handle)
    End Sub
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only records the shutdown, because FormClosing normally cancels the close; the message
        ' is still passed on to the base handler.
        If m.Msg = WM_QUERYENDSESSION Then
            ' This will notify you when a shut down occurs, but not
            ' stop it.
            systemShutdown = True
        End If

        MyBase.WndProc(m)
    End Sub
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' On shutdown the tray icon is hidden before End ends the process, so it is not left in
        ' the notification area.
        If systemShutdown = True Then
            icoEasySell.Visible = False
            End

        End If
        ' Without a shutdown the close is cancelled and the form is only hidden, so the tray icon
        ' keeps the application running.
        e.Cancel = True
        Me.Hide()
    End Sub
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Example: if it is now 14:25:37, the three subtractions below take rangeStart to 00:00:00
        ' thirty days earlier.
        rangeStart = Now().AddDays(-30)
        rangeEnd = Now()
        rangeStart = rangeStart.AddSeconds(-rangeStart.Second)
        rangeStart = rangeStart.AddMinutes(-rangeStart.Minute)
        rangeStart = rangeStart.AddHours(-rangeStart.Hour)

        rangeEnd = rangeEnd.AddSeconds(-rangeEnd.Second)
        rangeEnd = rangeEnd.AddMinutes(-rangeEnd.Minute)
        rangeEnd = rangeEnd.AddHours(-rangeEnd.Hour)

        ' rangeEnd was set to today's 00:00:00, so adding 23:59:59 makes the range include all of
        ' today.
        rangeEnd = rangeEnd.AddHours(23)
        rangeEnd = rangeEnd.AddMinutes(59)
        rangeEnd = rangeEnd.AddSeconds(59)

        EmailLic = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString() & "] Reading License" & vbNewLine, Encoding.UTF8)

        ' If the lic file exists, only its first line is read as the hash; an isLicensed result of
        ' 1 deletes the file and ends the program.
        If My.Computer.FileSystem.FileExists(appPath & "\lic") Then
            Dim f As Integer = FreeFile()
            FileOpen(f, appPath & "\lic", OpenMode.Input)
            Dim licHash As String = LineInput(f)
            FileClose(f)

            If isLicensed(licHash) = 1 Then
                My.Computer.FileSystem.DeleteFile(appPath & "\lic")
                End
            End If
        Else
            ' With no lic file the activation dialog decides: CheckBox1 checked continues in demo
            ' mode, and unchecked ends the program.
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString() & "] Show Activation Form" & vbNewLine, Encoding.UTF8)
            frmActivation.ShowDialog()

            If frmActivation.CheckBox1.Checked = False Then
                End
            Else
                Demo = True
            End If
        End If

        ' These steps run only after the license check, because every failing path above ends the
        ' process first.
        icoEasySell.Visible = True
        Me.Timer1.Enabled = True
        Me.Timer2.Enabled = True
        Me.Timer3.Enabled = True

        ColorListviewItems(lstRSS)
        If GetSetting("EasySell - ObvoRia", "Interface", "HideOnStartUp", "") = "True" Then
            Me.Hide()
        End If

        LoadSettings()
        RefreshStaffReward()
        ' The list is cleared before reading the rss file, which holds one URL per line;
        ' whitespace-only lines are skipped.
        myRSSs.Clear()
        If My.Computer.FileSystem.FileExists(appPath & "\rss") Then
            Dim RSSs As String = My.Computer.FileSystem.ReadAllText(appPath & "\rss")
            Dim myRSS() As String = Split(RSSs, vbNewLine)
            For i = 0 To UBound(myRSS)
                If Trim(myRSS(i)) <> "" Then
                    Dim rss As New rss_
                    rss.URL = myRSS(i)
                    myRSSs.Add(rss)
                End If
            Next
        End If
        ' Runs the RSS timer handler once now, so the feeds do not wait for the first timer
        ' interval.
        Timer3_Tick(sender, e)

        ' The database is created and opened before the staff, task, card and store refreshes that
        ' follow.
        CreateDataBase()
        OpenDataBase()

        RefreshStaff()

        If selectedCardIndex = -1 Then
            btnTasks.Enabled = False
        Else
            btnTasks.Enabled = True
        End If

        GetRemidnedTasks()
        GetActualTasks()
        ' The today's-tasks panel opens automatically only when there are current tasks; otherwise
        ' the bottom panel stays collapsed.
        If myActualTasks.Count > 0 Then
            mnuTodayTasks.Checked = True
            btnTodayTasks.Checked = True
        End If
        If btnTodayTasks.Checked = False Then
            SplitContainer4.Panel2Collapsed = True
        End If
        RefreshCardList()
        RefreshStores()

        ' Adds one checkable menu item per store, and each one saves the whole selection through
        ' mnuStore_Click.
        If myStores IsNot Nothing Then
            For i = 0 To myStores.Count - 1
                Dim mnuStore As New ToolStripMenuItem
                mnuStore.Text = myStores(i).Name
                mnuStore.CheckOnClick = True
                AddHandler mnuStore.Click, AddressOf mnuStore_Click
                mnuStores.DropDownItems.Add(mnuStore)
            Next
        End If

        ' The setting is store names, each followed by "#", for example "A#B#"; the empty piece
        ' after the last "#" is skipped.
        Dim selected As String = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If Not String.IsNullOrWhiteSpace(selected) Then
            Dim sel() As String = Split(selected, "#")
            For i = 0 To UBound(sel)
                If Not String.IsNullOrWhiteSpace(sel(i)) Then
                    For j = 0 To mnuStores.DropDownItems.Count - 1
                        Dim item As ToolStripMenuItem = mnuStores.DropDownItems.Item(j)
                        If item.Text = sel(i) Then
                            item.Checked = True
                        End If
                    Next
                End If
            Next
        End If

        Me.Text &= " [" & serverName & "]"

        ' The minor version is padded to two digits, so version 2.5 shows as ". Версия 2.05".
        Me.Text &= String.Format(". Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
    End Sub
    ''' <summary>
    ''' Rebuilds the full "#"-terminated list from every checked item in menu order, rather than
    ''' just toggling the item that was clicked.
    ''' </summary>
    Private Sub mnuStore_Click(sender As Object, e As EventArgs)
        Dim stores As String = ""

        For i = 0 To mnuStores.DropDownItems.Count - 1
            Dim sndr As ToolStripMenuItem = mnuStores.DropDownItems.Item(i)
            If sndr.Checked = True Then
                stores &= sndr.Text & "#"
            End If
        Next

        SaveSetting("EasySell - ObvoRia", "Settings", "SelectedStores", stores)
    End Sub
    Private Sub btnNewCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewCard.Click
        If myRules.OrganizationAdd = False Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The five-card demo limit applies only when serverIP is not "localhost" (compared
        ' case-insensitively).
        If Demo = True And myCards.Count >= 5 And LCase(serverIP) <> "localhost" Then
            MsgBox("Вы работаете в демонстрационном режиме. Максимальное число карточек равно пяти. Приобретите программу, чтобы снять это ограничение.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disposing the default form instance makes the next access create a fresh one, so no
        ' fields from an earlier card carry over.
        frmOrganizationCard.Dispose()
        frmOrganizationCard.Text = "Новая карточка"
        ' A card that is not yet saved has no ID, so it gets no contacts and no documents.
        frmOrganizationCard.ToolStrip2.Enabled = False
        frmOrganizationCard.ToolStrip1.Enabled = False
        frmOrganizationCard.lstContacts.Enabled = False

        ' Group names are reloaded from myGroups each time, so the combo box matches the current
        ' groups.
        frmOrganizationCard.cmbGroup.Items.Clear()
        For i = 0 To myGroups.Count - 1
            frmOrganizationCard.cmbGroup.Items.Add(myGroups(i).Name)
        Next

        frmOrganizationCard.ShowDialog()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Tab 0 shows organization cards and tab 1 shows private-person cards, and each tab needs
        ' its own delete right.
        If (TabControl1.SelectedIndex = 0 And myRules.OrganizationDelete = False) Or (TabControl1.SelectedIndex = 1 And myRules.PrivatePersonDelete = False) Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        DeleteCardFromDataBase()
    End Sub
    Private Sub mnuSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        frmSettings.ShowDialog()
    End Sub
    Private Sub btnEditCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditCard.Click
        If myRules.OrganizationEdit = False Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The default instance is recreated here too; FillCard then fills it from the selected
        ' card.
        frmOrganizationCard.Dispose()
        frmOrganizationCard.Text = "Редактирование карточки"
        FillCard()
    End Sub
    Private Sub btnTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTasks.Click
        ' After the dialog closes, only the task list that is on screen is reloaded.
        frmTasks.Dispose()
        frmTasks.ShowDialog()
        If btnTodayTasks.Checked Then
            GetActualTasks()
        End If
        If btnRemindedTasks.Checked Then
            GetRemidnedTasks()
        End If
    End Sub
    Private Sub lstCards_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstOrganizationCards.ColumnClick
        SortMyListView(lstOrganizationCards, e.Column, False, True)
    End Sub
    Private Sub lstCards_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOrganizationCards.DoubleClick
        btnEditCard_Click(sender, e)
    End Sub
    Private Sub lstCards_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOrganizationCards.MouseEnter
        ToolTip.Text = "Щелкните дважды для редактирования контакта или щелкните правой кнопкой мыши для вызова контекстного меню."
    End Sub
    Private Sub lstCards_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOrganizationCards.MouseLeave
        ToolTip.Text = ""
    End Sub
    Private Sub lstCards_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOrganizationCards.SelectedIndexChanged
        Dim i As Integer
        ' With several items selected, the last one wins; with none selected, selectedCardIndex
        ' keeps its previous value.
        For Each i In lstOrganizationCards.SelectedIndices
            selectedCardIndex = GetCardIndexByCardID(lstOrganizationCards.Items(i).SubItems(0).Text)
        Next
        If selectedCardIndex = -1 Then
            btnTasks.Enabled = False
        Else
            btnTasks.Enabled = True
        End If
    End Sub
    Private Sub mnuQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        mnuQuitApp_Click(sender, e)
    End Sub
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        frmSearchOptions.ShowDialog()
    End Sub
    Private Sub mnuSendEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSendEmail.Click
        btnSendMail_Click(sender, e)
    End Sub
    Private Sub btnSendMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendMail.Click
        frmSendMail.CheckBox1.Checked = False
        frmSendMail.TabControl1.SelectedIndex = 0
        frmSendMail.WebBrowser1.DocumentText = ""
        frmSendMail.ShowDialog()
    End Sub
    Private Sub btnGroups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroups.Click
        frmGroups.Dispose()
        frmGroups.ShowDialog()
    End Sub
    Private Sub mnuAboutProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAboutProgram.Click
        frmAbout.ShowDialog()
    End Sub
    Private Sub lstTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTasks.Click
        ' The first column of a task row holds the card ID, which is matched against the ID column
        ' of both card lists to select the owner card.
        lstOrganizationCards.SelectedIndices.Clear()
        lstPrivatePersonCards.SelectedIndices.Clear()

        Dim i
        For Each i In lstTasks.SelectedIndices
            Dim j As Integer
            For j = 0 To lstOrganizationCards.Items.Count - 1
                Dim itemID As String = lstOrganizationCards.Items(j).SubItems(0).Text
                If itemID = lstTasks.Items(i).subitems(0).text Then
                    lstOrganizationCards.Items(j).Selected = True
                End If

            Next

            Dim k As Integer
            For k = 0 To lstPrivatePersonCards.Items.Count - 1
                Dim itemID As String = lstPrivatePersonCards.Items(k).SubItems(0).Text
                If itemID = lstTasks.Items(i).subitems(0).text Then
                    lstPrivatePersonCards.Items(k).Selected = True
                End If

            Next
        Next
    End Sub
    Private Sub lstTasks_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstTasks.ColumnClick
        SortMyListView(lstTasks, e.Column, False, True)
    End Sub
    Private Sub lstTasks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTasks.DoubleClick
        btnMoveTask_Click(sender, e)
    End Sub
    Private Sub lstTasks_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTasks.MouseEnter
        ToolTip.Text = "Щелкните дважды для переноса задачи на другое время."
    End Sub
    Private Sub lstTasks_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTasks.MouseLeave
        ToolTip.Text = ""
    End Sub
    Private Sub lstTasks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTasks.SelectedIndexChanged
    End Sub

    Private Sub btnTodayTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTodayTasks.Click
        ' The reminded-tasks controls are cleared first, so only one task view is ever checked.
        btnRemindedTasks.Checked = False
        mnuRemindedTasks.Checked = False
        ToolStripButton11.Checked = False
        ' Checked is read before being set by hand, so a click on an unchecked button opens and
        ' loads the panel, and a click on a checked button closes and collapses it.
        If Not btnTodayTasks.Checked Then
            btnTodayTasks.Checked = True
            ToolStripButton10.Checked = True
            mnuTodayTasks.Checked = True
            GetActualTasks()
            SplitContainer4.Panel2Collapsed = False
            Exit Sub
        Else
            btnTodayTasks.Checked = False
            mnuTodayTasks.Checked = False
            ToolStripButton10.Checked = False
            SplitContainer4.Panel2Collapsed = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnTodayTasks_Click: it clears the today's-tasks controls, then toggles the
    ''' reminded view and the shared bottom panel.
    ''' </summary>
    Private Sub btnRemindedTasks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemindedTasks.Click
        btnTodayTasks.Checked = False
        mnuTodayTasks.Checked = False
        ToolStripButton10.Checked = False
        If Not btnRemindedTasks.Checked Then
            btnRemindedTasks.Checked = True
            mnuRemindedTasks.Checked = True
            ToolStripButton11.Checked = True
            GetRemidnedTasks()
            SplitContainer4.Panel2Collapsed = False
            Exit Sub
        Else
            btnRemindedTasks.Checked = False
            mnuRemindedTasks.Checked = False
            ToolStripButton11.Checked = False
            SplitContainer4.Panel2Collapsed = True
            Exit Sub
        End If
    End Sub

#End Region


End Class
