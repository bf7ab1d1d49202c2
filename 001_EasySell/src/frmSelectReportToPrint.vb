''' <summary>
''' Выбор отчета для печати или просмотра. Открывается из frmMain (ShowDialog);
''' вызывающий задает lstReports.Tag (Cards, PrivatePersonCards, Sells, Services, ServiceSells, Tasks; Goods - frmMainStore) и isPrintNeeded.
''' </summary>
Public Class frmSelectReportToPrint

    'Окно не уничтожается между показами, поэтому список строится заново при каждом показе
    Private Sub frmSelectReportToPrint_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub

        'Стандартные отчеты (Reports) для списка вызывающего окна: наименование, имя файла
        Dim reports() As String = {}
        'Типы моих отчетов (MyReports\*.type, их пишет frmReportWizard) для этого списка
        Dim myTypes() As String = {}
        Select Case lstReports.Tag
            Case "Cards"
                reports = {"Сводный список организаций", "OrganizationList.frx", "Карточка организации", "OrganizationCard.frx"}
                myTypes = {"Organization", "Contact"}
            Case "PrivatePersonCards"
                reports = {"Сводный отчет по клиентам", "PrivatePersonList.frx"}
                myTypes = {"PrivatePerson"}
            Case "Services"
                reports = {"Сводный отчет по услугам", "ServicesList.frx"}
                myTypes = {"Service"}
            Case "ServiceSells"
                reports = {"Сводный отчет по продажам услуг", "ServicesSellsList.frx"}
                myTypes = {"ServiceSell"}
            Case "Sells"
                reports = {"Сводный список продаж", "SellsList.frx", "Выручка от продаж товаров", "SellsListProfit.frx", "Товарный чек", "GoodsTicket.frx", "Товарная накладная", "GoodsDoc.frx"}
                myTypes = {"GoodSell"}
            Case "Tasks"
                reports = {"Список задач", "TasksList.frx"}
            Case "Goods"
                reports = {"Сводный список товаров", "GoodsList.frx", "Приходная накладная", "IncommingGoodsList.frx", "Расходная накладная", "OutcommingGoodsList.frx", "Перемещение товара", "MoveGoodsList.frx", "Акт списания товара", "DiscardGoodsList.frx"}
                myTypes = {"Good"}
        End Select

        lstReports.Items.Clear()
        For i As Integer = 0 To UBound(reports) Step 2
            lstReports.Items.Add(reports(i)).SubItems.Add(reports(i + 1))
        Next

        'Мои отчеты нужного типа; отчеты по сотрудникам и скидкам не зависят от выделения и доступны везде
        If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyReports") Then
            For Each TypePath As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\MyReports", FileIO.SearchOption.SearchTopLevelOnly, "*.type")
                Dim myType As String = System.IO.File.ReadAllText(TypePath)
                If myTypes.Contains(myType) Or myType = "Staff" Or myType = "Discount" Then
                    Dim item As ListViewItem = lstReports.Items.Add(System.IO.Path.GetFileNameWithoutExtension(TypePath))
                    item.SubItems.Add(System.IO.Path.GetFileNameWithoutExtension(TypePath) & ".frx")
                    item.Tag = "MyReports"
                End If
            Next
        End If

        ListviewPaint.ColorListviewItems(lstReports)
        If lstReports.Items.Count > 0 Then lstReports.Items(0).Selected = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Окно скрывается на время просмотра или печати
        For Each item As ListViewItem In lstReports.SelectedItems
            Me.Hide()
            If item.Tag = "MyReports" Then
                GenerateMyReport(item.SubItems(1).Text)
            Else
                GenerateReport(item.SubItems(1).Text)
            End If
        Next
        Me.Close()
    End Sub

    Private Sub lstReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.DoubleClick
        btnOK_Click(sender, e)
    End Sub

End Class
