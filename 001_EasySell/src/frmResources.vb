''' <summary>
''' A picker that sets the quantity of each good and service to be used as a resource, working on
''' the shared lists myGoods and myServices and the shared string tempResources. Load fills both
''' lists and copies in any quantities already held in tempResources, so that string must be set
''' before the form opens. The search boxes select rows by name, and the quantity boxes then write
''' to every selected row. OK rebuilds tempResources from the nonzero rows and closes; closing any
''' other way leaves it unchanged.
''' </summary>
Public Class frmResources
    Private Sub frmResources_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        lstGoods.Items.Clear()
        For i = 0 To myGoods.Count - 1
            Dim gd As good = myGoods.Item(i)
            lstGoods.Items.Add(gd.ID)
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add(gd.Name)
            ' Every row starts at zero (or at the quantity the service already has, set below), so
            ' rows the user never edits are skipped on OK.
            lstGoods.Items(lstGoods.Items.Count - 1).SubItems.Add("0")
            gd = Nothing
        Next

        lstServices.Items.Clear()
        For i = 0 To myServices.Count - 1
            Dim sv As service = myServices.Item(i)
            ' Only services with a blank Resources value are listed.
            If String.IsNullOrWhiteSpace(myServices(i).Resources) Then
                lstServices.Items.Add(sv.ID)
                lstServices.Items(lstServices.Items.Count - 1).SubItems.Add(sv.Name)
                lstServices.Items(lstServices.Items.Count - 1).SubItems.Add("0")
            End If
            sv = Nothing
        Next

        'Quantities of the resources the service already has (tempResources: ID<RESITEM>name<RESITEM>quantity<RESITEM>"Товар"|"Услуга"<RESROW>)
        For Each resRow As String In Split(tempResources, "<RESROW>")
            Dim resItem() As String = Split(resRow, "<RESITEM>")
            ' Splitting on the trailing <RESROW> leaves an empty last piece, and this check skips
            ' it.
            If resItem.Length < 4 Then Continue For
            ' Any type text other than "Товар" is looked up in the services list.
            Dim lst As ListView = If(resItem(3) = "Товар", lstGoods, lstServices)
            For i = 0 To lst.Items.Count - 1
                ' Rows are matched by the ID text. An entry whose ID is not listed is not shown,
                ' and OK rebuilds tempResources without it.
                If lst.Items(i).SubItems(0).Text = resItem(0) Then lst.Items(i).SubItems(2).Text = resItem(2)
            Next
        Next
    End Sub

    Private Sub txtQuantity_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtQuantity.TextChanged
        For Each i As Integer In lstGoods.SelectedIndices
            ' Commas become dots before Val, so "1,5" reads as 1.5. Under a comma culture the
            ' result is printed back with a dot, so the stored text always uses dots. Val("") and
            ' Val("abc") give 0.
            lstGoods.Items(i).SubItems(2).Text = Val(txtQuantity.Text.Replace(",", ".")).ToString.Replace(",", ".")
        Next
    End Sub

    Private Sub EaTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles EaTextBox1.TextChanged
        For Each i As Integer In lstServices.SelectedIndices
            lstServices.Items(i).SubItems(2).Text = Val(EaTextBox1.Text.Replace(",", ".")).ToString.Replace(",", ".")
        Next
    End Sub

    Private Sub txtSearchOrganization_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearchOrganization.KeyUp
        lstGoods.SelectedItems.Clear()
        For i = 0 To lstGoods.Items.Count - 1
            With lstGoods
                ' Upper-casing both sides makes the match case-insensitive. An empty search text
                ' matches, and so selects, every row.
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(txtSearchOrganization.Text)) Then
                    .Items(i).Selected = True
                    .Items(i).EnsureVisible()
                End If
            End With
        Next i
    End Sub

    Private Sub txtSearchOrganization_TextChanged(sender As Object, e As System.EventArgs) Handles txtSearchOrganization.TextChanged

    End Sub

    Private Sub TextBox1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        lstServices.SelectedItems.Clear()
        For i = 0 To lstServices.Items.Count - 1
            With lstServices
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(TextBox1.Text)) Then
                    .Items(i).Selected = True
                    .Items(i).EnsureVisible()
                End If
            End With
        Next i
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub lstGoods_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstGoods.SelectedIndexChanged
        For Each i As Integer In lstGoods.SelectedIndices
            ' With several rows selected, the box ends up with the last row's quantity. Setting
            ' the text fires txtQuantity_TextChanged, which writes that value to every selected
            ' row.
            txtQuantity.Text = Val(lstGoods.Items(i).SubItems(2).Text)
        Next
    End Sub

    Private Sub lstServices_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstServices.SelectedIndexChanged
        For Each i As Integer In lstServices.SelectedIndices
            EaTextBox1.Text = Val(lstServices.Items(i).SubItems(2).Text)
        Next
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' The string is cleared first, so a row set back to 0 drops out of the result.
        tempResources = ""
        With lstGoods
            For i = 0 To .Items.Count - 1
                ' For example, ID 5, name Bolt and quantity 2.5 give
                ' "5<RESITEM>Bolt<RESITEM>2.5<RESITEM>Товар<RESROW>", the same layout that Load
                ' parses.
                If Val(.Items(i).SubItems(2).Text) <> 0 Then tempResources &= .Items(i).SubItems(0).Text & "<RESITEM>" & .Items(i).SubItems(1).Text & "<RESITEM>" & .Items(i).SubItems(2).Text & "<RESITEM>Товар<RESROW>"
            Next
        End With

        With lstServices
            For i = 0 To .Items.Count - 1
                If Val(.Items(i).SubItems(2).Text) <> 0 Then tempResources &= .Items(i).SubItems(0).Text & "<RESITEM>" & .Items(i).SubItems(1).Text & "<RESITEM>" & .Items(i).SubItems(2).Text & "<RESITEM>Услуга<RESROW>"
            Next
        End With
        Close()
    End Sub
End Class
