''' <summary>
''' Lets the user pick report templates (.frx files) and open them in the FastReport designer. On
''' load it fills two lists. The first holds built-in templates from the Reports folder beside the
''' executable, shown by a fixed description with the file name kept in a second column. The second
''' holds derived templates from the MyReports folder, shown by file name. The OK button, or a
''' double-click on either list, hides the form, opens the designer for each selected file on the
''' active tab, then closes the form. Selecting a derived template shows text read from a matching
''' .desc file.
''' </summary>
Public Class frmEditReports

    Private Sub frmEditReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Заполнение состава отчетов по умолчанию
        lstReports.Items.Clear()
        Dim Description As String
        Dim FileName As String
        Dim FilePath As String
        ' Only files directly inside Reports are listed; subfolders are not searched.
        For Each FilePath In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Reports", FileIO.SearchOption.SearchTopLevelOnly, "*.frx")

            FileName = My.Computer.FileSystem.GetName(FilePath)

            ' A file whose name matches none of the cases below keeps this default description, so
            ' an unlisted template still appears in the list.
            Description = "Неизвестно"
            Select Case FileName

                Case "GoodsDoc.frx" : Description = "Товарная накладная"
                Case "GoodsList.frx" : Description = "Сводный список товаров"
                Case "GoodsTicket.frx" : Description = "Товарный чек"
                Case "OrganizationCard.frx" : Description = "Карточка организации"
                Case "OrganizationList.frx" : Description = "Сводный список организаций"
                Case "SellsList.frx" : Description = "Сводный список продаж"
                Case "TasksList.frx" : Description = "Список задач"
                Case "IncommingGoodsList.frx" : Description = "Приходная накладная"
                Case "OutcommingGoodsList.frx" : Description = "Расходная накладная"
                Case "MoveGoodsList.frx" : Description = "Перемещение товара"
                Case "DiscardGoodsList.frx" : Description = "Акт списания товара"
                Case "SellsListProfit.frx" : Description = "Выручка от продаж товаров"
                Case "ServicesList.frx" : Description = "Сводный отчет по услугам"
                Case "PrivatePersonList.frx" : Description = "Сводный отчет по клиентам"
                Case "ServicesSellsList.frx" : Description = "Сводный отчет по продажам услуг"
                Case "RewardList.frx" : Description = "Вознаграждение сотрудников"

            End Select

            ' The item text is the description and image index 0 is used; the file name goes into
            ' subitem 1, which btnOK_Click reads back to build the path.
            lstReports.Items.Add(Description, 0)
            lstReports.Items(lstReports.Items.Count - 1).SubItems.Add(FileName)

        Next
        'Заполнение списка производных отчетов
        lstMyReports.Items.Clear()
        ' Makes sure MyReports exists before GetFiles enumerates it; an existing folder is left
        ' untouched.
        System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\MyReports")
        Dim MyFileName As String
        Dim MyFilePath As String
        For Each MyFilePath In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\MyReports", FileIO.SearchOption.SearchTopLevelOnly, "*.frx")
            MyFileName = My.Computer.FileSystem.GetName(MyFilePath)
            lstMyReports.Items.Add(MyFileName, 0)
        Next

        ListviewPaint.ColorListviewItems(lstReports)
        ListviewPaint.ColorListviewItems(lstMyReports)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' One Report instance is reused: each selected file is loaded into it and designed in
        ' turn, and it is disposed when the Using block ends.
        Using Report As New FastReport.Report
            Me.Hide()
            'Открываем стандартные отчеты
            If TabControl1.SelectedIndex = 0 Then
                Dim FileName As String
                Dim intIndex As Integer
                For Each intIndex In lstReports.SelectedIndices
                    FileName = lstReports.Items(intIndex).SubItems(1).Text
                    Report.Load(My.Application.Info.DirectoryPath & "\Reports\" & FileName)
                    Report.Design(True)
                Next
            End If
            'Открываем мои отчеты
            If TabControl1.SelectedIndex = 1 Then
                Dim FileName As String
                Dim intIndex As Integer
                For Each intIndex In lstMyReports.SelectedIndices
                    ' In this list the item text itself is the file name, so subitem 0 is read.
                    FileName = lstMyReports.Items(intIndex).SubItems(0).Text
                    Report.Load(My.Application.Info.DirectoryPath & "\MyReports\" & FileName)
                    Report.Design(True)
                Next
            End If
        End Using
        ' Reached after every selected report has been passed to the designer, so a double-click
        ' also ends the dialog.
        Me.Close()
    End Sub

    Private Sub lstReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.DoubleClick
        ' The double-click reuses the OK path, so it opens every selected item, not only the
        ' clicked one.
        btnOK_Click(sender, e)
    End Sub

    Private Sub lstReports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReports.SelectedIndexChanged

    End Sub

    Private Sub lstMyReports_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstMyReports.MouseDoubleClick
        btnOK_Click(sender, e)
    End Sub

    Private Sub lstMyReports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMyReports.SelectedIndexChanged
        ' Reset first, so an empty selection or one without a description file shows the default
        ' text.
        TextBox1.Text = "Описание отсутствует."
        Dim Description As String
        Try
            For Each objItem As ListViewItem In lstMyReports.SelectedItems
                ' The description file name is made by replacing ".frx", e.g. "Sales.frx" becomes
                ' "Sales.desc"; with several items selected, the last one read is what stays
                ' shown.
                Description = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\MyReports\" & objItem.Text.Replace(".frx", ".desc"))
                TextBox1.Text = Description
            Next
        Catch ex As Exception
            ' A missing or unreadable .desc file ends up here and falls back to the default text.
            TextBox1.Text = "Описание отсутствует."
        End Try
    End Sub

End Class
