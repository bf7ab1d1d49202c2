Imports System.IO
Imports System.Text

''' <summary>
''' "Склад" (Store) module: goods list. Opened from frmMain and frmMainAdmin (Dispose, Show);
''' ParseDataSet (ExchangeProcedures.vb) fills lstGoods, txtSearchGoods shows the search string.
''' </summary>
Public Class frmMainStore

    Private Sub frmMainStore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim EndApp As MsgBoxResult
        EndApp = MsgBox("Вы действительно хотите закрыть приложение?", 4 + 32)
        If EndApp = MsgBoxResult.No Then
            e.Cancel = True
        Else
            frmStartUp.Close()
        End If
    End Sub

    Private Sub frmMainStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        'Groups and branches for the good's card, company details for the price tags
        RefreshTypes()
        RefreshStores()
        SendCommand("SELECT * FROM OrganizationCredits;")
        RefreshGoodList()
    End Sub

    ''' <summary>
    ''' Disposing the default instance makes the next ShowDialog build a fresh form.
    ''' </summary>
    Private Sub btnGoodGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoodGroups.Click
        frmTypes.Dispose()
        frmTypes.ShowDialog()
    End Sub
    Private Sub btnNewGood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGood.Click
        If Not myRules.GoodsAdd Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' In demo mode at most 15 goods can be added, unless the server is localhost.
        If Demo And myGoods.Count >= 15 And LCase(serverIP) <> "localhost" Then
            MsgBox("Вы работаете в демонстрационном режиме. Максимальное число товаров равно пятнадцати. Приобретите программу, чтобы снять это ограничение.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim i, j As Integer
        ' Disposed first so the combo boxes are filled on a new form instance.
        frmGood.Dispose()
        frmGood.cmbGroup.Items.Clear()
        If Not myTypes Is Nothing Then
            For i = 0 To myTypes.Count - 1
                frmGood.cmbGroup.Items.Add(myTypes.Item(i).Name)
            Next
        End If
        frmGood.cmbStore.Items.Clear()
        If Not myStores Is Nothing Then
            For j = 0 To myStores.Count - 1
                frmGood.cmbStore.Items.Add(myStores.Item(j).Name)
            Next
        End If
        frmGood.Text = "Новый товар"
        Call frmGood.ShowDialog()
    End Sub

    Private Sub btnEditGood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditGood.Click, lstGoods.DoubleClick
        If Not myRules.GoodsEdit Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For Each i As Integer In lstGoods.SelectedIndices
            selectedGoodID = Val(lstGoods.Items(i).SubItems(0).Text)
            For Each good As good In myGoods
                If good.ID = selectedGoodID Then
                    frmGood.Dispose()
                    With frmGood
                        .cmbGroup.Items.Clear()
                        For Each t As type In myTypes
                            .cmbGroup.Items.Add(t.Name)
                        Next
                        .cmbStore.Items.Clear()
                        For Each s As store In myStores
                            .cmbStore.Items.Add(s.Name)
                        Next
                        .txtName.Text = good.Name
                        .txtPrice.Text = good.Price
                        .txtSellPrice.Text = good.SellPrice
                        .txtDimension.Text = good.Dimension
                        .cmbGroup.SelectedItem = good.Type
                        .txtProvider.Text = good.Provider
                        .txtQuantity.Text = good.Quantity
                        .txtURL.Text = good.URL
                        .cmbStore.SelectedItem = good.Store
                        .txtArtikel.Text = good.Artikel
                        .txtDescription.Text = good.Description
                        'Images: "date#name#" pairs, as frmGood writes them
                        Dim attachments() As String = Split(good.Attachment, "#")
                        For k As Integer = 0 To UBound(attachments) - 1 Step 2
                            If Not attachments(k) = "" Then
                                .lstAttachments.Items.Add(attachments(k))
                                .lstAttachments.Items(.lstAttachments.Items.Count - 1).SubItems.Add(attachments(k + 1))
                            End If
                        Next
                        ColorListviewItems(.lstAttachments)
                        .Text = "Редактирование товара"
                        .ShowDialog()
                    End With
                    Exit For
                End If
            Next
        Next
        'frmGood changes the database and myGoods, but not the list's rows
        RefreshGoodList()
    End Sub

    Private Sub btnDeleteGood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGood.Click
        If Not myRules.GoodsDelete Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DeleteGoodFromDataBase()
    End Sub
    Private Sub lstGoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGoods.SelectedIndexChanged
    End Sub
    Private Sub btnRefersh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefersh.Click
        RefreshGoodList()
    End Sub

    Private Sub ToolStripTextBox1_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ToolStripTextBox1.KeyUp
        lstGoods.SelectedItems.Clear()
        For i = 0 To lstGoods.Items.Count - 1
            With lstGoods
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox1.Text)) Then .Items(i).Selected = True : .Items(i).EnsureVisible()
            End With
        Next
    End Sub

    Private Sub btnLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabels.Click
        frmLabels.Dispose()
        frmLabels.ShowDialog()
    End Sub

    Private Sub btnSearchImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchImages.Click
        frmSearchImages.Dispose()
        For Each i As Integer In lstGoods.SelectedIndices
            frmSearchImages.lstGoods.Items.Add(CType(lstGoods.Items(i).Clone(), ListViewItem)).Selected = False
        Next
        frmSearchImages.ShowDialog()
    End Sub

    Private Sub btnPreviewGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewGoods.Click
        If lstGoods.SelectedItems.Count = 0 Then
            For i = 0 To lstGoods.Items.Count - 1
                lstGoods.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "Goods"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub btnPrintGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintGoods.Click
        If lstGoods.SelectedItems.Count = 0 Then
            For i = 0 To lstGoods.Items.Count - 1
                lstGoods.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = True
        frmSelectReportToPrint.lstReports.Tag = "Goods"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        Me.Close()
    End Sub

    Private Sub ПродажиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПродажиToolStripMenuItem.Click
        If LeaveModule(Me, "Store", myRules.Sells) Then frmMain.Dispose() : frmMain.Show()
    End Sub

    Private Sub АукционыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АукционыToolStripMenuItem.Click
        If LeaveModule(Me, "Store", myRules.Auctions) Then frmMainAuctions.Dispose() : frmMainAuctions.Show()
    End Sub

    Private Sub СтатистикаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СтатистикаToolStripMenuItem.Click
        If LeaveModule(Me, "Store", myRules.Statistic) Then frmMainStatistic.Dispose() : frmMainStatistic.Show()
    End Sub

    Private Sub ФинансыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ФинансыToolStripMenuItem.Click
        If LeaveModule(Me, "Store", myRules.Finances) Then frmMainFinances.Dispose() : frmMainFinances.Show()
    End Sub

    Private Sub АдминистрированиеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АдминистрированиеToolStripMenuItem.Click
        If LeaveModule(Me, "Store", myRules.Administrator) Then frmMainAdmin.Dispose() : frmMainAdmin.Show()
    End Sub

End Class
