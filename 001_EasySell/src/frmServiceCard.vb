''' <summary>
''' Edits one service and its resources. Resources live in the shared string tempResources as rows
''' joined by "&lt;RESROW&gt;" with fields joined by "&lt;RESITEM&gt;". The resource dialog fills
''' the string, this form parses it into lstResources, and OK copies it into the saved service. The
''' caption text chooses between insert and update, and OK, the close button and form closing each
''' clear tempResources.
''' </summary>
Public Class frmServiceCard

    Private Sub btnAddResource_Click(sender As System.Object, e As System.EventArgs) Handles btnAddResource.Click
        ' Disposing the default instance first makes ShowDialog open a fresh dialog instead of a
        ' reused one.
        frmResources.Dispose()
        frmResources.ShowDialog()
        lstResources.Items.Clear()

        ' For example, "A<RESITEM>1<RESITEM>2<RESITEM>3<RESROW>" splits into one row plus a
        ' trailing empty string, which the whitespace check skips.
        Dim resRows() As String = Split(tempResources, "<RESROW>")

        For j As Integer = 0 To UBound(resRows)
            If Not String.IsNullOrWhiteSpace(resRows(j)) Then
                Dim resItem() As String = Split(resRows(j), "<RESITEM>")
                ' Each row is read as four fields: the first is the item text and the next three
                ' are its subitems.
                If resItem.Length > 0 Then
                    With lstResources
                        .Items.Add(resItem(0))
                        .Items(.Items.Count - 1).SubItems.Add(resItem(1))
                        .Items(.Items.Count - 1).SubItems.Add(resItem(2))
                        .Items(.Items.Count - 1).SubItems.Add(resItem(3))
                    End With
                End If
            End If
        Next
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' The mode depends on the exact caption string, so a caption that matches neither branch
        ' saves nothing.
        If Me.Text = "Новая услуга" Then
            Dim NewService As New service
            With NewService
                .Name = txtName.Text
                .Price = txtPrice.Text
                .Type = cmbServiceType.SelectedItem
                .Time = txtTime.Text
                .Store = cmbStore.SelectedItem
                .Resources = tempResources

            End With

            ' A new service goes into both the in-memory list and the database.
            myServices.Add(NewService)
            AddServiceToDataBase(NewService)


        End If
        If Me.Text = "Редактирование услуги" Then

            Dim EditService As New service
            With EditService
                .ID = selectedServiceID
                .Name = txtName.Text
                .Price = txtPrice.Text
                .Type = cmbServiceType.SelectedItem
                .Time = txtTime.Text
                .Store = cmbStore.SelectedItem
                .Resources = tempResources
            End With
            UpdateServiceInDataBase(EditService)
            ' After the list is rebuilt, the row whose first column equals selectedServiceID is
            ' selected again and scrolled into view.
            RefreshServiceList()
            For g As Integer = 0 To frmMain.lstServices.Items.Count - 1
                If frmMain.lstServices.Items(g).SubItems(0).Text = selectedServiceID.ToString Then
                    frmMain.lstServices.Items(g).Selected = True
                    frmMain.lstServices.Items(g).EnsureVisible()
                    Exit For
                End If
            Next

        End If
        tempResources = ""
        Close()
    End Sub

    Private Sub frmServiceCard_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tempResources = ""
    End Sub

    Private Sub frmServiceCard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        tempResources = ""
    End Sub

    Private Sub btnDeleteResource_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteResource.Click
        Dim msgb As MsgBoxResult

        ' Answering Yes removes every resource at once, clearing both the string and the list.
        msgb = MsgBox("Вы действительно хотите удалить ресурсы?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If msgb = MsgBoxResult.Yes Then
            tempResources = ""
            lstResources.Items.Clear()
        End If
    End Sub
End Class
