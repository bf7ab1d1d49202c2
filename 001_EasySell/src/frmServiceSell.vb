''' <summary>
''' Records a sale of services, together with the services and goods they use, against one client
''' card through a wizard. On load it fills the filter combos, the employee combo, the client list
''' and the service list from the shared global collections. The user types quantities into column 2
''' of lstServices through the overlaid TextBox1, opened by a click or F2, and each committed edit
''' recomputes the plain and discounted totals. Moving onto page 2 builds summary lists of the
''' chosen services and of the sub-services and goods in each service's Resources text, each priced
''' with the card discount and any date-valid discount rules. Pressing Next on page 2 turns every
''' summary row into a record in the in-memory lists and the database, all sharing one time-derived
''' ID, then closes the form.
''' </summary>
Public Class frmServiceSell
    ''' <summary>
    ''' Set by TextBox1_KeyPress when Escape is pressed so that TextBox1_LostFocus skips applying
    ''' the edit; LostFocus clears it again afterwards.
    ''' </summary>
    Dim bCancelEdit As Boolean
    ''' <summary>
    ''' The sub-item under the last click in lstServices; TextBox1_LostFocus writes the committed
    ''' value into it.
    ''' </summary>
    Dim CurrentSB As ListViewItem.ListViewSubItem
    Dim CurrentItem As ListViewItem

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmServiceSell_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' LastCard is used only as a spin counter for the waiting loops further down.
        Dim i, j, counter, counter2, counter3, LastCard As Integer
        Dim OrgContact As contact


        cmbTypes.Items.Clear()


        For counter = 0 To myServiceTypes.Count - 1
            cmbTypes.Items.Add(myServiceTypes.Item(counter).Name)
        Next
        ' The "Все" entry is added after all real types and selected, so the combo opens on it;
        ' cmbTypes_SelectedIndexChanged strips this text before matching.
        cmbTypes.Items.Add("Все")
        cmbTypes.SelectedIndex = cmbTypes.Items.Count - 1

        cmbGroups.Items.Clear()

        For counter2 = 0 To myGroups.Count - 1
            cmbGroups.Items.Add(myGroups.Item(counter2).Name)
        Next
        cmbGroups.Items.Add("Все")
        cmbGroups.SelectedIndex = cmbGroups.Items.Count - 1

        ' Tag collects the staff IDs joined by "#" in the same order as the combo items, so
        ' GetIDFromTag can turn SelectedIndex into an ID; IDs 5 and 9 give "5#9#".
        cmbEmployee.Tag = ""
        For counter3 = 0 To myStaff.Count - 1
            cmbEmployee.Items.Add(myStaff.Item(counter3).Surname & " " & myStaff.Item(counter3).Name & " " & myStaff.Item(counter3).MiddleName)
            cmbEmployee.Tag = cmbEmployee.Tag + myStaff.Item(counter3).ID.ToString + "#"
        Next

        lstOrganizations.Items.Clear()

        ' Rows are added in myCards order, so a row index in lstOrganizations is also an index
        ' into myCards, which btnNext_Click, TextBox1_LostFocus and cmbGroups_SelectedIndexChanged
        ' rely on.
        For i = 0 To myCards.Count - 1
            Select Case myCards.Item(i).Organization
                Case "PRIVATEPERSON"
                    ' A blank contact keeps the name column filled even when no contact belongs to
                    ' this card.
                    OrgContact = New contact
                    ' The first contact whose OrganizationID equals the card ID supplies the
                    ' displayed name.
                    For j = 0 To myContacts.Count - 1
                        If myContacts.Item(j).OrganizationID = myCards.Item(i).ID Then
                            OrgContact = myContacts.Item(j)
                            Exit For
                        End If
                    Next
                    lstOrganizations.Items.Add(myCards.Item(i).ID)
                    lstOrganizations.Items.Item(lstOrganizations.Items.Count - 1).SubItems.Add(OrgContact.Surname & " " & OrgContact.Name & " " & OrgContact.MiddleName)
                Case Else
                    lstOrganizations.Items.Add(myCards.Item(i).ID)
                    lstOrganizations.Items.Item(lstOrganizations.Items.Count - 1).SubItems.Add(myCards.Item(i).Organization)
            End Select

        Next
        ColorListviewItems(lstOrganizations)

        ' After the refresh, the loop keeps processing pending window messages until myServices
        ' has items or the counter passes 10000; then it warns and carries on with whatever the
        ' list holds.
        RefreshServiceList()
        LastCard = 0
        Do While myServices.Count = 0
            LastCard += 1
            Application.DoEvents()
            If LastCard > 10000 Then
                MsgBox("Отсутствуют услуги. Пожалуйста, добавьте услуги перед созданием продажи.", MsgBoxStyle.Exclamation)
                Exit Do
            End If
        Loop

        ' Same wait for goods, but it gives up silently, since goods are only needed for resource
        ' lines on the summary page.
        RefreshGoodList()
        LastCard = 0
        Do While myGoods.Count = 0
            LastCard += 1
            Application.DoEvents()
            If LastCard > 10000 Then
                Exit Do
            End If
        Loop

        lstServices.Items.Clear()

        ' Columns are 0 ID, 1 name, 2 quantity starting at "0", 3 price, 4 type, 5 store; rows
        ' follow myServices order, which cmbTypes_SelectedIndexChanged relies on.
        For i = 0 To myServices.Count - 1
            lstServices.Items.Add(myServices.Item(i).ID)
            lstServices.Items.Item(lstServices.Items.Count - 1).SubItems.Add(myServices.Item(i).Name)
            lstServices.Items.Item(lstServices.Items.Count - 1).SubItems.Add("0")
            lstServices.Items.Item(lstServices.Items.Count - 1).SubItems.Add(myServices.Item(i).Price)
            lstServices.Items.Item(lstServices.Items.Count - 1).SubItems.Add(myServices.Item(i).Type)
            lstServices.Items.Item(lstServices.Items.Count - 1).SubItems.Add(myServices.Item(i).Store)
        Next
        ColorListviewItems(lstServices)
        ' The first service row is preselected, and Next stays disabled until a client row is
        ' selected.
        If lstServices.Items.Count > 0 Then
            lstServices.Items(0).Selected = True
            btnNext.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Linear search that compares each service's ID with the given text and returns the first
    ''' match, or Nothing when none matches; callers get an untyped result.
    ''' </summary>
    Private Function GetServiceByID(ByVal ID As String)
        Dim i As Integer

        For i = 0 To myServices.Count - 1
            If myServices.Item(i).ID = ID Then
                Return myServices.Item(i)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Same search over myGoods, returning the first good with a matching ID or Nothing.
    ''' </summary>
    Private Function GetGoodsByID(ByVal ID As String)
        Dim i As Integer

        For i = 0 To myGoods.Count - 1
            If myGoods.Item(i).ID = ID Then
                Return myGoods.Item(i)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' On page 2 this commits the sale; on earlier pages it advances the wizard, and entering page
    ''' 2 builds the summaries.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim j As Integer = 0
        If Me.WizardPages1.SelectedIndex = 2 Then
            ' j ends up as the card ID in column 0 of the last selected client row and becomes
            ' OrganizationID on every record written below.
            For Each i As Integer In lstOrganizations.SelectedIndices
                j = lstOrganizations.Items(i).SubItems(0).Text
            Next
            ' The current date-time text, with spaces, colons and dots removed, is read by Val to
            ' form one number; every record from this commit shares it.
            Dim ID As Long = Val(Date.Now.ToString.Replace(" ", "").Replace(":", "").Replace(".", ""))
            Dim counter, counter2 As Integer
            ' Summary rows hold 0 ID, 1 name, 2 quantity, 3 unit price after discounts, 4 line
            ' total; each goods row becomes one sell record.
            For counter = 0 To lstGoodsSummary.Items.Count - 1
                Dim NewSell As New sell
                With NewSell
                    Dim LocaleIndex As Integer
                    For Each LocaleIndex In lstOrganizations.SelectedIndices
                        Exit For
                    Next
                    Dim SellGood As New good
                    For counter2 = 0 To myGoods.Count - 1
                        ' Matching uses Val of column 0; when no good matches, SellGood stays a
                        ' new good with default fields.
                        If Val(lstGoodsSummary.Items.Item(counter).SubItems(0).Text) = myGoods.Item(counter2).ID Then
                            SellGood = myGoods.Item(counter2)
                            Exit For
                        End If
                    Next
                    .ID = ID
                    .GoodID = SellGood.ID
                    .OrganizationID = j
                    .Name = SellGood.Name
                    .Provider = SellGood.Provider
                    .Type = SellGood.Type
                    .URL = SellGood.URL
                    ' The summary price (column 3) already has the card discount and the
                    ' active discounts taken off.
                    Dim result As Decimal = Val(lstGoodsSummary.Items.Item(counter).SubItems(3).Text)
                    ' The price is rounded to two places and formatted with "0.00", and any comma
                    ' becomes a dot, so 12.5 is stored as "12.50" whatever the culture.
                    result = Math.Round(result, 2)
                    .Price = result.ToString("0.00").Replace(",", ".")
                    .Dimension = SellGood.Dimension
                    .Quantity = lstGoodsSummary.Items.Item(counter).SubItems(2).Text
                    ' Only the date part of the picker is kept, in the current culture's short
                    ' date format.
                    .DateTime = dtpServiceSellDateTime.Value.ToShortDateString
                    .Comment = txtComment.Text
                    .Store = SellGood.Store
                    ' With no employee chosen, SelectedIndex is -1 and GetIDFromTag returns
                    ' Nothing.
                    .EmployeeID = GetIDFromTag(cmbEmployee.SelectedIndex, cmbEmployee.Tag)
                End With
                ' Each record goes into the in-memory list first and is then written to the
                ' database one at a time.
                mySells.Add(NewSell)
                AddSellToDataBase(NewSell)

            Next
            ' Each service summary row becomes a serviceSell with the same shared ID, card, date,
            ' comment and employee as the goods records.
            For counter = 0 To lstServicesSummary.Items.Count - 1
                Dim NewServiceSell As New serviceSell
                With NewServiceSell
                    Dim LocaleIndex As Integer
                    For Each LocaleIndex In lstOrganizations.SelectedIndices
                        Exit For
                    Next
                    Dim SellService As New service
                    For counter2 = 0 To myServices.Count - 1
                        If Val(lstServicesSummary.Items.Item(counter).SubItems(0).Text) = myServices.Item(counter2).ID Then
                            SellService = myServices.Item(counter2)
                            Exit For
                        End If
                    Next
                    .ID = ID
                    .OrganizationID = j
                    .Name = SellService.Name
                    .Type = SellService.Type
                    Dim result As Decimal = Val(lstServicesSummary.Items.Item(counter).SubItems(3).Text)
                    result = Math.Round(result, 2)
                    .Price = result.ToString("0.00").Replace(",", ".")
                    .Quantity = lstServicesSummary.Items.Item(counter).SubItems(2).Text
                    .Resources = SellService.Resources
                    .DateTime = dtpServiceSellDateTime.Value.ToShortDateString
                    .Comment = txtComment.Text
                    .Store = SellService.Store
                    .Time = SellService.Time
                    .EmployeeID = GetIDFromTag(cmbEmployee.SelectedIndex, cmbEmployee.Tag)
                End With
                myServiceSells.Add(NewServiceSell)
                AddServiceSellToDataBase(NewServiceSell)

            Next
            ' Sub-services taken from the Resources text are recorded exactly like top-level
            ' services, using their own scaled quantity and discounted price.
            For counter = 0 To lstSubServicesSummary.Items.Count - 1
                Dim NewServiceSell As New serviceSell
                With NewServiceSell
                    Dim LocaleIndex As Integer
                    For Each LocaleIndex In lstOrganizations.SelectedIndices
                        Exit For
                    Next
                    Dim SellService As New service
                    For counter2 = 0 To myServices.Count - 1
                        If Val(lstSubServicesSummary.Items.Item(counter).SubItems(0).Text) = myServices.Item(counter2).ID Then
                            SellService = myServices.Item(counter2)
                            Exit For
                        End If
                    Next
                    .ID = ID
                    .OrganizationID = j
                    .Name = SellService.Name
                    .Type = SellService.Type
                    Dim result As Decimal = Val(lstSubServicesSummary.Items.Item(counter).SubItems(3).Text)
                    result = Math.Round(result, 2)
                    .Price = result.ToString("0.00").Replace(",", ".")
                    .Quantity = lstSubServicesSummary.Items.Item(counter).SubItems(2).Text
                    .Resources = SellService.Resources
                    .DateTime = dtpServiceSellDateTime.Value.ToShortDateString
                    .Comment = txtComment.Text
                    .Store = SellService.Store
                    .Time = SellService.Time
                    .EmployeeID = GetIDFromTag(cmbEmployee.SelectedIndex, cmbEmployee.Tag)
                End With
                myServiceSells.Add(NewServiceSell)
                AddServiceSellToDataBase(NewServiceSell)

            Next
            ' The form closes only after every summary row has been written.
            Me.Close()
        Else
            ' Back becomes available as soon as the wizard leaves the first page.
            Me.WizardPages1.SelectedIndex += 1
            Me.btnBack.Enabled = True
            If Me.WizardPages1.SelectedIndex = 2 Then
                For Each i As Integer In lstOrganizations.SelectedIndices
                    j = i
                    Exit For
                Next
                Dim GlobalResult As Decimal = 0
                ' The summaries are cleared on each pass over the selected rows, so with several
                ' selected only the last row's lines remain; myCards.Item(i) works because list
                ' rows follow myCards order.
                For Each i As Integer In lstOrganizations.SelectedIndices
                    Me.txtOrganization.Text = lstOrganizations.Items.Item(i).SubItems(1).Text
                    ' The summary total starts from the discounted total of page 1; resource lines
                    ' are added to it at the end.
                    Me.txtSummaryResult.Text = Me.txtResultWithDiscount.Text
                    Dim counter, counter2 As Integer
                    lstServicesSummary.Items.Clear()
                    lstSubServicesSummary.Items.Clear()
                    lstGoodsSummary.Items.Clear()
                    counter2 = 1
                    For counter = 0 To lstServices.Items.Count - 1
                        ' Only services with a non-zero quantity reach the summary.
                        If Val(lstServices.Items.Item(counter).SubItems(2).Text) <> 0 Then

                            lstServicesSummary.Items.Add(lstServices.Items.Item(counter).SubItems(0).Text)
                            lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems.Add(lstServices.Items.Item(counter).SubItems(1).Text)
                            lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems.Add(lstServices.Items.Item(counter).SubItems(2).Text)
                            ' The unit price first loses the card's discount percent, so price 200
                            ' with a 10% card gives 180.
                            Dim result As Decimal = Val(lstServices.Items.Item(counter).SubItems(3).Text) - (Val(lstServices.Items.Item(counter).SubItems(3).Text) * myCards.Item(i).Discount) / 100
                            Dim counter3 As Integer
                            For counter3 = 0 To myDiscounts.Count - 1
                                ' A rule applies when it targets services, is global (CardID 0) or
                                ' for this card, names this service, the quantity reaches its
                                ' Amount, and today lies within its start and end dates inclusive.
                                If myDiscounts.Item(counter3).ProductOrService = "Services" And ((myDiscounts.Item(counter3).CardID = 0) Or (myDiscounts.Item(counter3).CardID = myCards.Item(i).ID)) Then
                                    If myDiscounts.Item(counter3).ProductOrServiceID = Val(lstServices.Items.Item(counter).SubItems(0).Text) Then
                                        If myDiscounts.Item(counter3).Amount <= Val(lstServices.Items.Item(counter).SubItems(2).Text) Then
                                            Dim StartDate As Date = myDiscounts.Item(counter3).StartDate
                                            Dim EndDate As Date = myDiscounts.Item(counter3).EndDate
                                            If StartDate <= Now.Date And Now.Date <= EndDate Then
                                                ' Each matching rule takes its percent of the
                                                ' original price, so rules add up: 200 with a 10%
                                                ' card and a 5% rule gives 200 − 20 − 10 = 170.
                                                result -= (Val(lstServices.Items.Item(counter).SubItems(3).Text) * myDiscounts.Item(counter3).Discount) / 100
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                            result = Math.Round(result, 2)
                            ' Column 3 gets the rounded unit price and column 4 the unit price
                            ' times the quantity, both with a dot separator.
                            lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems.Add(result.ToString.Replace(",", "."))
                            lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems.Add((result * Val(lstServices.Items.Item(counter).SubItems(2).Text)).ToString.Replace(",", "."))
                            counter2 += 1

                            Dim counter4 As Integer
                            ' The matching service record is looked up to read its Resources text.
                            For counter4 = 0 To myServices.Count - 1
                                If lstServices.Items.Item(counter).SubItems(0).Text = myServices.Item(counter4).ID Then

                                    Dim res As String = myServices.Item(counter4).Resources
                                    Dim mas As String()
                                    ' Resources holds rows split by "<RESROW>", each with fields
                                    ' split by "<RESITEM>": 0 ID, 1 name, 2 quantity per unit, 3 a
                                    ' kind literal that picks the target summary list.
                                    mas = Split(res, "<RESROW>")

                                    Dim count As Integer
                                    For count = 0 To UBound(mas)
                                        ' Blank segments, such as the one after a trailing
                                        ' separator, are skipped.
                                        If String.IsNullOrWhiteSpace(mas(count)) = False Then
                                            Dim mas2 As String()
                                            mas2 = Split(mas(count), "<RESITEM>")
                                            If mas2.Length > 0 Then
                                                If mas2(3) = "Услуга" Then
                                                    With lstSubServicesSummary
                                                        .Items.Add(mas2(0))
                                                        .Items.Item(.Items.Count - 1).SubItems.Add(mas2(1))
                                                        ' The resource quantity scales with the parent: 2
                                                        ' per unit for 3 units of the service gives 6.
                                                        .Items.Item(.Items.Count - 1).SubItems.Add((Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)).ToString.Replace(",", "."))
                                                        Dim Serv As service = GetServiceByID(mas2(0))
                                                        ' The sub-service is priced from its own record in
                                                        ' myServices, not from the parent, and gets the same
                                                        ' card discount.
                                                        Dim resres As Decimal = Val(Serv.Price) - (Val(Serv.Price) * myCards.Item(i).Discount) / 100
                                                        For counter3 = 0 To myDiscounts.Count - 1
                                                            ' Here the Amount threshold is checked against the
                                                            ' scaled resource quantity, not the parent's
                                                            ' quantity.
                                                            If myDiscounts.Item(counter3).ProductOrService = "Services" AndAlso ((myDiscounts.Item(counter3).CardID = 0) Or (myDiscounts.Item(counter3).CardID = myCards.Item(i).ID)) AndAlso myDiscounts.Item(counter3).ProductOrServiceID = Serv.ID AndAlso myDiscounts.Item(counter3).Amount <= Val(.Items.Item(.Items.Count - 1).SubItems(2).Text) Then
                                                                Dim sd As Date = myDiscounts.Item(counter3).StartDate
                                                                Dim ed As Date = myDiscounts.Item(counter3).EndDate
                                                                If sd <= Now.Date And Now.Date <= ed Then
                                                                    resres -= (Val(Serv.Price) * myDiscounts.Item(counter3).Discount) / 100
                                                                End If
                                                            End If
                                                        Next
                                                        resres = Math.Round(resres, 2)
                                                        .Items.Item(.Items.Count - 1).SubItems.Add(resres.ToString.Replace(",", "."))
                                                        ' Line total is unit price × per-unit quantity ×
                                                        ' parent quantity; it is also added to GlobalResult
                                                        ' because these lines are not part of the page-1
                                                        ' total.
                                                        .Items.Item(.Items.Count - 1).SubItems.Add((Val(resres) * Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)).ToString.Replace(",", "."))
                                                        GlobalResult += Val(resres) * Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)
                                                    End With
                                                End If
                                                ' Goods resources are priced from SellPrice and use
                                                ' discount rules marked "Goods" that name this
                                                ' good's ID.
                                                If mas2(3) = "Товар" Then
                                                    With lstGoodsSummary
                                                        .Items.Add(mas2(0))
                                                        .Items.Item(.Items.Count - 1).SubItems.Add(mas2(1))
                                                        .Items.Item(.Items.Count - 1).SubItems.Add((Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)).ToString.Replace(",", "."))
                                                        Dim ResGood As good = GetGoodsByID(mas2(0))
                                                        Dim resres As Decimal = Val(ResGood.SellPrice) - (Val(ResGood.SellPrice) * myCards.Item(i).Discount) / 100
                                                        For counter3 = 0 To myDiscounts.Count - 1
                                                            If myDiscounts.Item(counter3).ProductOrService = "Goods" AndAlso ((myDiscounts.Item(counter3).CardID = 0) Or (myDiscounts.Item(counter3).CardID = myCards.Item(i).ID)) AndAlso myDiscounts.Item(counter3).ProductOrServiceID = Val(lstGoodsSummary.Items.Item(lstGoodsSummary.Items.Count - 1).SubItems(0).Text) AndAlso myDiscounts.Item(counter3).Amount <= Val(lstGoodsSummary.Items.Item(lstGoodsSummary.Items.Count - 1).SubItems(2).Text) Then
                                                                Dim sd As Date = myDiscounts.Item(counter3).StartDate
                                                                Dim ed As Date = myDiscounts.Item(counter3).EndDate
                                                                If sd <= Now.Date And Now.Date <= ed Then
                                                                    resres -= (Val(ResGood.SellPrice) * myDiscounts.Item(counter3).Discount) / 100
                                                                End If
                                                            End If
                                                        Next
                                                        resres = Math.Round(resres, 2)
                                                        .Items.Item(.Items.Count - 1).SubItems.Add(resres.ToString.Replace(",", "."))
                                                        .Items.Item(.Items.Count - 1).SubItems.Add((Val(resres) * Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)).ToString.Replace(",", "."))
                                                        ' Goods lines are added to GlobalResult the same way
                                                        ' as sub-service lines.
                                                        GlobalResult += Val(resres) * Val(mas2(2)) * Val(lstServicesSummary.Items.Item(lstServicesSummary.Items.Count - 1).SubItems(2).Text)
                                                    End With
                                                End If
                                            End If
                                        End If
                                    Next

                                End If
                            Next
                        End If
                    Next
                    ColorListviewItems(lstServicesSummary)
                Next
                ' Final total is the page-1 discounted total plus all resource lines, written with
                ' a dot separator.
                Me.txtSummaryResult.Text = (Val(Me.txtSummaryResult.Text) + GlobalResult).ToString.Replace(",", ".")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Going back does not clear the summaries; they are rebuilt the next time the wizard moves
    ''' onto page 2.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.WizardPages1.SelectedIndex -= 1
        If Me.WizardPages1.SelectedIndex = 0 Then
            Me.btnBack.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any change of client selection enables Next, which stays disabled after loading until then.
    ''' </summary>
    Private Sub lstOrganizations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOrganizations.SelectedIndexChanged
        btnNext.Enabled = True
    End Sub

    ''' <summary>
    ''' A synthetic double left click at the sub-item's top-left corner lets keyboard editing reuse
    ''' the mouse-click path.
    ''' </summary>
    Private Sub BeginEditListItem(ByVal iTm As ListViewItem, ByVal SubItemIndex As Integer)
        Dim pt As Point = iTm.SubItems(SubItemIndex).Bounds.Location
        Dim arg As MouseEventArgs = New MouseEventArgs(MouseButtons.Left, 2, pt.X, pt.Y, 0)

        lstServices_MouseClick(lstServices, arg)
    End Sub

    Private Sub lstServices_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstServices.KeyDown
        If Me.lstServices.SelectedItems.Count <> 0 Then

            Select Case e.KeyCode
                Case Keys.F2
                    ' Marking F2 handled keeps the list's own handling of the key from running.
                    e.Handled = True
                    BeginEditListItem(lstServices.SelectedItems(0), 2)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only column 2, the quantity, opens the editor; clicks on other columns or empty space do
    ''' nothing.
    ''' </summary>
    Private Sub lstServices_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstServices.MouseClick
        CurrentItem = lstServices.GetItemAt(e.X, e.Y)
        If CurrentItem Is Nothing Then Exit Sub
        CurrentSB = CurrentItem.GetSubItemAt(e.X, e.Y)
        Dim index As Integer = CurrentItem.SubItems.IndexOf(CurrentSB)

        Select Case index
            Case 2
                If index = 0 Then
                    CurrentItem.BeginEdit()
                    Exit Sub
                End If
                ' The box is placed over the clicked cell, shifted by the list's Left and Top,
                ' which lines it up when the list and the box share one container.
                Dim subItmLeft As Integer = CurrentSB.Bounds.Left + 2
                Dim subItmWidth As Integer = CurrentSB.Bounds.Width
                With TextBox1
                    .SetBounds(subItmLeft + lstServices.Left, CurrentSB.Bounds.Top + lstServices.Top, subItmWidth, CurrentSB.Bounds.Height)
                    .Text = CurrentSB.Text
                    .Show()
                    .Focus()
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Enter commits and Escape cancels; both hide the box, which moves focus away and raises
    ''' LostFocus, where bCancelEdit decides whether to apply the text.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Enter)
                bCancelEdit = False
                e.Handled = True
                Me.TextBox1.Hide()
            Case Convert.ToChar(Keys.Escape)
                bCancelEdit = True
                e.Handled = True
                Me.TextBox1.Hide()
        End Select
    End Sub

    ''' <summary>
    ''' Blank or non-numeric text leaves the cell unchanged; a number is stored and both totals are
    ''' recomputed over all rows.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        Dim i, j As Integer
        Me.TextBox1.Hide()
        If Not bCancelEdit Then

            'set value
            If TextBox1.Text.Trim() <> "" Then
                If Not IsNumeric(TextBox1.Text) Then
                    MsgBox("Пожалуйста, укажите число.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Commas become dots because Val reads only a period as the decimal separator.
                CurrentSB.Text = TextBox1.Text.Replace(",", ".")

                Dim GlobalResult As Double = 0
                Dim GlobalResultWithDiscount As Double = 0

                ' Each row adds quantity × price to the plain total; the discounted total adds the
                ' same amount less the card percent and less each matching rule's percent.
                For i = 0 To lstServices.Items.Count - 1
                    GlobalResult = GlobalResult + (Val(lstServices.Items.Item(i).SubItems(2).Text) * Val(lstServices.Items.Item(i).SubItems(3).Text))
                    ' j becomes the first selected client row, or stays 0 when none is selected,
                    ' so card 0's discount is used.
                    For Each j In lstOrganizations.SelectedIndices
                        Exit For
                    Next
                    GlobalResultWithDiscount = GlobalResultWithDiscount + (Val(lstServices.Items.Item(i).SubItems(2).Text) * Val(lstServices.Items.Item(i).SubItems(3).Text)) - (Val(lstServices.Items.Item(i).SubItems(2).Text) * Val(lstServices.Items.Item(i).SubItems(3).Text)) * myCards.Item(j).Discount / 100
                    Dim counter3 As Integer
                    For counter3 = 0 To myDiscounts.Count - 1
                        If myDiscounts.Item(counter3).ProductOrService = "Services" Then
                            If (myDiscounts.Item(counter3).CardID = 0) Or (myDiscounts.Item(counter3).CardID = myCards.Item(j).ID) Then
                                If myDiscounts.Item(counter3).ProductOrServiceID = Val(lstServices.Items.Item(i).SubItems(0).Text) Then
                                    If myDiscounts.Item(counter3).Amount <= Val(lstServices.Items.Item(i).SubItems(2).Text) Then
                                        Dim StartDate As Date = myDiscounts.Item(counter3).StartDate
                                        Dim EndDate As Date = myDiscounts.Item(counter3).EndDate
                                        If StartDate <= Now.Date And Now.Date <= EndDate Then
                                            ' Example: quantity 3 at 200 with a 10% card and a 5%
                                            ' rule adds 600 − 60 − 30 = 510.
                                            GlobalResultWithDiscount = GlobalResultWithDiscount - (Val(lstServices.Items.Item(i).SubItems(2).Text) * Val(lstServices.Items.Item(i).SubItems(3).Text) * myDiscounts.Item(counter3).Discount) / 100
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                ' Only the discounted total is rounded; the plain total is shown as computed.
                GlobalResultWithDiscount = Math.Round(GlobalResultWithDiscount, 2)

                Me.txtResult.Text = GlobalResult.ToString.Replace(",", ".")
                Me.txtResultWithDiscount.Text = GlobalResultWithDiscount.ToString.Replace(",", ".")
            End If

        Else
            ' After a cancel the flag resets, so the next edit commits unless Escape is pressed
            ' again.
            bCancelEdit = False
        End If
        ' Focus returns to the list so keyboard navigation and F2 keep working.
        lstServices.Focus()
    End Sub
    ''' <summary>
    ''' Selects and scrolls to the first service whose name contains the search text, comparing
    ''' upper-cased strings.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        lstServices.SelectedItems.Clear()
        Dim i As Integer = 0
        For i = 0 To lstServices.Items.Count - 1
            If UCase(lstServices.Items.Item(i).SubItems(1).Text).Contains(UCase(Me.txtSearch.Text)) Then
                lstServices.Items.Item(i).Selected = True
                lstServices.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search over client names in column 1; selecting a row raises SelectedIndexChanged,
    ''' which enables Next.
    ''' </summary>
    Private Sub txtSearchOrganization_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchOrganization.TextChanged
        lstOrganizations.SelectedItems.Clear()
        Dim i As Integer = 0
        For i = 0 To lstOrganizations.Items.Count - 1
            If UCase(lstOrganizations.Items.Item(i).SubItems(1).Text).Contains(UCase(Me.txtSearchOrganization.Text)) Then
                lstOrganizations.Items.Item(i).Selected = True
                lstOrganizations.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the tag on "#" and returns the segment at position index if it is not blank,
    ''' otherwise Nothing; "5#9#" with index 1 gives "9".
    ''' </summary>
    Private Function GetIDFromTag(ByVal index As Integer, ByVal tag As String)
        Dim counter As Integer
        Dim mas As String()
        Dim pattern As String = "#"
        mas = Split(tag, pattern)
        For counter = 0 To UBound(mas)
            If String.IsNullOrWhiteSpace(mas(counter)) = False Then
                If counter = index Then
                    Return mas(counter)
                End If
            End If
        Next

        Return Nothing
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub lstGoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    ''' <summary>
    ''' Colors are reset, then each card whose Group contains the selected group name, with "Все"
    ''' removed first, is highlighted and scrolled into view; this relies on rows following myCards
    ''' order.
    ''' </summary>
    Private Sub cmbGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroups.SelectedIndexChanged
        ColorListviewItems(lstOrganizations)
        If lstOrganizations.Items.Count > 0 Then
            Dim counter As Integer
            For counter = 0 To myCards.Count - 1
                If myCards.Item(counter).Group.Contains(cmbGroups.SelectedItem.ToString.Replace("Все", "")) Then
                    lstOrganizations.Items(counter).EnsureVisible()
                    lstOrganizations.Items(counter).BackColor = SystemColors.Info
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Same highlighting for services whose Type contains the selected type, relying on rows
    ''' following myServices order.
    ''' </summary>
    Private Sub cmbTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypes.SelectedIndexChanged
        ColorListviewItems(lstServices)
        If lstServices.Items.Count > 0 Then
            Dim counter As Integer
            For counter = 0 To myServices.Count - 1
                If myServices.Item(counter).Type.Contains(cmbTypes.SelectedItem.ToString.Replace("Все", "")) Then
                    lstServices.Items(counter).EnsureVisible()
                    lstServices.Items(counter).BackColor = SystemColors.Info
                End If
            Next
        End If
    End Sub
End Class
