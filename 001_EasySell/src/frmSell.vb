''' <summary>
''' Runs a sale wizard. On load it fills the type, group and employee lists, the organization list
''' from myCards and the goods list from myGoods. The user types a quantity into a goods row through
''' the floating TextBox1 editor, and the totals are recomputed from the card discount plus the
''' dated per-good discounts. On the last page a summary is shown, and the final Next saves one sell
''' record per good with a non-zero quantity. Row i of lstGoods must stay matched to myGoods(i), and
''' row i of lstOrganizations to myCards(i), because several handlers index those lists by row
''' position.
''' </summary>
Public Class frmSell
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub frmSell_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Типы
        cmbTypes.Items.Clear()
        For i = 0 To myTypes.Count - 1
            cmbTypes.Items.Add(myTypes(i).Name)
        Next
        cmbTypes.Items.Add("Все")
        ' "Все" is added last and selected, so the type filter starts out matching every good.
        cmbTypes.SelectedIndex = cmbTypes.Items.Count - 1
        'Группы
        cmbGroups.Items.Clear()
        For i = 0 To myGroups.Count - 1
            cmbGroups.Items.Add(myGroups(i).Name)
        Next
        cmbGroups.Items.Add("Все")
        cmbGroups.SelectedIndex = cmbGroups.Items.Count - 1
        'Кадры
        cmbEmployee.Items.Clear()
        ' The Tag keeps employee IDs in combo-box order, each followed by "#", and GetIDFromTag
        ' later reads the ID back by selected index.
        cmbEmployee.Tag = ""
        For i = 0 To myStaff.Count - 1
            cmbEmployee.Items.Add(myStaff(i).Surname + " " + myStaff(i).Name + " " + myStaff(i).MiddleName)
            cmbEmployee.Tag += myStaff(i).ID.ToString + "#"
        Next
        lstOrganizations.Items.Clear()
        ' A private-person card shows the full name of the first contact whose OrganizationID
        ' equals the card ID; if no contact matches, the name comes from a fresh contact instance.
        ' Any other card shows its Organization text.
        For i = 0 To myCards.Count - 1
            Select Case myCards(i).Organization
                Case "PRIVATEPERSON"
                    Dim contactTmp As New contact
                    For j = 0 To myContacts.Count - 1
                        If myContacts(j).OrganizationID = myCards(i).ID Then
                            contactTmp = myContacts(j)
                            Exit For
                        End If
                    Next
                    lstOrganizations.Items.Add(myCards(i).ID)
                    lstOrganizations.Items(lstOrganizations.Items.Count - 1).SubItems.Add(contactTmp.Surname + " " + contactTmp.Name + " " + contactTmp.MiddleName)
                Case Else
                    lstOrganizations.Items.Add(myCards(i).ID)
                    lstOrganizations.Items(lstOrganizations.Items.Count - 1).SubItems.Add(myCards(i).Organization)
            End Select
        Next
        ColorListviewItems(lstOrganizations)
        'Товары
        RefreshGoodList()
        Dim k = 0
        ' Pumps pending messages until myGoods has entries. After 10001 empty passes it warns that
        ' there are no goods and carries on.
        Do Until myGoods.Count > 0
            k += 1
            My.Application.DoEvents()
            If k > 10000 Then
                MsgBox("Отсутствуют товары. Пожалуйста, добавьте товары перед созданием продажи.", vbExclamation)
                Exit Do
            End If
        Loop
        'Заполняем список товаров
        lstGoods.Items.Clear()
        ' Column layout used throughout the form: 0 ID, 1 Name, 2 quantity to sell (starts at
        ' "0"), 3 remaining stock, 4 Dimension, 5 Price, 6 SellPrice, 7 Provider, 8 Type, 9 URL,
        ' 10 Store, 11 Artikel.
        For i = 0 To myGoods.Count - 1
            lstGoods.Items.Add(myGoods(i).ID)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Name)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add("0")
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Quantity)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Dimension)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Price)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).SellPrice)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Provider)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Type)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).URL)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Store)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Artikel)
        Next
        ColorListviewItems(lstGoods)
        If lstGoods.Items.Count > 0 Then
            lstGoods.Items(0).Selected = True
            ' Next stays disabled until an organization row is selected; the lstOrganizations
            ' selection handler turns it back on.
            btnNext.Enabled = False
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Page 2 is the summary page, so pressing Next there saves the sale instead of moving on.
        If WizardPages1.SelectedIndex = 2 Then
            Dim iID As Integer = 0
            ' Column 0 holds the card ID. With several rows selected, the last one read wins.
            For Each i As Integer In lstOrganizations.SelectedIndices
                iID = lstOrganizations.Items(i).SubItems(0).Text
            Next
            ' Built from the current date-time string with spaces, colons and dots removed, then
            ' read by Val. Every row saved in this pass shares this ID, which groups them as one
            ' sale.
            Dim newID As Long = Val(Now.ToString.Replace(" ", "").Replace(":", "").Replace(".", ""))
            For i = 0 To lstGoods.Items.Count - 1
                If Val(lstGoods.Items(i).SubItems(2).Text) <> 0 Then
                    Dim newSell = New sell With {.ID = newID,
                                               .GoodID = lstGoods.Items(i).SubItems(0).Text,
                                               .OrganizationID = iID,
                                               .Name = lstGoods.Items(i).SubItems(1).Text,
                                               .Provider = lstGoods.Items(i).SubItems(7).Text,
                                               .Type = lstGoods.Items(i).SubItems(8).Text,
                                               .URL = lstGoods.Items(i).SubItems(9).Text}
                    Dim iIndex As Integer
                    ' Takes the first selected row index. It indexes myCards directly, which
                    ' relies on the organization rows matching myCards order.
                    For Each iIndex In lstOrganizations.SelectedIndices
                        Exit For
                    Next
                    ' Both percentages are taken off the base SellPrice and summed, not
                    ' compounded. With SellPrice 200, a 10% card discount and one active 5% good
                    ' discount, the price is 200 - 20 - 10 = 170.
                    Dim dPrice As Decimal = Val(lstGoods.Items(i).SubItems(6).Text) - Val(lstGoods.Items(i).SubItems(6).Text) * myCards(iIndex).Discount / 100
                    For j = 0 To myDiscounts.Count - 1
                        ' A discount counts when it is for goods, is for every card (CardID 0) or
                        ' for this card, targets this good, and its Amount threshold is at most
                        ' the quantity sold.
                        If (myDiscounts(j).ProductOrService = "Goods") AndAlso
                            ((myDiscounts(j).CardID = 0) Or
                             (myDiscounts(j).CardID = iID)) AndAlso
                            (myDiscounts(j).ProductOrServiceID = Val(lstGoods.Items(i).SubItems(0).Text)) AndAlso
                            (myDiscounts(j).Amount <= Val(lstGoods.Items(i).SubItems(2).Text)) Then

                            Dim dteStart As Date = CDate(myDiscounts(j).StartDate)
                            Dim dteEnd As Date = CDate(myDiscounts(j).EndDate)
                            ' Both ends are inclusive and compared against today's date only.
                            If dteStart <= Now.Date And Now.Date <= dteEnd Then
                                dPrice = dPrice - Val(lstGoods.Items(i).SubItems(6).Text) * myDiscounts(j).Discount / 100
                            End If
                        End If
                    Next
                    dPrice = Math.Round(dPrice, 2)
                    ' Written with two decimals and a dot separator whatever the culture, e.g. 170
                    ' becomes "170.00".
                    newSell.Price = dPrice.ToString("0.00").Replace(",", ".")
                    newSell.Dimension = lstGoods.Items(i).SubItems(4).Text
                    newSell.Quantity = lstGoods.Items(i).SubItems(2).Text
                    newSell.DateTime = dtpSellDateTime.Value.ToShortDateString
                    newSell.Comment = txtComment.Text
                    newSell.Store = lstGoods.Items(i).SubItems(10).Text
                    ' The ID comes back as text from the employee tag, or Nothing when no employee
                    ' is selected.
                    newSell.EmployeeID = GetIDFromTag(cmbEmployee.SelectedIndex, cmbEmployee.Tag)
                    mySells.Add(newSell)
                    Call AddSellToDataBase(newSell)
                End If
            Next
            Me.Close()
            Exit Sub
        End If

        WizardPages1.SelectedIndex += 1
        btnBack.Enabled = True
        If WizardPages1.SelectedIndex = 2 Then
            ' Each selected organization rebuilds the summary from scratch, so with several
            ' selected the last one's figures remain.
            For Each i As Integer In lstOrganizations.SelectedIndices
                txtOrganization.Text = lstOrganizations.Items(i).SubItems(1).Text
                txtSummaryResult.Text = txtResultWithDiscount.Text
                lstSummary.Items.Clear()
                Dim iIndex = 1
                For j = 0 To lstGoods.Items.Count - 1
                    If Val(lstGoods.Items(j).SubItems(2).Text) <> 0 Then
                        lstSummary.Items.Add(iIndex.ToString)
                        lstSummary.Items(lstSummary.Items.Count - 1).SubItems.Add(lstGoods.Items(j).SubItems(1).Text)
                        lstSummary.Items(lstSummary.Items.Count - 1).SubItems.Add(lstGoods.Items(j).SubItems(2).Text)
                        ' Same pricing rule as the save path, but here i is the organization row
                        ' index and the card's own ID is matched against CardID.
                        Dim dPrice As Decimal = Val(lstGoods.Items(j).SubItems(6).Text) - Val(lstGoods.Items(j).SubItems(6).Text) * myCards(i).Discount / 100
                        For k = 0 To myDiscounts.Count - 1
                            If (myDiscounts(k).ProductOrService = "Goods") AndAlso
                                ((myDiscounts(k).CardID = 0) Or
                                 (myDiscounts(k).CardID = myCards(i).ID)) AndAlso
                                (myDiscounts(k).ProductOrServiceID = Val(lstGoods.Items(j).SubItems(0).Text)) AndAlso
                                (myDiscounts(k).Amount <= Val(lstGoods.Items(j).SubItems(2).Text)) Then

                                Dim dteStart As Date = CDate(myDiscounts(k).StartDate)
                                Dim dteEnd As Date = CDate(myDiscounts(k).EndDate)
                                If dteStart <= Now.Date And Now.Date <= dteEnd Then
                                    dPrice = dPrice - Val(lstGoods.Items(j).SubItems(6).Text) * myDiscounts(k).Discount / 100
                                End If
                            End If
                        Next
                        dPrice = Math.Round(dPrice, 2)
                        lstSummary.Items(lstSummary.Items.Count - 1).SubItems.Add(dPrice.ToString.Replace(",", "."))
                        ' Line total is the rounded unit price times the quantity, shown with a
                        ' dot separator.
                        lstSummary.Items(lstSummary.Items.Count - 1).SubItems.Add(CDbl(dPrice * Val(lstGoods.Items(j).SubItems(2).Text)).ToString.Replace(",", "."))
                        iIndex += 1
                    End If
                Next
                ColorListviewItems(lstSummary)
            Next
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        WizardPages1.SelectedIndex -= 1
        ' Page 0 is the first page, so Back is disabled there.
        If WizardPages1.SelectedIndex = 0 Then
            btnBack.Enabled = False
        End If
    End Sub
    Private Sub lstOrganizations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOrganizations.SelectedIndexChanged
        btnNext.Enabled = True
    End Sub

    ''' <summary>
    ''' Set by Esc in the editor. TextBox1_LostFocus reads it to drop the edit, then resets it.
    ''' </summary>
    Dim bCancelEdit As Boolean

    Private Sub BeginEditListItem(ByVal iTm As ListViewItem, ByVal SubItemIndex As Integer)
        Dim p As Point = iTm.SubItems.Item(SubItemIndex).Bounds.Location

        ' Fakes a left click at the sub-item's top-left corner so that MouseClick places the
        ' editor over that cell, as if the user had clicked it.
        Call lstGoods_MouseClick(lstGoods, New MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0))
    End Sub

    Private Sub lstGoods_KeyDown(sender As Object, e As KeyEventArgs) Handles lstGoods.KeyDown
        If lstGoods.SelectedItems.Count = 0 Then Exit Sub

        Select Case e.KeyCode
            Case Keys.F2
                e.Handled = True
                BeginEditListItem(lstGoods.SelectedItems(0), 2)
        End Select
    End Sub

    ''' <summary>
    ''' The row and cell under edit. MouseClick sets them, and TextBox1_LostFocus writes the
    ''' accepted value into CurrentSB.
    ''' </summary>
    Dim CurrentItem As ListViewItem
    Dim CurrentSB As ListViewItem.ListViewSubItem

    Private Sub lstGoods_MouseClick(sender As Object, e As MouseEventArgs) Handles lstGoods.MouseClick
        CurrentItem = lstGoods.GetItemAt(e.X, e.Y)
        If CurrentItem Is Nothing Then Exit Sub

        CurrentSB = CurrentItem.GetSubItemAt(e.X, e.Y)
        Dim icol As Integer = CurrentItem.SubItems.IndexOf(CurrentSB)

        Dim l As Integer, h As Integer

        ' Only column 2, the quantity to sell, opens the editor. Clicks on other columns do
        ' nothing.
        Select Case icol
            Case 2
                If icol = 0 Then 'Первая колонка
                    CurrentItem.BeginEdit()
                    Exit Sub
                End If

                l = CurrentSB.Bounds.Left + 2
                h = CurrentSB.Bounds.Width

                With TextBox1
                    ' Cell bounds are relative to the list view, so the list's own Left and Top
                    ' are added to place the box over the cell in the parent container.
                    .SetBounds(l + lstGoods.Left, CurrentSB.Bounds.Top + lstGoods.Top, h, CurrentSB.Bounds.Height)
                    .Text = CurrentSB.Text

                    .Show()
                    .Focus()
                End With

        End Select
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Searches start at three characters. Goods with an entered quantity keep their rows at the
        ' top of the rebuilt list, and the goods found follow with "0".
        If txtSearch.Text.Length < 3 Then Exit Sub
        Dim enteredRows = lstGoods.Items.Cast(Of ListViewItem)().Where(Function(r) Val(r.SubItems(2).Text) <> 0).ToList()
        ' Row indexes are mapped to myGoods before the refresh, so this depends on rows still
        ' matching myGoods at this point.
        Dim enteredGoods = enteredRows.Select(Function(r) myGoods(r.Index)).ToList()
        RefreshGoodListWithSearch(txtSearch.Text)

        Dim i = 0
        Do Until myGoods.Count > 0
            i += 1
            My.Application.DoEvents()
            If i > 10000 Then
                MsgBox("Отсутствуют товары. Пожалуйста, добавьте товары перед созданием продажи.", vbExclamation)
                Exit Do
            End If
        Loop
        ' Entered goods are moved to the front of myGoods, with duplicates removed, so that
        ' myGoods(i) lines up with row i again after the kept rows are put back first.
        myGoods.RemoveAll(Function(g) enteredGoods.Any(Function(k) k.ID = g.ID))
        myGoods.InsertRange(0, enteredGoods)
        'Заполняем список товаров
        lstGoods.Items.Clear()
        lstGoods.Items.AddRange(enteredRows.ToArray())
        ' Starts after the kept rows, because myGoods positions up to that count now hold the
        ' goods already re-added.
        For i = enteredRows.Count To myGoods.Count - 1
            lstGoods.Items.Add(myGoods(i).ID)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Name)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add("0")
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Quantity)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Dimension)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Price)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).SellPrice)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Provider)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Type)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).URL)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Store)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(myGoods(i).Artikel)
        Next
        ColorListviewItems(lstGoods)

        'Ищем новый элемент
        lstGoods.SelectedItems.Clear()
        For i = 0 To lstGoods.Items.Count - 1
            ' Case-insensitive match on name or on column 11 (Artikel); the first match is
            ' selected and scrolled into view.
            If UCase(lstGoods.Items(i).SubItems(1).Text).Contains(UCase(txtSearch.Text)) Or
                UCase(lstGoods.Items(i).SubItems(11).Text).Contains(UCase(txtSearch.Text)) Then
                lstGoods.Items(i).Selected = True
                lstGoods.Items(i).EnsureVisible()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub txtSearchOrganization_TextChanged(sender As Object, e As EventArgs) Handles txtSearchOrganization.TextChanged
        'Ищем новый элемент
        lstOrganizations.SelectedItems.Clear()
        For i = 0 To lstOrganizations.Items.Count - 1
            ' Selects the first organization whose name contains the text, ignoring case. An empty
            ' text matches the first row.
            If UCase(lstOrganizations.Items(i).SubItems(1).Text).Contains(UCase(txtSearchOrganization.Text)) Then
                lstOrganizations.Items(i).Selected = True
                lstOrganizations.Items(i).EnsureVisible()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the tag on "#" and returns the entry at the given position, skipping blank entries
    ''' such as the one after the trailing "#". For example, tag "5#9#" with index 1 returns "9". An
    ''' index with no entry, including -1, returns Nothing.
    ''' </summary>
    Private Function GetIDFromTag(index As Integer, tag As String) As Object
        Dim tmpTags As String() = Split(tag, "#")
        For i = 0 To UBound(tmpTags)
            If String.IsNullOrWhiteSpace(tmpTags(i)) Then Continue For
            If i = index Then Return tmpTags(i)
        Next
        Return Nothing
    End Function

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            ' Enter commits and Esc cancels. Hiding the focused box raises LostFocus, where the
            ' edit is applied or dropped.
            Case Chr(13)
                bCancelEdit = False
                e.Handled = True
                TextBox1.Hide()
            Case Chr(27)
                bCancelEdit = True
                e.Handled = True
                TextBox1.Hide()
        End Select
    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        For Each i As Integer In lstGoods.SelectedIndices
            ' A quantity above the stock of the good is replaced by the full stock. The stock
            ' column is updated here even when the edit is cancelled.
            If Val(TextBox1.Text.Replace(",", ".")) > Val(myGoods(i).Quantity) Then
                TextBox1.Text = myGoods(i).Quantity
            End If
            lstGoods.Items(i).SubItems(3).Text = (Val(myGoods(i).Quantity) - Val(TextBox1.Text.Replace(",", "."))).ToString.Replace(",", ".")
        Next

        TextBox1.Hide()

        ' Only an accepted, non-blank, numeric entry is written to the cell and triggers a
        ' recount; non-numeric text shows a warning and leaves the cell unchanged.
        If bCancelEdit = False Then
            If TextBox1.Text.Trim <> "" Then
                If IsNumeric(TextBox1.Text) = False Then 'ошибка
                    MsgBox("Пожалуйста, укажите число.", vbExclamation)
                    Exit Sub
                End If
                CurrentSB.Text = TextBox1.Text.Replace(",", ".")
                Dim dFullSumm As Double = 0
                Dim dAfterDiscountSumm As Double = 0
                ' Recomputes both totals over every row: the full sum is quantity times SellPrice,
                ' and the discounted sum subtracts the card percentage and each active matching
                ' good discount, all taken from the undiscounted line amount.
                For i = 0 To lstGoods.Items.Count - 1
                    dFullSumm += Val(lstGoods.Items(i).SubItems(2).Text) * Val(lstGoods.Items(i).SubItems(6).Text)
                    Dim iID As Integer
                    ' Takes the first selected organization index and uses it as a myCards index;
                    ' with none selected it stays 0.
                    For Each j As Integer In lstOrganizations.SelectedIndices
                        iID = j
                        Exit For
                    Next
                    dAfterDiscountSumm += Val(lstGoods.Items(i).SubItems(2).Text) * Val(lstGoods.Items(i).SubItems(6).Text) - Val(lstGoods.Items(i).SubItems(2).Text) * Val(lstGoods.Items(i).SubItems(6).Text) * myCards(iID).Discount / 100
                    For j = 0 To myDiscounts.Count - 1
                        If (myDiscounts(j).ProductOrService = "Goods") AndAlso
                            ((myDiscounts(j).CardID = 0) Or
                             (myDiscounts(j).CardID = myCards(iID).ID)) AndAlso
                            (myDiscounts(j).ProductOrServiceID = Val(lstGoods.Items(i).SubItems(0).Text)) AndAlso
                            (myDiscounts(j).Amount <= Val(lstGoods.Items(i).SubItems(2).Text)) Then
                            Dim dteStart As Date = CDate(myDiscounts(j).StartDate)
                            Dim dteEnd As Date = CDate(myDiscounts(j).EndDate)
                            If dteStart <= Now.Date And Now.Date <= dteEnd Then
                                dAfterDiscountSumm -= Val(lstGoods.Items(i).SubItems(2).Text) * Val(lstGoods.Items(i).SubItems(6).Text) * myDiscounts(j).Discount / 100
                            End If
                        End If
                    Next
                Next
                ' Only the discounted total is rounded to two places; the full total is shown as
                ' computed.
                dAfterDiscountSumm = Math.Round(dAfterDiscountSumm, 2)
                txtResult.Text = dFullSumm.ToString.Replace(",", ".")
                txtResultWithDiscount.Text = dAfterDiscountSumm.ToString.Replace(",", ".")
            End If
        Else
            ' Clears the cancel flag so the next edit is accepted by default.
            bCancelEdit = False
        End If

        lstGoods.Focus()
    End Sub

    ''' <summary>
    ''' Fires on type changes. It resets the row colours, then highlights every good whose Type
    ''' contains the selected name. "Все" is reduced to an empty string, which every Type contains,
    ''' so all rows are highlighted.
    ''' </summary>
    Private Sub cmbGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTypes.SelectedIndexChanged
        ColorListviewItems(lstGoods)
        If lstGoods.Items.Count > 0 Then
            For i = 0 To myGoods.Count - 1
                If myGoods(i).Type.Contains(cmbTypes.SelectedItem.ToString.Replace("Все", "")) Then
                    ' Row i is taken to be myGoods(i), which the search handler keeps true by
                    ' reordering myGoods.
                    lstGoods.Items(i).EnsureVisible()
                    lstGoods.Items(i).BackColor = System.Drawing.SystemColors.Info
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same highlighting for organizations, matching myCards Group against the selected group. It
    ''' uses row i for myCards(i), and "Все" again matches every card.
    ''' </summary>
    Private Sub cmbGoups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroups.SelectedIndexChanged
        ColorListviewItems(lstOrganizations)
        If lstOrganizations.Items.Count > 0 Then
            For i = 0 To myCards.Count - 1
                If myCards(i).Group.Contains(cmbGroups.SelectedItem.ToString.Replace("Все", "")) Then
                    lstOrganizations.Items(i).EnsureVisible()
                    lstOrganizations.Items(i).BackColor = System.Drawing.SystemColors.Info
                End If
            Next
        End If
    End Sub

    Private Sub lstGoods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGoods.SelectedIndexChanged

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
