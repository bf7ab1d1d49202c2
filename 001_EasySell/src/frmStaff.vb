''' <summary>
''' Manages the staff list in a two-page wizard: page 0 lists employees in lstGroups, and page 1 is
''' a form for adding one. Activation, saving and deletion each call RefreshStaff and then rebuild
''' the list from myStaff with the same loop, so all three copies must change together if the
''' columns change. OK on page 1 saves the form and returns to page 0, while OK or Cancel on page 0
''' closes the window. Deletion takes the ID from the first column of the selected row and sends a
''' DELETE command. Load fills the store combo box by name before any employee can be added.
''' </summary>
Public Class frmStaff
    Private Sub btnAddGroup_Click(sender As Object, e As EventArgs) Handles btnAddGroup.Click
        Me.WizardPages1.SelectedIndex = 1
    End Sub

    Private Sub frmStaff_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The list is rebuilt only while page 0 is showing, so reactivating the window during data
        ' entry leaves the form untouched.
        RefreshStaff()
        If Me.WizardPages1.SelectedIndex = 0 Then
            Me.lstGroups.Items.Clear()
            If Not myStaff Is Nothing Then
                For I = 0 To myStaff.Count - 1
                    Me.lstGroups.Items.Add(myStaff(I).ID)
                    ' Each row holds the ID in column 0, "Surname Name MiddleName" in column 1 and
                    ' the department in column 2; deletion reads the ID back from column 0.
                    Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Surname & " " & myStaff(I).Name & " " & myStaff(I).MiddleName)
                    Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Department)
                Next
                ColorListviewItems(lstGroups)
            End If
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If Me.WizardPages1.SelectedIndex = 1 Then
            Dim oneEmployee As New employee
            With oneEmployee
                .Name = txtName.Text
                .MiddleName = txtMiddleName.Text
                .Surname = txtSurname.Text
                .Post = txtPost.Text
                .Department = txtDepartment.Text
                .ICQ = txtICQ.Text
                .Email = txtEmail.Text
                .Jabber = txtJabber.Text
                .Phone = txtPhone.Text
                .Skype = Me.txtSkype.Text
                .Comment = txtComments.Text
                ' The store is the name string chosen in cmbStore, or Nothing if no store was
                ' picked.
                .Store = Me.cmbStore.SelectedItem
            End With

            AddEmployeeToDataBase(oneEmployee)
            ' The new employee is also appended to myStaff in memory before RefreshStaff is called
            ' and the list is redrawn.
            myStaff.Add(oneEmployee)
            Me.WizardPages1.SelectedIndex = 0

            RefreshStaff()
            Me.lstGroups.Items.Clear()
            If Not myStaff Is Nothing Then
                For I = 0 To myStaff.Count - 1
                    Me.lstGroups.Items.Add(myStaff(I).ID)
                    Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Surname & " " & myStaff(I).Name & " " & myStaff(I).MiddleName)
                    Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Department)
                Next
                ColorListviewItems(lstGroups)
            End If
        ElseIf Me.WizardPages1.SelectedIndex = 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub btnClose_Click_1(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel on the entry page returns to the list without saving; on the list page it closes
        ' the form.
        If Me.WizardPages1.SelectedIndex <> 0 Then
            Me.WizardPages1.SelectedIndex = 0
        ElseIf Me.WizardPages1.SelectedIndex = 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub lstGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGroups.SelectedIndexChanged
        Dim iChosenIndex As Integer = -1
        ' Only the first selected index matters here; -1 remains when nothing is selected, which
        ' disables deletion.
        For Each iIndex As Integer In Me.lstGroups.SelectedIndices
            iChosenIndex = iIndex
            Exit For
        Next
        If iChosenIndex = -1 Then
            Me.btnDeleteGroup.Enabled = False
        Else
            Me.btnDeleteGroup.Enabled = True
        End If
    End Sub

    Private Sub btnDeleteGroup_Click(sender As Object, e As EventArgs) Handles btnDeleteGroup.Click
        Dim id As String = ""
        For Each iIndex As Integer In Me.lstGroups.SelectedIndices
            ' With several rows selected, the ID of the last one wins.
            id = Me.lstGroups.Items(iIndex).SubItems(0).Text
        Next
        Dim ans As MsgBoxResult = MsgBox("Удалить выделенного сотрудника безвозвратно?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If ans = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The confirmation is shown before this check, so answering Yes with no usable ID still
        ' ends without a delete.
        If String.IsNullOrWhiteSpace(id) Then
            Exit Sub
        End If
        Dim numericId As Long
        ' Only an ID that parses as a Long is put into the SQL text, for example "DELETE From
        ' Staff Where ID=42;".
        If Not Long.TryParse(id, numericId) Then
            Exit Sub
        End If
        SendCommand("DELETE From Staff Where ID=" & numericId.ToString() & ";")
        RefreshStaff()
        Me.lstGroups.Items.Clear()
        If Not myStaff Is Nothing Then
            For I = 0 To myStaff.Count - 1
                Me.lstGroups.Items.Add(myStaff(I).ID)
                Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Surname & " " & myStaff(I).Name & " " & myStaff(I).MiddleName)
                Me.lstGroups.Items(Me.lstGroups.Items.Count - 1).SubItems.Add(myStaff(I).Department)
            Next
            ColorListviewItems(lstGroups)
        End If

    End Sub

    Private Sub frmStaff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshStores()
        cmbStore.Items.Clear()
        For I = 0 To myStores.Count - 1
            cmbStore.Items.Add(myStores(I).Name)
        Next
    End Sub
End Class
