''' <summary>
''' Builds a contact from the text boxes and, depending on the window caption, either adds it as new
''' or overwrites the existing one. It then refreshes the contact list for the selected
''' organization. It relies on shared state set before the form opens: selectedOrganizationID,
''' selectedContactID and the myContacts list.
''' </summary>
Public Class frmContact

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim newContact As New contact
        newContact.Surname = txtSurname.Text
        newContact.Name = txtName.Text
        newContact.MiddleName = txtMiddleName.Text
        newContact.ICQ = txtICQ.Text
        newContact.Skype = txtSkype.Text
        newContact.Jabber = txtJabber.Text
        newContact.Site = txtSite.Text
        newContact.Department = txtDepartment.Text
        newContact.Phone = txtPhone.Text
        newContact.Rank = txtRank.Text
        newContact.Email = txtEmail.Text
        newContact.OrganizationID = selectedOrganizationID
        ' The caption picks the mode; if it matches neither caption, nothing is saved, but the
        ' form still closes.
        If Me.Text = "Новый контакт" Then
            AddContactToDataBase(newContact)
            'Re-read the contacts so that the new one gets its ID from the database
            myContacts.Clear()
            SendCommand("SELECT * FROM Contacts;")
            RefreshContactList(selectedOrganizationID)
        End If
        If Me.Text = "Редактирование контакта" Then
            newContact.ID = selectedContactID
            Dim i As Integer
            ' Every list entry with the edited ID is replaced, so the in-memory list matches the
            ' updated database row.
            For i = 0 To myContacts.Count - 1
                If myContacts(i).ID = newContact.ID Then
                    myContacts(i) = newContact
                End If
            Next
            UpdateContactInDataBase(newContact)
            RefreshContactList(selectedOrganizationID)
        End If
        Me.Close()

    End Sub

    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        ' Only digits, backspace (8) and space (32) get through; any other key, such as '+', is
        ' dropped by setting Handled.
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 32 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged

    End Sub
End Class
