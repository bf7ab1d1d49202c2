''' <summary>
''' Branch list. Opened from frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmStores

    Private Sub btnAddStore_Click(sender As Object, e As EventArgs) Handles btnAddStore.Click
        txtName.Text = ""
        txtAddress.Text = ""
        txtPhone.Text = ""
        txtEmail.Text = ""
        txtDescription.Text = ""
        Me.WizardPages1.SelectedIndex = 1
    End Sub

    'The window is not destroyed between calls, so the list is re-read on each show
    Private Sub frmStores_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Me.WizardPages1.SelectedIndex = 0
            FillStoreList()
        End If
    End Sub

    'Re-reads the branches from the server (RefreshStores) and fills the list
    Private Sub FillStoreList()
        RefreshStores()
        Me.lstStores.Items.Clear()
        For I = 0 To myStores.Count - 1
            Me.lstStores.Items.Add(myStores(I).ID)
            Me.lstStores.Items(Me.lstStores.Items.Count - 1).SubItems.Add(myStores(I).Name)
            Me.lstStores.Items(Me.lstStores.Items.Count - 1).SubItems.Add(myStores(I).Address)
            Me.lstStores.Items(Me.lstStores.Items.Count - 1).SubItems.Add(myStores(I).Phone)
            Me.lstStores.Items(Me.lstStores.Items.Count - 1).SubItems.Add(myStores(I).Email)
            Me.lstStores.Items(Me.lstStores.Items.Count - 1).SubItems.Add(myStores(I).Description)
        Next
        ColorListviewItems(lstStores)
        Me.btnDeleteStore.Enabled = False
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        'On the input page OK saves the branch and returns to the list; on the list page it closes the window
        If Me.WizardPages1.SelectedIndex = 1 Then
            Dim oneStore As New store
            With oneStore
                .Name = txtName.Text
                .Address = txtAddress.Text
                .Phone = txtPhone.Text
                .Email = txtEmail.Text
                .Description = txtDescription.Text
            End With

            AddStoreToDataBase(oneStore)
            Me.WizardPages1.SelectedIndex = 0
            FillStoreList()
        ElseIf Me.WizardPages1.SelectedIndex = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If Me.WizardPages1.SelectedIndex <> 0 Then
            Me.WizardPages1.SelectedIndex = 0
        Else
            Me.Close()
        End If
    End Sub

    Private Sub lstStores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStores.SelectedIndexChanged
        Me.btnDeleteStore.Enabled = Me.lstStores.SelectedIndices.Count > 0
    End Sub

    Private Sub btnDeleteStore_Click(sender As Object, e As EventArgs) Handles btnDeleteStore.Click
        Dim id As String = ""
        For Each iIndex As Integer In Me.lstStores.SelectedIndices
            id = Me.lstStores.Items(iIndex).SubItems(0).Text
        Next
        Dim ans As MsgBoxResult = MsgBox("Удалить выделенный филиал безвозвратно?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If ans = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim numericId As Long
        If Not Long.TryParse(id, numericId) Then
            Exit Sub
        End If
        SendCommand("DELETE FROM Stores WHERE ID=" & numericId.ToString() & ";")
        FillStoreList()
    End Sub
End Class
