''' <summary>
''' Lists discounts for either goods or services and lets the user add or delete them, subject to
''' permission flags on myRules. LoadDiscounts rebuilds the ListView from the shared collections
''' myDiscounts, myGoods, myServices, myCards and myContacts. It keeps only discounts whose
''' ProductOrService equals the chosen type string, "Goods" or "Services". Two toolbar toggles pick
''' that type, and the add and delete handlers read which toggle is checked to decide what to
''' reload. A search box selects the first row whose name column contains the typed text, ignoring
''' case.
''' </summary>
Public Class frmDiscounts
    Private Sub frmDiscounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Goods and services are refreshed before the first load because LoadDiscounts resolves
        ' each discount's product or service ID to a name from these lists.
        RefreshGoodList()
        RefreshServiceList()
        LoadDiscounts("Goods")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        ' The two buttons act as a pair, so checking one unchecks the other; the add and delete
        ' handlers rely on exactly one of them being checked.
        ToolStripButton3.Checked = True
        ToolStripButton4.Checked = False

        LoadDiscounts("Goods")

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        ToolStripButton3.Checked = False
        ToolStripButton4.Checked = True

        LoadDiscounts("Services")

    End Sub

    Private Sub LoadDiscounts(ByVal type As String)

        ' Discounts are reloaded from the source on every call, then the rows are cleared and
        ' rebuilt from scratch.
        RefreshDiscountList()

        ListView1.Items.Clear()

        For i = 0 To myDiscounts.Count - 1

            If myDiscounts(i).ProductOrService = type Then

                ListView1.Items.Add(myDiscounts(i).ID.ToString)

                With ListView1.Items(ListView1.Items.Count - 1)

                    ' This placeholder stays when no ID matches. If several items share the ID,
                    ' the last match wins because the loop does not exit early.
                    Dim match As String = "Неизвестно"

                    If type = "Goods" Then
                        For n = 0 To myGoods.Count - 1
                            If myGoods(n).ID = myDiscounts(i).ProductOrServiceID Then match = myGoods(n).Name
                        Next
                    End If

                    If type = "Services" Then
                        For n = 0 To myServices.Count - 1
                            If myServices(n).ID = myDiscounts(i).ProductOrServiceID Then match = myServices(n).Name
                        Next
                    End If

                    ' Column order is ID, name, discount, amount, start date, end date and card
                    ' holder; the search handler depends on the name being SubItems(1).
                    .SubItems.Add(match)
                    .SubItems.Add(myDiscounts(i).Discount.ToString)
                    .SubItems.Add(myDiscounts(i).Amount.ToString)
                    .SubItems.Add(myDiscounts(i).StartDate.ToString)
                    .SubItems.Add(myDiscounts(i).EndDate.ToString)

                    ' A CardID of 0 means the discount applies to everyone. For a private person,
                    ' the name comes from the first contact whose OrganizationID equals the card's
                    ' ID. If no contact matches, the default contact supplies the name parts.
                    If myDiscounts(i).CardID <> 0 Then
                        Dim organization As String = myCards(GetCardIndexByCardID(myDiscounts(i).CardID.ToString)).Organization
                        If organization = "PRIVATEPERSON" Then
                            Dim contact As New contact
                            For k = 0 To myContacts.Count - 1
                                If myContacts(k).OrganizationID = myCards(GetCardIndexByCardID(myDiscounts(i).CardID.ToString)).ID Then
                                    contact = myContacts(k)
                                    Exit For
                                End If
                            Next
                            .SubItems.Add(myCards(GetCardIndexByCardID(myDiscounts(i).CardID.ToString)).ID.ToString & " " & contact.Surname & " " & contact.Name & " " & contact.MiddleName)
                        Else
                            .SubItems.Add(myCards(GetCardIndexByCardID(myDiscounts(i).CardID.ToString)).ID.ToString & " " & myCards(GetCardIndexByCardID(myDiscounts(i).CardID.ToString)).Organization)
                        End If
                    Else
                        .SubItems.Add("Все")
                    End If

                End With

            End If

        Next

        ColorListviewItems(ListView1)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        If myRules.DiscountsAdd = False Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", vbExclamation)
            Exit Sub
        End If

        ' Disposing the default instance makes the next access create a fresh dialog, so
        ' discountType is set on a new form rather than one shown earlier.
        frmAddDiscount.Dispose()

        If ToolStripButton3.Checked Then frmAddDiscount.discountType = "Goods"
        If ToolStripButton4.Checked Then frmAddDiscount.discountType = "Services"

        frmAddDiscount.ShowDialog()

        RefreshDiscountList()
        LoadDiscounts(frmAddDiscount.discountType)

    End Sub

    Private Sub txtSearchOrganization_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchOrganization.TextChanged

        ' Only the first matching row is selected and scrolled into view. Empty search text
        ' matches the first row, since every string contains the empty string.
        ListView1.SelectedItems.Clear()

        For i = 0 To ListView1.Items.Count - 1
            If UCase(ListView1.Items(i).SubItems(1).Text).Contains(UCase(txtSearchOrganization.Text)) Then
                ListView1.Items(i).Selected = True
                ListView1.Items(i).EnsureVisible()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        If myRules.DiscountsDelete = False Then
            MsgBox("Ваша учетная запись не позволяет выполнить это действие.", vbExclamation)
            Exit Sub
        End If

        ' The list is reloaded before goods and services are refreshed, so names in this reload
        ' are resolved against the previous lists.
        DeleteDiscountFromDataBase()

        If ToolStripButton3.Checked Then LoadDiscounts("Goods")
        If ToolStripButton4.Checked Then LoadDiscounts("Services")

        RefreshGoodList()
        RefreshServiceList()

    End Sub
End Class
