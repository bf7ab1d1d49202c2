''' <summary>
''' A form that creates one discount record for either goods or services. The `discountType` field
''' must be set to "Goods" or "Services" before the form loads, because it picks which list fills
''' `lstGoodsServices` and is stored on the new record. On load, the form also fills
''' `cmbOrganizations` with an all-cards entry "0 Все" and one entry per card, each starting with
''' the card ID. OK builds a `discounts` record from the inputs, appends it to `myDiscounts` and
''' passes it to `AddDiscountToDataBase`. The search box selects the first row whose name matches.
''' </summary>
Public Class frmAddDiscount
    Public discountType As String

    Private Sub frmAddDiscount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lstGoodsServices.Items.Clear()
        If discountType = "Goods" Then
            For i = 0 To myGoods.Count - 1
                lstGoodsServices.Items.Add(myGoods(i).ID.ToString)
                With lstGoodsServices.Items(lstGoodsServices.Items.Count - 1)
                    .SubItems.Add(myGoods(i).Name)
                    .SubItems.Add(myGoods(i).SellPrice)
                    .SubItems.Add(myGoods(i).Type)
                End With
            Next
        End If
        If discountType = "Services" Then
            For i = 0 To myServices.Count - 1
                lstGoodsServices.Items.Add(myServices(i).ID.ToString)
                With lstGoodsServices.Items(lstGoodsServices.Items.Count - 1)
                    .SubItems.Add(myServices(i).Name)
                    .SubItems.Add(myServices(i).Price)
                    .SubItems.Add(myServices(i).Type)
                End With
            Next
        End If
        ListviewPaint.ColorListviewItems(lstGoodsServices)

        cmbOrganizations.Items.Clear()
        ' Index 0 makes this the default choice, and its leading "0" becomes `CardID` 0 in
        ' `btnOK_Click`.
        cmbOrganizations.Items.Add("0 Все")
        cmbOrganizations.SelectedIndex = 0
        If Not myCards Is Nothing Then
            For i = 0 To myCards.Count - 1
                Dim myFlag As Integer = 4 - Val(myCards(i).Flag)
                Select Case myCards(i).Organization
                    Case "PRIVATEPERSON"
                        ' If no contact's `OrganizationID` equals the card ID, this default
                        ' instance supplies the name parts.
                        Dim myContact As New contact
                        For j = 0 To myContacts.Count - 1
                            If myContacts(j).OrganizationID = myCards(i).ID Then
                                myContact = myContacts(j)
                                Exit For
                            End If
                        Next
                        cmbOrganizations.Items.Add(myCards(i).ID.ToString & " " & myContact.Surname & " " & myContact.Name & " " & myContact.MiddleName)
                    Case Else
                        cmbOrganizations.Items.Add(myCards(i).ID.ToString & " " & myCards(i).Organization)
                End Select
            Next
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty amount box is allowed, since `Val("")` yields 0; only the discount value and a
        ' row are required.
        If lstGoodsServices.SelectedIndices.Count = 0 OrElse EaTextBox1.Text.Trim = "" Then
            Exit Sub
        End If
        Dim newDiscount As New discounts
        With newDiscount
            ' `Val` treats only a period as the decimal point, so "12,5" would become 12; after
            ' the replace it becomes 12.5.
            .Amount = Val(EaTextBox2.Text.Replace(",", "."))
            .Discount = Val(EaTextBox1.Text.Replace(",", "."))
            .StartDate = DateTimePicker1.Value.Date
            .EndDate = DateTimePicker2.Value.Date
            ' The combo text begins with the card ID followed by a space, e.g. "17 Org" gives
            ' `CardID` 17.
            Dim s() As String = Split(cmbOrganizations.SelectedItem, " ")
            .CardID = Val(s(0))
            ' When several rows are selected, the last index enumerated sets the ID.
            For Each i As Integer In lstGoodsServices.SelectedIndices
                .ProductOrServiceID = Val(lstGoodsServices.Items(i).SubItems(0).Text)
            Next
            .ProductOrService = discountType
        End With
        myDiscounts.Add(newDiscount)
        AddDiscountToDataBase(newDiscount)
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        lstGoodsServices.SelectedItems.Clear()
        For i = 0 To lstGoodsServices.Items.Count - 1
            ' The comparison is case-insensitive on the name column, and an empty search text
            ' matches the first row.
            If UCase(lstGoodsServices.Items(i).SubItems(1).Text).Contains(UCase(txtSearch.Text)) Then
                lstGoodsServices.Items(i).Selected = True
                lstGoodsServices.Items(i).EnsureVisible()
                Exit For
            End If
        Next
    End Sub
End Class
