''' <summary>
''' Saves a private-person card from this form, in create or edit mode depending on the form's
''' caption. Both modes build a contact from the text boxes. A new card is added to the in-memory
''' lists and the database. An edit changes the selected card in myCards and updates the card and
''' contact in the database.
''' </summary>
Public Class frmPrivatePersonCard

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        Dim newContact As New contact

        With newContact
            .Surname = txtSurname.Text
            .Name = txtName.Text
            .MiddleName = txtMiddleName.Text
            .ICQ = txtICQ.Text
            .Skype = txtSkype.Text
            .Jabber = txtJabber.Text
            .Site = txtSite.Text
            .Department = ""
            .Phone = txtPhone.Text
            .Rank = ""
            .Email = txtEmail.Text
            .OrganizationID = selectedOrganizationID
        End With

        ' The mode depends on the exact caption text; any other caption only refreshes the cards
        ' and closes the form.
        If Me.Text = "Новая карточка" Then
            Dim newCard As New card

            With newCard
                .ID = selectedOrganizationID
                .Organization = "PRIVATEPERSON"
                .Address = "######"
                .Comment = txtComments.Text
                .Group = cmbGroup.SelectedItem
                ' Val reads only the leading number, so "5%" gives 5 and empty text gives 0.
                .Discount = Val(txtDiscount.Text)
            End With
            newCard.Attachment = ""

            myContacts.Add(newContact)

            AddPrivatePersonCardToDataBase(newCard, newContact)
            myCards.Add(newCard)
        End If

        If Me.Text = "Редактирование карточки" Then
            For Each lvwitem As ListViewItem In frmMain.lstPrivatePersonCards.SelectedItems
                ' With several rows selected, the last one wins; with none, selectedCardIndex
                ' keeps its previous value.
                selectedCardIndex = GetCardIndexByCardID(lvwitem.SubItems(0).Text)
            Next
            With myCards(selectedCardIndex)
                .Comment = txtComments.Text
                .Group = cmbGroup.SelectedItem
                .Discount = Val(txtDiscount.Text)
            End With
            UpdateCardInDataBase()

            newContact.ID = selectedContactID
            UpdateContactInDataBase(newContact)
        End If


        RefreshCards()
        Me.Close()

    End Sub


End Class
