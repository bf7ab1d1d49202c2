''' <summary>
''' Shows every row of the Rules table as one line per user in lstUsersList, with a readable summary
''' of that user's rights, and lets the user add or delete entries. Each refresh resets usersRules
''' and runs a SELECT through SendCommand, then walks usersRules to build the rows, while keeping
''' myRules unchanged around the call. Adding opens frmAddUser as a modal dialog and reloads
''' afterwards. Deleting sends one DELETE per selected row and then reloads.
''' </summary>
Public Class frmUsersList

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        ' Disposing the default instance first makes the next reference to frmAddUser create a new
        ' form, so the dialog opens with fresh fields rather than the last entry's values.
        frmAddUser.Dispose()
        frmAddUser.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so this reload runs only afterwards and picks
        ' up any user just saved.
        frmUsersList_Load(sender, e)
    End Sub

    Private Sub frmUsersList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        RefreshUsersList()
    End Sub

    Private Sub RefreshUsersList()
        lstUsersList.Items.Clear()
        ' The loop below reads usersRules after the query, so it starts from an empty list;
        ' otherwise a refresh could list earlier rows again.
        usersRules = New List(Of userRules)
        'ParseDataSet writes every Rules row into myRules, so keep the logged-in user's rights
        Dim currentRules As clientRules = myRules
        SendCommand("SELECT * FROM Rules;")
        myRules = currentRules
        ' Column order per row is login, password, then seven Add/Edit/Delete groups
        ' (organizations, private persons, goods, sells, services, service sells, discounts), then
        ' six yes/no flags.
        For i As Integer = 0 To usersRules.Count - 1

        With lstUsersList
            .Items.Add(usersRules(i).Login)
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Password)
            ' Each flag's "True"/"False" text becomes a word or nothing, joined by single spaces.
            ' Add=True, Edit=False, Delete=True gives "Добавление  Удаление" with two spaces, and
            ' all False gives just two spaces.
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).OrganizationAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).OrganizationEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).OrganizationDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).PrivatePersonAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).PrivatePersonEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).PrivatePersonDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).GoodsAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).GoodsEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).GoodsDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).SellsAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).SellsEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).SellsDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).ServicesAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).ServicesEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).ServicesDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).ServicesSellsAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).ServicesSellsEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).ServicesSellsDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).DiscountsAdd.ToString.Replace("True", "Добавление").Replace("False", "") _
            & " " _
            & usersRules(i).DiscountsEdit.ToString.Replace("True", "Изменение").Replace("False", "") _
            & " " _
            & usersRules(i).DiscountsDelete.ToString.Replace("True", "Удаление").Replace("False", ""))
            ' These flags always show a word: "Да" for True and "Нет" for False.
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Administrator.ToString.ToString.Replace("True", "Да").Replace("False", "Нет"))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Sells.ToString.Replace("True", "Да").Replace("False", "Нет"))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Statistic.ToString.Replace("True", "Да").Replace("False", "Нет"))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Finances.ToString.Replace("True", "Да").Replace("False", "Нет"))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Store.ToString.Replace("True", "Да").Replace("False", "Нет"))
            .Items(.Items.Count - 1).SubItems.Add(usersRules(i).Auctions.ToString.Replace("True", "Да").Replace("False", "Нет"))
        End With
        Next
        ' Called once after the loop, so it gets the fully built list.
        ColorListviewItems(lstUsersList)
    End Sub

    Private Sub btnDeleteUser_Click(sender As Object, e As EventArgs) Handles btnDeleteUser.Click

        Dim result As MsgBoxResult = MsgBox("Удалить выделенного пользователя?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing)
        ' The box offers only Yes and No, so any answer other than No goes on to delete.
        If result = MsgBoxResult.No Then Exit Sub
        Dim selectedItemIndex As Integer
        ' Each DELETE matches both login and password taken from columns 0 and 1, with single
        ' quotes doubled to stay inside the SQL literal. Every Rules row with that exact pair is
        ' removed, and an empty selection sends no command.
        For Each selectedItemIndex In lstUsersList.SelectedIndices
            SendCommand("DELETE FROM Rules WHERE Login='" & lstUsersList.Items(selectedItemIndex).SubItems.Item(0).Text.Replace("'", "''") & "' AND Password='" & lstUsersList.Items(selectedItemIndex).SubItems.Item(1).Text.Replace("'", "''") & "';")
        Next
        ' Rebuilds the list from the table, so it reflects what the deletes actually removed.
        RefreshUsersList()

    End Sub

    Private Sub lstUsersList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUsersList.SelectedIndexChanged

    End Sub
End Class
