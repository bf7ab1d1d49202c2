''' <summary>
''' Keeps the Contacts table and the contact views of the organization and private person cards in
''' sync. Insert and update build SQL text from the contact's fields, run each string field through
''' EscapeSql, and send it with SendCommand. They then redraw the organization card's list for the
''' currently selected organization. Each list row stores the contact ID in column 0 and the
''' organization ID in Tag, and the delete routine reads both back to build its WHERE clause. A
''' delete empties the cached cards, tasks and groups and reloads them through OpenDataBase.
''' </summary>
Module ContactProcedures

    ''' <summary>
    ''' Добавление контакта в БД
    ''' </summary>
    ''' <param name="newContact">новый контакт</param>
    Public Sub AddContactToDataBase(ByVal newContact As contact)
        With newContact
            ' Text fields are quoted after escaping, while OrganizationID goes in unquoted as a
            ' number. With no column list, the value order must match the table's column order,
            ' and the leading NULL fills the first column.
            ExchangeProcedures.SendCommand("INSERT INTO Contacts VALUES (NULL, '" & EscapeSql(.Surname) & "', '" & EscapeSql(.Name) & "', '" & EscapeSql(.MiddleName) & "', '" & EscapeSql(.Rank) & "', '" & _
                                           EscapeSql(.Department) & "', '" & EscapeSql(.Phone) & "', '" & EscapeSql(.Email) & "', '" & EscapeSql(.ICQ) & "', '" & EscapeSql(.Skype) & "', '" & EscapeSql(.Jabber) & "', '" & EscapeSql(.Site) & "', " & _
                                           .OrganizationID.ToString & ");")
        End With
        ' The list is rebuilt for the global selectedOrganizationID, not for
        ' newContact.OrganizationID, so the new row shows only when the two agree.
        RefreshContactList(selectedOrganizationID)
    End Sub

    ''' <summary>
    ''' Обновление контактов в окне информации о предприятии
    ''' </summary>
    ''' <param name="OrganizationID">ID предприятия</param>
    Public Sub RefreshContactList(ByVal OrganizationID As Integer)
        ' Clearing comes before the Nothing check, so with no loaded contacts the list is left
        ' empty rather than stale.
        frmOrganizationCard.lstContacts.Items.Clear()
        If MyContacts Is Nothing Then Exit Sub
        For i = 0 To MyContacts.Count - 1 Step 1
            If MyContacts(i).OrganizationID = OrganizationID Then
                With MyContacts(i)
                    ' Items.Add returns the new row, so its Tag gets the organization ID here, and
                    ' the lines below reach the same row again as the last item. Column 0 holds
                    ' the contact ID, which DeleteContactFromDataBase reads back.
                    frmOrganizationCard.lstContacts.Items.Add(.ID).Tag = OrganizationID.ToString
                    frmOrganizationCard.lstContacts.Items(frmOrganizationCard.lstContacts.Items.Count - 1).SubItems.Add(.Surname & " " & .Name & " " & .MiddleName)
                    frmOrganizationCard.lstContacts.Items(frmOrganizationCard.lstContacts.Items.Count - 1).SubItems.Add(.Rank)
                    frmOrganizationCard.lstContacts.Items(frmOrganizationCard.lstContacts.Items.Count - 1).SubItems.Add(.Department)
                    frmOrganizationCard.lstContacts.Items(frmOrganizationCard.lstContacts.Items.Count - 1).SubItems.Add("Тел: " & .Phone & " E-mail: " & .Email & " ICQ: " & .ICQ & " Skype: " & .Skype & " Jabber: " & .Jabber & " Сайт: " & .Site)
                End With
            End If
        Next
        ' Coloring runs only after every row has been added.
        ColorListviewItems(frmOrganizationCard.lstContacts)
    End Sub

    ''' <summary>
    ''' Обновление контактов в окне информации о предприятии
    ''' для физ.лица
    ''' </summary>
    ''' <param name="OrganizationID">ID предприятия</param>
    Public Sub RefreshPrivatePersonContactList(ByVal OrganizationID As Integer)
        ' Unlike the list version, nothing is cleared first. If no contact matches, the text boxes
        ' and selectedContactID keep their previous values.
        If MyContacts Is Nothing Then Exit Sub
        For i = 0 To MyContacts.Count - 1 Step 1
            If MyContacts(i).OrganizationID = OrganizationID Then
                With MyContacts(i)
                    frmPrivatePersonCard.txtEmail.Text = .Email
                    frmPrivatePersonCard.txtICQ.Text = .ICQ
                    frmPrivatePersonCard.txtJabber.Text = .Jabber
                    frmPrivatePersonCard.txtMiddleName.Text = .MiddleName
                    frmPrivatePersonCard.txtName.Text = .Name
                    frmPrivatePersonCard.txtPhone.Text = .Phone
                    frmPrivatePersonCard.txtSite.Text = .Site
                    frmPrivatePersonCard.txtSkype.Text = .Skype
                    frmPrivatePersonCard.txtSurname.Text = .Surname
                    selectedContactID = .ID
                End With
                ' Only the first matching contact fills the form.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Удалить контакт из ДБ
    ''' </summary>
    Public Sub DeleteContactFromDataBase()
        ' Any answer other than Yes leaves without deleting anything.
        Select Case MsgBox("Удалить выделенные контакты безвозвратно?", vbQuestion + vbYesNo)
            Case MsgBoxResult.Yes
            Case Else : Exit Sub
        End Select
        For Each item As Integer In frmOrganizationCard.lstContacts.SelectedIndices
            ' Each selected row is deleted by its ID from column 0 and the organization ID from
            ' Tag. Both values were set by RefreshContactList.
            SendCommand(String.Format("Delete From Contacts Where ID={0} AND OrganizationID ={1};", frmOrganizationCard.lstContacts.Items(item).SubItems(0).Text, frmOrganizationCard.lstContacts.Items(item).Tag))
        Next
        'Обновляем все данные
        MyCards.Clear()
        MyTasks.Clear()
        MyGroups.Clear()
        myActualTasks.Clear()
        myRemindedTasks.Clear()
        ' The collections are emptied before OpenDataBase, so the reload starts from empty caches.
        ' Today's and reminded task lists are recomputed only when their toolbar button is
        ' checked.
        OpenDataBase()
        If frmMain.btnTodayTasks.Checked Then GetActualTasks()
        If frmMain.btnRemindedTasks.Checked Then GetRemidnedTasks()
    End Sub

    ''' <summary>
    ''' Обновление контакта в БД
    ''' </summary>
    ''' <param name="newContact">Контакт</param>
    Public Sub UpdateContactInDataBase(ByVal newContact As contact)
        With newContact
            ' The row is matched on both OrganizationID and ID, so this call cannot move a contact
            ' to another organization. If newContact carries a different OrganizationID, no row
            ' changes.
            ExchangeProcedures.SendCommand("UPDATE Contacts SET Surname='" & EscapeSql(.Surname) & "', Name='" & EscapeSql(.Name) & "', MiddleName='" & EscapeSql(.MiddleName) & "', Rank='" & EscapeSql(.Rank) & "', Department='" & _
                                           EscapeSql(.Department) & "', Phone='" & EscapeSql(.Phone) & "', Email='" & EscapeSql(.Email) & "', ICQ='" & EscapeSql(.ICQ) & "', Skype='" & EscapeSql(.Skype) & "', Jabber='" & EscapeSql(.Jabber) & _
                                           "', Site='" & EscapeSql(.Site) & "' WHERE OrganizationID= " & .OrganizationID.ToString & " AND ID=" & .ID.ToString & ";")
        End With
        RefreshContactList(selectedOrganizationID)
    End Sub

    ''' <summary>
    ''' Экранирование кавычек в строковом значении для SQL
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        ' Doubling each single quote keeps the value inside its quoted SQL literal, so it's
        ' becomes it''s.
        Return Replace(value, "'", "''")
    End Function

End Module
