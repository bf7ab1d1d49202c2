''' <summary>
''' A search dialog that marks rows matching a word in one of the main form's lists, chosen by the
''' region combo. Each search routine joins the fields of every record in a shared collection
''' (myCards, myContacts, myServices, myServiceSells, mySells) into one string and tests whether it
''' contains the word. For each matching record, it selects the list rows whose first column parses
''' to that record's ID. The shared flag useUCaseWhenSearching, set by the check box, decides
''' whether both sides are upper-cased first. When chkRemoveElse is checked, every row left
''' unselected is then removed, so selection must finish before removal. On load, the combo defaults
''' to the region of the main form's current tab.
''' </summary>
Public Class frmSearchOptions

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRegion.SelectedIndexChanged

    End Sub

    Private Sub chkUseUCase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseUCase.CheckedChanged
        ' The flag lives outside this class, so it outlasts the dialog and is read by every search
        ' routine. False means the search ignores case, because text and word are both
        ' upper-cased.
        useUCaseWhenSearching = chkUseUCase.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The dialog is hidden before the main form's lists change, and the Close at the end runs
        ' whichever branch is taken.
        Me.Hide()
        ' Regions 1 to 5 open tab pages 0, 1, 2, 3 and 4 and run the search for that region.
        ' Region 0 only copies the word into the search boxes and runs no search here. Other
        ' indices, including -1, only close the dialog.
        Select Case cmbRegion.SelectedIndex
            Case 0
                'all
                frmMain.txtSearchOrganization.Text = txtSearch.Text
                ' This case also writes into frmMainStore, a form separate from frmMain.
                frmMainStore.txtSearchGoods.Text = txtSearch.Text
                frmMain.txtSearchSells.Text = txtSearch.Text
                frmMain.txtSearchServices.Text = txtSearch.Text
                frmMain.txtSearchServiceSells.Text = txtSearch.Text

            Case 1
                frmMain.TabControl1.SelectedTab = frmMain.TabControl1.TabPages(0)
                frmMain.txtSearchOrganization.Text = txtSearch.Text
                SearchOrganizations()
            Case 2
                frmMain.TabControl1.SelectedTab = frmMain.TabControl1.TabPages(1)
                ' The word travels through ToolStripLabel5 because SearchPrivatePersons reads it
                ' back from there.
                frmMain.ToolStripLabel5.Text = txtSearch.Text
                SearchPrivatePersons()
            Case 3
                frmMain.TabControl1.SelectedTab = frmMain.TabControl1.TabPages(2)
                frmMain.txtSearchSells.Text = txtSearch.Text
                SearchSells()
            Case 4
                frmMain.TabControl1.SelectedTab = frmMain.TabControl1.TabPages(3)
                frmMain.txtSearchServices.Text = txtSearch.Text
                SearchServices()
            Case 5
                frmMain.TabControl1.SelectedTab = frmMain.TabControl1.TabPages(4)
                frmMain.txtSearchServiceSells.Text = txtSearch.Text
                SearchServiceSells()
        End Select
        Close()
    End Sub

    Private Sub SearchOrganizations()
        'search all organizations
        Dim word As String = frmMain.txtSearchOrganization.Text
        Dim str As String
        Dim i, j As Integer
        ' Earlier selections are cleared so that only this search's matches stay selected, since
        ' the remove pass treats every unselected row as a non-match.
        frmMain.lstOrganizationCards.SelectedItems.Clear()
        For i = 0 To myCards.Count - 1
            str = ""
            ' The fields are joined with no separator, so a word can match across a field
            ' boundary. For example, Comment "ab" followed by Address "cd" contains "bc".
            str = myCards(i).Attachment + myCards(i).Comment + myCards(i).Address + myCards(i).Group + myCards(i).Organization + myCards(i).Discount.ToString 'ignore codes
            ' Upper-casing the word again on every record gives the same result each time. An
            ' empty word is contained in every string, so it selects each row whose ID matches a
            ' record.
            If useUCaseWhenSearching = False Then
                str = UCase(str)
                word = UCase(word)
            End If
            If str.Contains(word) Then
                For j = 0 To frmMain.lstOrganizationCards.Items.Count - 1
                    ' Val reads the leading number of the first column, so "12" gives 12 and
                    ' non-numeric text gives 0. The inner loop scans every row, so all rows
                    ' sharing an ID are selected.
                    If Val(frmMain.lstOrganizationCards.Items(j).SubItems(0).Text) = myCards(i).ID Then
                        frmMain.lstOrganizationCards.Items(j).Selected = True
                        frmMain.lstOrganizationCards.Items(j).EnsureVisible()
                    End If
                Next
            End If
        Next
        If chkRemoveElse.Checked = True Then
' Removing a row shifts the later indices, so each removal restarts the scan from 0 until a full
' pass finds no unselected row. With n unselected rows this rescans the list n times, and if
' nothing matched, the list is emptied.
again:
            For j = 0 To frmMain.lstOrganizationCards.Items.Count - 1
                If frmMain.lstOrganizationCards.Items(j).Selected = False Then
                    frmMain.lstOrganizationCards.Items(j).Remove()
                    GoTo again
                End If
            Next
        End If
    End Sub

    Private Sub SearchPrivatePersons()
        'search private persons
        Dim word As String = frmMain.ToolStripLabel5.Text
        Dim str As String
        Dim i, j, k, m As Integer
        frmMain.lstPrivatePersonCards.SelectedItems.Clear()
        For i = 0 To myCards.Count - 1
            str = ""
            str = myCards(i).Attachment + myCards(i).Comment + myCards(i).Address + myCards(i).Group + myCards(i).Organization + myCards(i).Discount.ToString 'ignore codes
            ' Only the first contact whose OrganizationID equals the card's ID is appended,
            ' because of the Exit For. Later contacts of the same card are not searched.
            For j = 0 To myContacts.Count - 1
                If myCards(i).ID = myContacts(j).OrganizationID Then
                    With myContacts(j)
                        str &= .ICQ + .Jabber + .MiddleName + .Name + .Phone + .Site + .Skype + .Surname
                    End With
                    Exit For
                End If
            Next
            ' Case folding happens after the contact fields are appended, so those fields are
            ' folded too.
            If useUCaseWhenSearching = False Then
                str = UCase(str)
                word = UCase(word)
            End If
            If str.Contains(word) Then
                For k = 0 To frmMain.lstPrivatePersonCards.Items.Count - 1
                    If Val(frmMain.lstPrivatePersonCards.Items(k).SubItems(0).Text) = myCards(i).ID Then
                        frmMain.lstPrivatePersonCards.Items(k).Selected = True
                        frmMain.lstPrivatePersonCards.Items(k).EnsureVisible()
                    End If
                Next
            End If
        Next
        ' The remove pass runs the same way as in SearchOrganizations, restarting after each
        ' removal.
        If chkRemoveElse.Checked = True Then
again:
            For m = 0 To frmMain.lstPrivatePersonCards.Items.Count - 1
                If frmMain.lstPrivatePersonCards.Items(m).Selected = False Then
                    frmMain.lstPrivatePersonCards.Items(m).Remove()
                    GoTo again
                End If
            Next
        End If
    End Sub

    Private Sub SearchServices()
        'search all Services
        Dim word As String = frmMain.txtSearchServices.Text
        Dim str As String
        Dim i, j, k As Integer
        frmMain.lstServices.SelectedItems.Clear()
        For i = 0 To myServices.Count - 1
            str = ""
            ' Store is joined twice. This adds no new matches but doubles its length in the
            ' string.
            str = myServices(i).Name + myServices(i).Price + myServices(i).Store + myServices(i).Resources + myServices(i).Type + myServices(i).Store
            If useUCaseWhenSearching = False Then
                str = UCase(str)
                word = UCase(word)
            End If
            If str.Contains(word) Then
                For j = 0 To frmMain.lstServices.Items.Count - 1
                    If Val(frmMain.lstServices.Items(j).SubItems(0).Text) = myServices(i).ID Then
                        frmMain.lstServices.Items(j).Selected = True
                        frmMain.lstServices.Items(j).EnsureVisible()
                    End If
                Next
            End If
        Next
        ' Unselected service rows are removed one at a time, with the scan restarting after each
        ' removal.
        If chkRemoveElse.Checked = True Then
again:
            For k = 0 To frmMain.lstServices.Items.Count - 1
                If frmMain.lstServices.Items(k).Selected = False Then
                    frmMain.lstServices.Items(k).Remove()
                    GoTo again
                End If
            Next
        End If
    End Sub

    Private Sub SearchServiceSells()
        'search service sales
        Dim word As String = frmMain.txtSearchServiceSells.Text
        Dim str As String
        Dim i, j, k As Integer
        frmMain.lstServiceSells.SelectedItems.Clear()
        For i = 0 To myServiceSells.Count - 1
            str = ""
            ' ID and OrganizationID are included as text, so a numeric word can match them.
            ' DateTime.ToString follows the current culture's format.
            str = myServiceSells(i).Comment + myServiceSells(i).DateTime.ToString + myServiceSells(i).Type + myServiceSells(i).ID.ToString _
                + myServiceSells(i).Name + myServiceSells(i).OrganizationID.ToString + myServiceSells(i).Price + myServiceSells(i).Quantity _
                + myServiceSells(i).Store
            If useUCaseWhenSearching = False Then
                str = UCase(str)
                word = UCase(word)
            End If
            If str.Contains(word) Then
                For j = 0 To frmMain.lstServiceSells.Items.Count - 1
                    ' Rows are matched to records by the numeric value of their first column, as
                    ' in the other searches.
                    If Val(frmMain.lstServiceSells.Items(j).SubItems(0).Text) = myServiceSells(i).ID Then
                        frmMain.lstServiceSells.Items(j).Selected = True
                        frmMain.lstServiceSells.Items(j).EnsureVisible()
                    End If
                Next
            End If
        Next
        ' Removal restarts the scan after each row because Remove shifts the later indices.
        If chkRemoveElse.Checked = True Then
again:
            For k = 0 To frmMain.lstServiceSells.Items.Count - 1
                If frmMain.lstServiceSells.Items(k).Selected = False Then
                    frmMain.lstServiceSells.Items(k).Remove()
                    GoTo again
                End If
            Next
        End If
    End Sub

    Private Sub SearchSells()
        'search  sales
        Dim word As String = frmMain.txtSearchSells.Text
        Dim str As String
        Dim i, j, k As Integer
        frmMain.lstSells.SelectedItems.Clear()
        For i = 0 To mySells.Count - 1
            str = ""
            ' The search covers every listed field, including GoodID, ID and OrganizationID as
            ' text, and Store is joined once.
            str = mySells(i).Comment + mySells(i).DateTime.ToString + mySells(i).Dimension + mySells(i).GoodID.ToString _
                + mySells(i).ID.ToString + mySells(i).Name + mySells(i).OrganizationID.ToString + mySells(i).Price + mySells(i).Provider _
                + mySells(i).Quantity + mySells(i).Type + mySells(i).URL + mySells(i).Store
            If useUCaseWhenSearching = False Then
                str = UCase(str)
                word = UCase(word)
            End If
            If str.Contains(word) Then
                For j = 0 To frmMain.lstSells.Items.Count - 1
                    If Val(frmMain.lstSells.Items(j).SubItems(0).Text) = mySells(i).ID Then
                        frmMain.lstSells.Items(j).Selected = True
                        frmMain.lstSells.Items(j).EnsureVisible()
                    End If
                Next
            End If
        Next
        ' Once the matches are selected, any rows still unselected are stripped from lstSells.
        If chkRemoveElse.Checked = True Then
again:
            For k = 0 To frmMain.lstSells.Items.Count - 1
                If frmMain.lstSells.Items(k).Selected = False Then
                    frmMain.lstSells.Items(k).Remove()
                    GoTo again
                End If
            Next
        End If
    End Sub

    Private Sub frmSearchOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tab indices 0 to 4 map to regions 1 to 5, matching the tab pages that btnOK_Click opens.
        ' For any other tab index, this code does not set the combo.
        Select Case frmMain.TabControl1.SelectedIndex
            Case 0
                cmbRegion.SelectedIndex = 1
            Case 1
                cmbRegion.SelectedIndex = 2
            Case 2
                cmbRegion.SelectedIndex = 3
            Case 3
                cmbRegion.SelectedIndex = 4
            Case 4
                cmbRegion.SelectedIndex = 5
        End Select
    End Sub
End Class
