' Backs the organization card dialog: it copies the requisites, address parts, group and discount
' from the form into a card and either appends a new card or overwrites the selected one, choosing
' by the window caption. Attachments are sent to the service as soon as they are picked and listed
' with the time they were added. On OK that list is flattened into a '#'-separated string on the
' card. Contacts are edited through the shared frmContact dialog. The globals selectedCardIndex,
' selectedOrganizationID and selectedContactID tie this form to the main window and the database
' routines.
Imports System.Text
Imports System.IO

Public Class frmOrganizationCard
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the form into a card, then refreshes the card list and closes. A caption matching
    ''' neither mode text saves nothing but still refreshes and closes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim iCounter As Integer
        Dim cardItem As Varibles.card

        'Новая карточка
        If Me.Text = "Новая карточка" Then
            cardItem = New Varibles.card
            With cardItem
                ' A new card takes its ID from the organization currently selected elsewhere, not
                ' from any field on this form.
                .ID = Varibles.selectedOrganizationID
                .Organization = txtOrganization.Text
                ' The seven address parts are packed in a fixed order: city, street, house, flat,
                ' index, region, state. Empty parts keep their slot, so fields A and B with the
                ' rest blank give "A#B#####".
                .Address = txtCity.Text & "#" & txtStreet.Text & "#" & txtHouse.Text & "#" & txtFlat.Text & "#" & _
                    txtIndex.Text & "#" & txtRegion.Text & "#" & txtState.Text
                .Comment = txtComments.Text
                .Group = cmbGroup.SelectedItem
                ' Val reads up to the first character it cannot parse and skips spaces, so "12.5"
                ' gives 12.5, "1 5" gives 15, and an empty box gives 0.
                .Discount = Val(txtDiscount.Text)
                .INN = txtINN.Text
                .Bank = txtBank.Text
                .BankBIK = txtBankBIK.Text
                .BankKPP = txtBankKPP.Text
                .BankKS = txtBankKS.Text
                .BankRS = txtBankRS.Text
                .IBAN = txtIBAN.Text
                .SWIFT = txtSWIFT.Text
                .Code = txtCode.Text
            End With

            Dim attachment As String = ""
            ' Each attachment row adds "added time#file name#". Two rows give four fields and a
            ' trailing '#', and no rows leave an empty string.
            For iCounter = 0 To lstAttachments.Items.Count - 1
                attachment = attachment & lstAttachments.Items(iCounter).SubItems(0).Text & "#" & _
                    lstAttachments.Items(iCounter).SubItems(1).Text & "#"
            Next
            cardItem.Attachment = attachment

            'Добавляем карточку в базу данных
            AddCardToDataBase(cardItem)
            'Добавляем карточку в коллекцию
            myCards.Add(cardItem)
        End If

        'Редактирование существующей карточки
        If Me.Text = "Редактирование карточки" Then

            'Выясняем в какой строке находились выбранные данные
            For Each tmpItem As ListViewItem In frmMain.lstOrganizationCards.SelectedItems
                ' If several rows are selected in the main list, the last one wins. With none
                ' selected, selectedCardIndex keeps whatever value it already had.
                selectedCardIndex = GetCardIndexByCardID(tmpItem.SubItems(0).Text)
            Next

            With myCards.Item(selectedCardIndex)
                .Organization = txtOrganization.Text
                .Address = txtCity.Text & "#" & txtStreet.Text & "#" & txtHouse.Text & "#" & txtFlat.Text & "#" & _
                    txtIndex.Text & "#" & txtRegion.Text & "#" & txtState.Text
                .Comment = txtComments.Text
                .Group = cmbGroup.SelectedItem
                .Discount = Val(txtDiscount.Text)
                .INN = txtINN.Text
                .Bank = txtBank.Text
                .BankBIK = txtBankBIK.Text
                .BankKPP = txtBankKPP.Text
                .BankKS = txtBankKS.Text
                .BankRS = txtBankRS.Text
                .IBAN = txtIBAN.Text
                .SWIFT = txtSWIFT.Text
                .Code = txtCode.Text
            End With

            'Заново пересобираем строку с вложениями
            Dim sattachment As String = ""
            For iCounter = 0 To lstAttachments.Items.Count - 1
                sattachment = sattachment & lstAttachments.Items(iCounter).SubItems(0).Text & "#" & _
                    lstAttachments.Items(iCounter).SubItems(1).Text & "#"
            Next
            myCards.Item(selectedCardIndex).Attachment = sattachment

            'Обновляем карточку в базе данных
            UpdateCardInDataBase()
        End If

        ' Runs in both modes so the main window shows the saved or added card.
        RefreshCards()

        'Закрываем окно
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a file, lists it, reads it fully into memory and uploads it under the
    ''' current card's ID.
    ''' </summary>
    Private Sub btnAddDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDocument.Click
        Dim result As DialogResult
        Dim fStreamReader As FileStream
        Dim bytesArray() As Byte
        Dim fileByte As Integer
        Dim fileName As String
        Dim shortName As String
        Dim streamLength As Long

        'Выбор пользователем файла
        OpenFileDialog1.FileName = ""
        result = OpenFileDialog1.ShowDialog
        If result = DialogResult.Cancel Then Exit Sub

        fileName = OpenFileDialog1.FileName

        'Добавляем объект в ListView, отображающий прикрепленные файлы
        If Not String.IsNullOrWhiteSpace(fileName) Then
            ' The row is added before the file is read, which is why the Catch block removes the
            ' last row when reading fails.
            lstAttachments.Items.Add(Now)
            lstAttachments.Items(lstAttachments.Items.Count - 1).SubItems.Add(My.Computer.FileSystem.GetName(fileName))
            ColorListviewItems(lstAttachments)
        End If

        'Заполняем структуру "userFiles" для передачи ее на сервер
        Dim item = New EasySell.EasySellWCFService.UserFile
        item.UserFileName = My.Computer.FileSystem.GetName(fileName)

        'Заполняем массив байтов
        streamLength = 0
        Try
            fStreamReader = File.OpenRead(fileName)
            ' The array is sized to the file length, so an empty file yields a zero-length array.
            ReDim bytesArray(CInt(fStreamReader.Length) - 1)
            ' fileByte starts at 0, so the loop is entered at least once. It ends once ReadByte
            ' returns -1; streamLength also counts that final read, so a 3-byte file leaves it at
            ' 4.
            While fileByte <> -1
                fileByte = fStreamReader.ReadByte()
                If fileByte <> -1 Then
                    bytesArray(streamLength) = CByte(fileByte)
                End If
                streamLength = streamLength + 1
            End While
            fStreamReader.Close()
        Catch ex As Exception
            If fStreamReader IsNot Nothing Then fStreamReader.Close()
            File.AppendAllText(appPath & "\log.txt", _
                                  "[" & Now.ToString & "]" & " Add Document Exception: " & ex.Message & vbCrLf, Encoding.UTF8)
            MsgBox("Не удалось прочитать файл!", MsgBoxStyle.Critical)
            lstAttachments.Items.Item(lstAttachments.Items.Count - 1).Remove()
            Exit Sub
        End Try
        item.UserFileStream = bytesArray

        'Название карточки с вложением
        Dim strCardID As String = myCards(selectedCardIndex).ID

        'Имя подгруженного файла
        shortName = My.Computer.FileSystem.GetName(fileName)

        ' The card ID comes from selectedCardIndex, so the upload is filed under whichever card
        ' that index points to when the button is pressed.
        FileTransferProcedures.UploadFile(item, strCardID, shortName)
    End Sub

    Private Sub lstAttachments_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAttachments.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Removes rows only from the list. The card's attachment string changes only when OK rebuilds
    ''' it.
    ''' </summary>
    Private Sub btnDeleteDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDocument.Click
        If MsgBox("Удалить выделенные вложения безвозвратно?", MsgBoxStyle.YesNo + _
           MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            Dim removed As Boolean
            Do
                removed = False
                ' One row is removed per pass and the For Each is left at once, because removing a
                ' row changes SelectedIndices while it is being enumerated. The outer loop repeats
                ' until nothing is selected.
                For Each lstItem As Integer In lstAttachments.SelectedIndices()
                    lstAttachments.Items.Item(lstItem).Remove()
                    removed = True
                    Exit For
                Next
            Loop While removed
        End If
    End Sub

    Private Sub btnViewDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDocument.Click
        Try
            For Each lstItem As Integer In lstAttachments.SelectedIndices()
                Dim operationSuccess As Boolean = DownloadFile(myCards(selectedCardIndex).ID, lstAttachments.Items.Item(lstItem).SubItems.Item(1).Text)

                If operationSuccess Then
                    Process.Start(appPath & "\Files\" & myCards(selectedCardIndex).ID.ToString & "_" & lstAttachments.Items.Item(lstItem).SubItems.Item(1).Text)
                Else
                    MsgBox("Не удалось открыть файл!", MsgBoxStyle.Critical)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub frmCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContact.Click
        ' Disposing the default instance makes the next access create a fresh form, so a new
        ' contact starts with empty fields.
        frmContact.Dispose()
        frmContact.Text = "Новый контакт"
        frmContact.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills frmContact from the selected contact and records its ID in selectedContactID before
    ''' showing the dialog. With several rows selected, the last match fills the form.
    ''' </summary>
    Private Sub btnEditContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditContact.Click
        frmContact.Text = "Редактирование контакта"

        Dim iCounter As Integer

        For Each lstIndex As Integer In lstContacts.SelectedIndices()
            For iCounter = 0 To myContacts.Count - 1
                ' A row matches when its Tag equals the contact's organization ID and its first
                ' column equals the contact's ID, both compared as numbers via Val.
                If myContacts.Item(iCounter).OrganizationID = Val(lstContacts.Items.Item(lstIndex).Tag) And _
                myContacts.Item(iCounter).ID = Val(lstContacts.Items.Item(lstIndex).SubItems.Item(0).Text) Then
                    With myContacts.Item(iCounter)
                        frmContact.txtSurname.Text = .Surname
                        frmContact.txtName.Text = .Name
                        frmContact.txtMiddleName.Text = .MiddleName
                        frmContact.txtDepartment.Text = .Department
                        frmContact.txtEmail.Text = .Email
                        frmContact.txtICQ.Text = .ICQ
                        frmContact.txtJabber.Text = .Jabber
                        frmContact.txtPhone.Text = .Phone
                        frmContact.txtRank.Text = .Rank
                        frmContact.txtSite.Text = .Site
                        frmContact.txtSkype.Text = .Skype
                        selectedContactID = myContacts.Item(iCounter).ID
                    End With
                End If
            Next
        Next

        frmContact.ShowDialog()
    End Sub

    Private Sub lstContacts_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstContacts.DoubleClick
        btnEditContact_Click(sender, e)
    End Sub

    Private Sub lstContacts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstContacts.SelectedIndexChanged

    End Sub

    Private Sub btnDeleteContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteContact.Click
        ' Deletion works from the shared selection state, and the list is then reloaded for the
        ' current organization.
        DeleteContactFromDataBase()
        RefreshContactList(selectedOrganizationID)
    End Sub

    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        ' Keystrokes other than digits, backspace (8), period (46) and space (32) are swallowed. A
        ' comma can still arrive by pasting, which TextChanged handles.
        If Not Char.IsDigit(e.KeyChar) And
        Not Asc(e.KeyChar) = 8 And
        Not Asc(e.KeyChar) = 46 And
        Not Asc(e.KeyChar) = 32 Then

            e.Handled = True
        End If
    End Sub

    Private Sub txtDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.TextChanged
        ' Val only understands a period as the decimal separator, so "12,5" is rewritten to
        ' "12.5"; otherwise it would be read as 12.
        txtDiscount.Text = txtDiscount.Text.Replace(",", ".")
        ' Assigning Text moves the caret to the start, so it is put back at the end to let typing
        ' continue.
        txtDiscount.SelectionStart = txtDiscount.Text.Length
    End Sub

    Private Sub txtIndex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIndex.KeyPress
        ' The postal index box accepts only digits, backspace (8) and space (32).
        If Not Char.IsDigit(e.KeyChar) And
        Not Asc(e.KeyChar) = 8 And
        Not Asc(e.KeyChar) = 32 Then

            e.Handled = True
        End If
    End Sub

    Private Sub txtIndex_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndex.TextChanged

    End Sub

End Class
