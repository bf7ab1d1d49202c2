''' <summary>
''' Manages groups through a two-page wizard, where page 0 lists the groups and page 1 takes a new
''' group's name. On page 1, OK builds a group from the text box, passes it to AddGroupToDataBase,
''' appends it to myGroups and goes back to the list; on page 0, OK closes the form. Close returns
''' to page 0 from any other page and otherwise closes the form. The list is reloaded whenever page
''' 0 is re-entered.
''' </summary>
Public Class frmGroups
    Private Sub frmGroups_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reloads only on the list page, so re-activating the form during entry leaves page 1
        ' untouched.
        If WizardPages1.SelectedIndex = 0 Then
            RefreshGroupList()
        End If
    End Sub

    Private Sub frmGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        WizardPages1.SelectedIndex = 1
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If WizardPages1.SelectedIndex = 1 Then
            Dim mygr As New group
            With mygr
                .Name = txtName.Text
            End With
            AddGroupToDataBase(mygr)
            myGroups.Add(mygr)
            WizardPages1.SelectedIndex = 0

            RefreshGroupList()

        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()

        End If
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If WizardPages1.SelectedIndex <> 0 Then
            WizardPages1.SelectedIndex = 0
            RefreshGroupList()
        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub lstGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        ' The loop body never runs on an empty selection, leaving -1; otherwise idx takes the
        ' first selected index, so this only tests whether any row is selected.
        Dim idx As Integer = -1
        For Each idx In lstGroups.SelectedIndices
            Exit For
        Next

        If idx = -1 Then
            btnDeleteGroup.Enabled = False
        Else
            btnDeleteGroup.Enabled = True
        End If

    End Sub

    Private Sub btnDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGroup.Click
        Dim SelectedName As String = ""
        ' If several rows are selected, the last one's first column wins.
        For Each idx As Integer In lstGroups.SelectedIndices

            SelectedName = lstGroups.Items.Item(idx).SubItems.Item(0).Text
        Next


        Dim Reply As MsgBoxResult
        Reply = MsgBox("Удалить выделенную группу безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        ' The prompt comes before the empty-name check, so it appears even when nothing is
        ' selected.
        If Reply = MsgBoxResult.No Then Exit Sub

        If String.IsNullOrWhiteSpace(SelectedName) Then Exit Sub
        ' Doubling quotes keeps a name like Tom's inside the literal as Tom''s.
        SendCommand("DELETE From Groups Where Name='" & SelectedName.Replace("'", "''") & "';")

        RefreshGroups()
        RefreshGroupList()
    End Sub
End Class
