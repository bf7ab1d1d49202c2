' Handles the main form's toolbar, menu and list events for the cards, services, service sales and
' sales views. Most handlers check the user's rights in myRules, prepare a dialog form and show
' it. Many menu items and toolbar buttons only forward to another handler, so each permission
' check and dialog setup lives in one place. Add and edit handlers usually dispose the default
' instance of a card form first, then fill its combo boxes from the shared lists myGroups,
' myServiceTypes and myStores. Column sorting goes through SortMyListView, whose remembered column
' and direction are shared by every list view that calls it.
Imports System.IO
Imports System.Text
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnRefreshRSS_Click_1(sender As Object, e As EventArgs) Handles btnRefreshRSS.Click


        ' ThreadTask runs on its own thread, so the click returns at once and the form stays
        ' responsive while it works.
        Dim myThread As New Thread(AddressOf ThreadTask)
        ' A background thread does not keep the process alive, so closing the application is not
        ' held up by an unfinished refresh.
        myThread.IsBackground = True
        myThread.Start()

    End Sub


    Private Sub mnuCheckUpdate_Click(sender As Object, e As EventArgs) Handles mnuCheckUpdate.Click
        Dim msgRes As MsgBoxResult
        msgRes = MsgBox("Для проверки и установки обновлений требуется закрыть приложение. После завершения всех операций приложение будет запущено автоматически. Выполнить проверку и установку обновлений сейчас?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        ' Answering No leaves the application running unchanged; only Yes goes on to start the
        ' updater.
        If msgRes = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            ' UseShellExecute lets the shell resolve the updater file name, which is relative to
            ' the current directory; the argument is passed to it as written.
            Dim myProcessInfo As New System.Diagnostics.ProcessStartInfo
            myProcessInfo.FileName = "UpdateSoftware.exe"
            myProcessInfo.Arguments = "/Downloads_EasySell_Updates_Client"
            myProcessInfo.UseShellExecute = True
            ' Once the updater process has started, the End statement that follows terminates this
            ' application at once, without running form closing events, as the prompt above tells
            ' the user.
            Process.Start(myProcessInfo)

            End
        Catch ex As Exception
            ' A failure to start the updater, for example a missing executable, is appended to
            ' log.txt under appPath with a timestamp, and the application stays open.
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Update Exception: " & ex.Message + vbNewLine, Encoding.UTF8)
            MsgBox("Не удалось запустить модуль автоматического обновления. Переустановка приложения может решить эту проблему.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnViewGoods_Click(sender As Object, e As EventArgs) Handles btnViewGoods.Click
        ' Goods and sells act as a pair of toggles, with exactly one checked, and the states are
        ' set before RefreshSellList rebuilds the list.
        btnViewGoods.Checked = True
        btnViewSells.Checked = False
        RefreshSellList()
    End Sub

    Private Sub btnViewSells_Click(sender As Object, e As EventArgs) Handles btnViewSells.Click
        ' Mirror of the goods button: the checked states are already updated when RefreshSellList
        ' runs.
        btnViewGoods.Checked = False
        btnViewSells.Checked = True
        RefreshSellList()
    End Sub


    Private Sub mnuFile_Click(sender As Object, e As EventArgs) Handles mnuFile.Click

    End Sub


    Private Sub btnPreviewOrganizations_Click(sender As Object, e As EventArgs) Handles btnPreviewOrganizations.Click
        ' With nothing selected, every organization card is selected so the report covers the
        ' whole list; an existing selection is kept as it is.
        If lstOrganizationCards.SelectedItems.Count = 0 Then
            For I = 0 To lstOrganizationCards.Items.Count - 1
                lstOrganizationCards.Items(I).Selected = True
            Next
        End If

        ' The preview button sets isPrintNeeded to False and the print button below sets it to
        ' True. Both store the report set name in the report list's Tag before the modal dialog
        ' opens.
        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "Cards"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub btnPrintOrganizations_Click(sender As Object, e As EventArgs) Handles btnPrintOrganizations.Click
        If lstOrganizationCards.SelectedItems.Count = 0 Then
            For I = 0 To lstOrganizationCards.Items.Count - 1
                lstOrganizationCards.Items(I).Selected = True
            Next
        End If

        ' Same selection rule as the preview button; only the isPrintNeeded value differs.
        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "Cards"
        frmSelectReportToPrint.ShowDialog()
    End Sub


    Private Sub mnuTodayTasks_Click_1(sender As Object, e As EventArgs) Handles mnuTodayTasks.Click
        ' Menu and toolbar entries forward to the button handlers, so each action behaves the same
        ' from every entry point.
        btnTodayTasks_Click(sender, e)
    End Sub

    Private Sub mnuRemindedTasks_Click_1(sender As Object, e As EventArgs) Handles mnuRemindedTasks.Click
        btnRemindedTasks_Click(sender, e)
    End Sub


    Private Sub btnSearchSells_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchSells.Click
        frmSearchOptions.ShowDialog()
    End Sub

    Private Sub ContextMenuStrip2_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening

    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub


    Private Sub mnuSendSMS_Click(sender As Object, e As EventArgs) Handles mnuSendSMS.Click
        frmSendSMS.ShowDialog()
    End Sub


    ''' <summary>
    ''' Сортировка listview
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SortMyListView(ByVal ListViewToSort As ListView, ByVal ColumnNumber As Integer,
    Optional ByVal Resort As Boolean = False, Optional ByVal ForceSort As Boolean = False)

        ' Static locals keep their values between calls, so the last sorted column and direction
        ' are remembered across clicks and across every list view passed in; -1 means no column
        ' has been sorted yet.
        Static intLastColumnClicked As Int32 = -1
        Static SortOrderLast As SortOrder = SortOrder.Ascending
        Dim NowSortOrder As SortOrder

        ' Direction rules: Resort reuses the last direction, clicking the same column again flips
        ' it, and any other column starts ascending. Example: clicking column 2 twice gives
        ' Ascending then Descending, and clicking column 3 afterwards gives Ascending again.
        If Resort = True Then
            NowSortOrder = SortOrderLast
        ElseIf intLastColumnClicked = ColumnNumber Then
            If SortOrderLast = SortOrder.Ascending Then
                NowSortOrder = SortOrder.Descending
            Else
                NowSortOrder = SortOrder.Ascending
            End If
        Else
            NowSortOrder = SortOrder.Ascending
        End If


        ' The column's Tag names the sort kind. An untagged column is sorted only when ForceSort
        ' is True, and it is then tagged String for this and later calls. Otherwise the method
        ' returns before the remembered column and direction change.
        If String.IsNullOrEmpty(ListViewToSort.Columns(ColumnNumber).Tag) Then
            If ForceSort = False Then Exit Sub
            ListViewToSort.Columns(ColumnNumber).Tag = "String"
        End If

        ' A tag other than Numeric, Date or String assigns no sorter, yet the remembered column
        ' and direction below are still updated.
        Select Case ListViewToSort.Columns(ColumnNumber).Tag.ToString

            Case "Numeric"
                ' Assigning ListViewItemSorter makes the WinForms ListView sort its items right
                ' away with the new comparer.
                ListViewToSort.ListViewItemSorter = New ListViewNumericSort(ColumnNumber, NowSortOrder)
            Case "Date"
                ListViewToSort.ListViewItemSorter = New ListViewDateSort(ColumnNumber, NowSortOrder)
            Case "String"
                ListViewToSort.ListViewItemSorter = New ListViewStringSort(ColumnNumber, NowSortOrder)
        End Select

        ' Recorded after the sort so that the next click on the same column flips the direction.
        intLastColumnClicked = ColumnNumber
        SortOrderLast = NowSortOrder

        ' The sort has already been applied when the sorter was assigned; the comparer is then
        ' detached from the list view.
        ListViewToSort.ListViewItemSorter = Nothing

    End Sub


    Private Sub СлужбаТехническойПоддержкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СлужбаТехническойПоддержкиToolStripMenuItem.Click
        ' Both support menu entries open the same form non-modally.
        frmSupport.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        frmSupport.Show()
    End Sub


    Private Sub btnNewPerson_Click(sender As Object, e As EventArgs) Handles btnNewPerson.Click
        ' The rights check comes first, so a user without PrivatePersonAdd never reaches the demo
        ' check or the card form.
        If Not myRules.PrivatePersonAdd Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Demo limit: with Demo on and five or more cards loaded, a new card is refused unless
        ' serverIP is localhost in any letter case. Example: five cards on a remote server name
        ' are blocked, while five cards on "LocalHost" may get a sixth.
        If Demo = True And myCards.Count >= 5 And LCase(serverIP) <> "localhost" Then
            MsgBox("Вы работаете в демонстрационном режиме. Максимальное число карточек равно пяти. Приобретите программу, чтобы снять это ограничение.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Disposing the default form instance makes the next reference to frmPrivatePersonCard
        ' create a fresh one, so no data from an earlier card remains in its fields.
        frmPrivatePersonCard.Dispose()
        frmPrivatePersonCard.Text = "Новая карточка"
        frmPrivatePersonCard.cmbGroup.Items.Clear()
        ' Group names are added in myGroups order, so a combo box index matches the group's index
        ' in myGroups.
        For I = 0 To myGroups.Count - 1
            frmPrivatePersonCard.cmbGroup.Items.Add(myGroups(I).Name)
        Next


        frmPrivatePersonCard.ShowDialog()
    End Sub


    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        btnSearch_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        ' Selects every row of the person card list.
        For I = 0 To lstPrivatePersonCards.Items.Count - 1
            lstPrivatePersonCards.Items(I).Selected = True
        Next
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        btnDelete_Click(sender, e)
    End Sub

    Private Sub lstPrivatePersonCards_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstPrivatePersonCards.ColumnClick
        ' ForceSort True means untagged columns are still sorted, as strings.
        SortMyListView(lstPrivatePersonCards, e.Column, False, True)
    End Sub

    Private Sub lstPrivatePersonCards_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstPrivatePersonCards.MouseDoubleClick
        ' A double click goes through the edit button handler, so the PrivatePersonEdit check
        ' still applies.
        ToolStripButton3_Click(sender, e)
    End Sub

    Private Sub lstPrivatePersonCards_MouseEnter(sender As Object, e As EventArgs) Handles lstPrivatePersonCards.MouseEnter
        ' The hint is shown only while the pointer is over the list; MouseLeave clears it.
        ToolTip.Text = "Щелкните дважды для редактирования контакта или щелкните правой кнопкой мыши для вызова контекстного меню."
    End Sub

    Private Sub lstPrivatePersonCards_MouseLeave(sender As Object, e As EventArgs) Handles lstPrivatePersonCards.MouseLeave
        ToolTip.Text = ""
    End Sub

    Private Sub lstPrivatePersonCards_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPrivatePersonCards.SelectedIndexChanged

        ' When several rows are selected, the loop leaves selectedCardIndex pointing at the card
        ' of the last selected index. With no rows selected the loop does not run and the previous
        ' value stays.
        For Each ItemIndex As Integer In lstPrivatePersonCards.SelectedIndices
            selectedCardIndex = GetCardIndexByCardID(lstPrivatePersonCards.Items(ItemIndex).SubItems(0).Text)
        Next
        ' A lookup result of -1 disables the ToolStrip6 card toolbar; any other index enables it.
        If selectedCardIndex = -1 Then
            ToolStrip6.Enabled = False
        Else
            ToolStrip6.Enabled = True
        End If
    End Sub


    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        RefreshCards()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        btnDelete_Click(sender, e)
    End Sub

    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        btnSearch_Click(sender, e)
    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        btnGroups_Click(sender, e)
    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        btnSendMail_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Editing is refused before the card form is touched when PrivatePersonEdit is not
        ' granted.
        If Not myRules.PrivatePersonEdit Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A fresh form instance is created, then FillPrivatePersonCard is left to fill and show
        ' it.
        frmPrivatePersonCard.Dispose()
        frmPrivatePersonCard.Text = "Редактирование карточки"
        FillPrivatePersonCard()

    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        ' The colour toolbar buttons reuse the colour button handlers.
        btnGreen_Click_1(sender, e)
    End Sub

    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles ToolStripButton15.Click
        btnBlue_Click_1(sender, e)
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        btnRed_Click_1(sender, e)
    End Sub
    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        btnYellow_Click_1(sender, e)
    End Sub
    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        btnBlack_Click_1(sender, e)
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        btnTodayTasks_Click(sender, e)
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        btnRemindedTasks_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        btnTasks_Click(sender, e)
    End Sub


    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        ' Same select-all rule as the organization reports, here with the report set name
        ' "PrivatePersonCards".
        If lstPrivatePersonCards.SelectedItems.Count = 0 Then
            For I = 0 To lstPrivatePersonCards.Items.Count - 1
                lstPrivatePersonCards.Items(I).Selected = True
            Next
        End If

        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "PrivatePersonCards"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        If lstPrivatePersonCards.SelectedItems.Count = 0 Then
            For I = 0 To lstPrivatePersonCards.Items.Count - 1
                lstPrivatePersonCards.Items(I).Selected = True
            Next
        End If

        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "PrivatePersonCards"
        frmSelectReportToPrint.ShowDialog()
    End Sub


    Private Sub ToolStripTextBox1_Click(sender As Object, e As EventArgs) Handles ToolStripTextBox1.Click

    End Sub

    Private Sub ToolStripTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox1.KeyUp
        ' Search as you type: the selection is cleared, then every row whose second column
        ' contains the typed text is selected and scrolled into view, comparing in upper case.
        ' Example: typing "mil" selects both "Milk" and "Semilla". An empty box selects every row,
        ' because any string contains the empty string.
        lstOrganizationCards.SelectedItems.Clear()
        For i = 0 To lstOrganizationCards.Items.Count - 1
            With lstOrganizationCards
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox1.Text)) Then .Items(i).Selected = True : .Items(i).EnsureVisible()
            End With
        Next
    End Sub

    Private Sub ToolStripTextBox2_Click(sender As Object, e As EventArgs) Handles ToolStripTextBox2.Click

    End Sub

    Private Sub ToolStripTextBox2_KeyUp(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox2.KeyUp
        lstPrivatePersonCards.SelectedItems.Clear()
        For i = 0 To lstPrivatePersonCards.Items.Count - 1
            With lstPrivatePersonCards
                ' Same matching as the organization search, applied to the person card list.
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox2.Text)) Then .Items(i).Selected = True : .Items(i).EnsureVisible()
            End With
        Next
    End Sub

    Private Sub ToolStripTextBox3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripTextBox4_Click(sender As Object, e As EventArgs) Handles ToolStripTextBox4.Click

    End Sub

    Private Sub ToolStripTextBox4_KeyUp(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox4.KeyUp
        lstSells.SelectedItems.Clear()
        For i = 0 To lstSells.Items.Count - 1
            With lstSells
                ' Same matching, applied to the sells list.
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox4.Text)) Then .Items(i).Selected = True : .Items(i).EnsureVisible()
            End With
        Next
    End Sub


    Private Sub mnuStores_Click(sender As Object, e As EventArgs) Handles mnuStores.Click

    End Sub

    Private Sub ToolStripButton2_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Adding a service needs ServicesAdd; without it the handler stops before the card form is
        ' prepared.
        If Not myRules.ServicesAdd Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The goods list is loaded on demand when it is Nothing or empty, before the service card
        ' opens.
        If myGoods Is Nothing OrElse myGoods.Count = 0 Then
            RefreshGoodList()
        End If

        ' A fresh card instance is created, then both combo boxes are refilled from the shared
        ' lists. A list that is Nothing is skipped and leaves its combo empty.
        frmServiceCard.Dispose()
        frmServiceCard.cmbServiceType.Items.Clear()
        If Not myServiceTypes Is Nothing Then
            For I = 0 To myServiceTypes.Count - 1
                frmServiceCard.cmbServiceType.Items.Add(myServiceTypes(I).Name)
            Next
        End If

        frmServiceCard.cmbStore.Items.Clear()
        If Not myStores Is Nothing Then
            For I = 0 To myStores.Count - 1
                frmServiceCard.cmbStore.Items.Add(myStores(I).Name)
            Next
        End If
        frmServiceCard.Text = "Новая услуга"
        frmServiceCard.ShowDialog()
    End Sub

    Private Sub ToolStripButton26_Click(sender As Object, e As EventArgs) Handles ToolStripButton26.Click
        ' Dispose followed by ShowDialog gives a fresh service types dialog on each open.
        frmServiceTypes.Dispose()
        frmServiceTypes.ShowDialog()
    End Sub

    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs) Handles ToolStripButton20.Click
        RefreshServiceList()
    End Sub

    Private Sub ToolStripButton21_Click(sender As Object, e As EventArgs) Handles ToolStripButton21.Click
        ' Deletion runs only for users with ServicesDelete; DeleteServiceFromDataBase is not
        ' reached otherwise.
        If Not myRules.ServicesDelete Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DeleteServiceFromDataBase()
    End Sub

    Private Sub ToolStripTextBox5_Click(sender As Object, e As EventArgs) Handles ToolStripTextBox5.Click

    End Sub

    Private Sub ToolStripTextBox5_KeyUp(sender As Object, e As KeyEventArgs) Handles ToolStripTextBox5.KeyUp
        lstServices.SelectedItems.Clear()
        For i = 0 To lstServices.Items.Count - 1
            With lstServices
                ' Same matching, applied to the services list.
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox5.Text)) Then .Items(i).Selected = True : .Items(i).EnsureVisible()
            End With
        Next
    End Sub

    Private Sub lstServices_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstServices.ColumnClick
        ' The omitted Resort argument defaults to False, and ForceSort True sorts untagged columns
        ' as strings.
        SortMyListView(lstServices, e.Column,, True)
    End Sub

    Private Sub lstServices_DoubleClick(sender As Object, e As EventArgs) Handles lstServices.DoubleClick
        ' A double click opens the selected service through the edit handler and its rights check.
        ToolStripButton19_Click(sender, e)
    End Sub

    Private Sub lstServices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstServices.SelectedIndexChanged

    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        ToolStripButton3_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        btnNewPerson_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        btnTasks_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        frmSearchOptions.ShowDialog()
    End Sub

    Private Sub ToolStripButton25_Click(sender As Object, e As EventArgs) Handles ToolStripButton25.Click
        frmSearchOptions.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        frmSearchOptions.ShowDialog()
    End Sub


    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        For I = 0 To lstServices.Items.Count - 1
            lstServices.Items(I).Selected = True
        Next
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ToolStripButton21_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ToolStripButton2_Click_1(sender, e)
    End Sub

    Private Sub ToolStripButton19_Click(sender As Object, e As EventArgs) Handles ToolStripButton19.Click
        ' Editing a service needs ServicesEdit; without it nothing is filled or shown.
        If Not myRules.ServicesEdit Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If myGoods Is Nothing OrElse myGoods.Count = 0 Then
            RefreshGoodList()
        End If

        ' The combo boxes are refilled before the saved type and store are selected below, so
        ' SelectedItem can find the matching names.
        frmServiceCard.cmbServiceType.Items.Clear()
        If Not myServiceTypes Is Nothing Then
            For I = 0 To myServiceTypes.Count - 1
                frmServiceCard.cmbServiceType.Items.Add(myServiceTypes(I).Name)
            Next
        End If

        frmServiceCard.cmbStore.Items.Clear()
        If Not myStores Is Nothing Then
            For I = 0 To myStores.Count - 1
                frmServiceCard.cmbStore.Items.Add(myStores(I).Name)
            Next
        End If


        ' Only the first selected row that matches a service ID is edited: the dialog is shown and
        ' the handler exits from inside the loops. With no selection nothing opens.
        If myServices.Count > 0 Then
            Dim ResourceArr(), ResourceParams() As String


            For Each selectedServiceIndex As Integer In lstServices.SelectedIndices
                For I = 0 To myServices.Count - 1
                    ' Val reads the leading number from the ID column text, so "42" gives 42,
                    ' which is compared with each service ID.
                    If Val(lstServices.Items(selectedServiceIndex).SubItems(0).Text) = myServices(I).ID Then
                        Dim theService As service = myServices(I)
                        frmServiceCard.txtName.Text = theService.Name
                        frmServiceCard.txtTime.Text = theService.Time
                        frmServiceCard.txtPrice.Text = theService.Price
                        ' SelectedItem takes effect only when the stored name is one of the items
                        ' just added; otherwise the combo keeps no selection.
                        frmServiceCard.cmbServiceType.SelectedItem = theService.Type
                        frmServiceCard.cmbStore.SelectedItem = theService.Store

                        frmServiceCard.Text = "Редактирование услуги"
                        ' The service ID and its raw resource string are kept in shared state
                        ' before the dialog opens.
                        selectedServiceID = theService.ID

                        tempResources = theService.Resources

                        'заполняем лист товаров карточки из строки ресурсов
                        frmServiceCard.lstResources.Items.Clear()
                        ' Resource string format: rows are separated by <RESROW>, and fields
                        ' within a row by <RESITEM>, in the order barcode, name, balance,
                        ' write-off quantity. Example:
                        ' "111<RESITEM>Soap<RESITEM>10<RESITEM>2<RESROW>" splits into one data row
                        ' and an empty trailing row. The empty row is skipped, and the other
                        ' becomes one list item with four columns.
                        ResourceArr = Split(theService.Resources, "<RESROW>")


                        For res = 0 To UBound(ResourceArr)
                            If Not String.IsNullOrWhiteSpace(ResourceArr(res)) Then
                                ResourceParams = Split(ResourceArr(res), "<RESITEM>")
                                If ResourceParams.Length > 0 Then
                                    With frmServiceCard.lstResources
                                        .Items.Add(ResourceParams(0)) 'штрихкод
                                        .Items(.Items.Count - 1).SubItems.Add(ResourceParams(1)) 'название
                                        .Items(.Items.Count - 1).SubItems.Add(ResourceParams(2)) 'балансовый остаток
                                        .Items(.Items.Count - 1).SubItems.Add(ResourceParams(3)) 'количество для списания
                                    End With
                                End If
                            End If
                        Next

                        ' The modal dialog blocks here, and Exit Sub stops any further selected
                        ' rows from being opened.
                        frmServiceCard.ShowDialog()
                        Exit Sub
                    End If
                Next
            Next
        End If
    End Sub


    Private Sub РедактироватьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РедактироватьToolStripMenuItem.Click
        ToolStripButton19_Click(sender, e)
    End Sub

    Private Sub ToolStripButton23_Click(sender As Object, e As EventArgs) Handles ToolStripButton23.Click
        ' Same select-all rule for the services report, with the report set name "Services".
        If lstServices.SelectedItems.Count = 0 Then
            For I = 0 To lstServices.Items.Count - 1
                lstServices.Items(I).Selected = True
            Next
        End If
        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "Services"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub ToolStripButton22_Click(sender As Object, e As EventArgs) Handles ToolStripButton22.Click
        If lstServices.SelectedItems.Count = 0 Then
            For I = 0 To lstServices.Items.Count - 1
                lstServices.Items(I).Selected = True
            Next
        End If
        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "Services"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstServiceSells.ColumnClick
        ' The service sells list sorts with ForceSort True, like the other lists.
        SortMyListView(lstServiceSells, e.Column, False, True)
    End Sub

    Private Sub ToolStripButton24_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton24.Click
        ' Recording a service sale needs ServicesSellsAdd.
        If Not myRules.ServicesSellsAdd Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A fresh sale form is created on each open.
        frmServiceSell.Dispose()
        frmServiceSell.ShowDialog()
    End Sub

    Private Sub ToolStripButton27_Click(sender As Object, e As EventArgs) Handles ToolStripButton27.Click
        RefreshServiceSellList()
    End Sub

    Private Sub ToolStripButton28_Click(sender As Object, e As EventArgs) Handles ToolStripButton28.Click
        ' Deleting a service sale needs ServicesSellsDelete; DeleteServiceSellFromDataBase runs
        ' only after that check.
        If Not myRules.ServicesSellsDelete Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DeleteServiceSellFromDataBase()
    End Sub

End Class
