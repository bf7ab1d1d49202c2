''' <summary>
''' Manages product types through a two-page wizard: page 0 lists the types, and page 1 takes a new
''' name. OK on page 1 stores the type both in the database and in the in-memory myTypes list, then
''' returns to the list. OK or Close on page 0 closes and disposes the form. Deleting runs one SQL
''' delete per selected name and then rebuilds the list, while the toolbar button adds any type that
''' goods name but myTypes lacks.
''' </summary>
Public Class frmTypes

    Private Sub frmGroups_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        RefreshTypeList()
    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        WizardPages1.SelectedIndex = 1
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If WizardPages1.SelectedIndex = 1 Then
            Dim NewGroup As New type
            With NewGroup
                .Name = txtName.Text
            End With
            GroupsProcedures.AddTypeToDataBase(NewGroup)
            myTypes.Add(NewGroup)
            WizardPages1.SelectedIndex = 0
            GroupsProcedures.RefreshTypeList()
        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' On page 1, Close discards the typed name and goes back to the list without saving.
        If WizardPages1.SelectedIndex <> 0 Then
            WizardPages1.SelectedIndex = 0
        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub lstGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        Dim GrNum As Integer = -1
        ' The loop only takes the first selected index; with nothing selected, GrNum stays -1. For
        ' example, selection {3,5} gives 3 and enables Delete.
        For Each GrNum In lstGroups.SelectedIndices
            Exit For
        Next
        If GrNum = -1 Then
            btnDeleteGroup.Enabled = False
        Else
            btnDeleteGroup.Enabled = True
        End If
    End Sub

    Private Sub btnDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGroup.Click
        Dim GroupName As String = ""
        Dim Button As MsgBoxResult
        Button = MsgBox("Удалить выделенные группы безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Button = MsgBoxResult.No Then Exit Sub
        For Each Index As Integer In lstGroups.SelectedIndices
            GroupName = lstGroups.Items(Index).SubItems(0).Text
            ' Quotes are doubled, so O'Neil becomes O''Neil inside the SQL literal. Rows are
            ' matched by name, so every row with that name is removed.
            SendCommand("DELETE From Types Where Name='" & GroupName.Replace("'", "''") & "';")
        Next

        ' The lists are refreshed once, after all deletes have run.
        RefreshTypes()
        RefreshTypeList()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        For i As Integer = 0 To myGoods.Count - 1
            Dim IsInTypes As Boolean = False
            Dim GoodType As String = myGoods(i).Type
            For k As Integer = 0 To myTypes.Count - 1
                If myTypes(k).Name = myGoods(i).Type Then IsInTypes = True : Exit For
            Next
            If IsInTypes = False Then
                Dim T As New EasySell.type
                T.Name = GoodType
                AddTypeToDataBase(T)
                ' Adding T here lets later goods of the same type find it, so each missing name is
                ' stored only once.
                myTypes.Add(T)
            End If
        Next
        RefreshTypeList()
    End Sub
End Class
