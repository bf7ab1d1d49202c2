''' <summary>
''' Lets the user view, add and delete feed URLs kept in the shared myRSSs collection, and saves
''' them to a file named rss under appPath. On load, the list view is filled from myRSSs. The add
''' button switches the wizard to page 1, where OK appends the typed URL and returns to page 0.
''' Delete removes list rows only after a Yes answer. Nothing reaches myRSSs or disk until OK
''' rebuilds the collection from the list and writes one URL per line, closing the form when the
''' wizard is on page 0.
''' </summary>
Public Class frmRSS

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' проверяем, мы добавляли новую ленту в коллекцию
        If WizardPages1.SelectedIndex = 1 Then
            Dim r As New rss_
            With r
                .URL = txtURL.Text
            End With
            myRSSs.Add(r)
            ' добавляем ленту в коллекцию и в листвью
            WizardPages1.SelectedIndex = 0
            lstRSS.Items.Add(r.URL)
        End If

        Dim str As String = ""
        ' если что-то удаляли, перезаписываем коллекцию
        myRSSs.Clear()
        Dim i As Integer
        ' The list view is the source of truth here, so rows removed with the delete button drop
        ' out of myRSSs as well.
        For i = 0 To lstRSS.Items.Count - 1
            Dim rr As New rss_
            With rr
                .URL = lstRSS.Items(i).SubItems(0).Text
            End With
            myRSSs.Add(rr)
            str &= lstRSS.Items(i).SubItems(0).Text & vbNewLine
        Next
        ' False overwrites the file, so for rows a and b the file holds exactly a and b, each
        ' followed by a line break.
        My.Computer.FileSystem.WriteAllText(appPath & "\rss", str, False)

        If WizardPages1.SelectedIndex = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub frmRSS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstRSS.Items.Clear()
        Dim i As Integer
        For i = 0 To myRSSs.Count - 1
            lstRSS.Items.Add(myRSSs.Item(i).URL)
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        WizardPages1.SelectedIndex = 1
    End Sub

    Private Sub lstRSS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRSS.SelectedIndexChanged
        ' проверяем выделение новостной ленты в listview
        Dim i As Integer = -1
        ' The loop only tests whether any index exists; i stays -1 when nothing is selected.
        For Each i In lstRSS.SelectedIndices
            Exit For
        Next
        If i = -1 Then
            btnDeleteRSS.Enabled = False
        Else
            btnDeleteRSS.Enabled = True
        End If
    End Sub

    Private Sub btnDeleteRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRSS.Click
        Dim r As MsgBoxResult = MsgBox("Удалить выделенную новостную ленту?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If r = MsgBoxResult.No Then Exit Sub

        Dim indx As Integer
        For Each indx In lstRSS.SelectedIndices
            lstRSS.Items(indx).Remove()
        Next
    End Sub
End Class
