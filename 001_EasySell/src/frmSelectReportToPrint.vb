''' <summary>
''' Choice of a report to print or preview. Opened from frmMain (ShowDialog);
''' the caller sets lstReports.Tag (Cards, PrivatePersonCards, Sells, Services, ServiceSells, Tasks; Goods - frmMainStore) and isPrintNeeded.
''' </summary>
Public Class frmSelectReportToPrint

    'The window is not destroyed between shows, so the list is rebuilt on each show
    Private Sub frmSelectReportToPrint_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub

        'Standard reports (Reports) for the calling window's list: name, file name
        Dim reports() As String = {}
        'Types of my reports (MyReports\*.type, written by frmReportWizard) for this list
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

        'My reports of the right type; the staff and discount reports do not depend on the selection and are available everywhere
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
        'The window is hidden during preview or printing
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
