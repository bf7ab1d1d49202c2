''' <summary>
''' Lets the user view, add and delete service types on a two-page wizard, where page 0 shows the
''' list and page 1 takes a new name. OK on page 1 builds a servicetype from the entered name,
''' writes it to the database, appends it to the shared myServiceTypes collection, then returns to
''' page 0 and redraws the list. Delete sends one SQL DELETE per selected row, then calls both
''' refresh procedures. OK or Close on page 0 closes and disposes the form.
''' </summary>
Public Class frmServiceTypes

    Private Sub frmServiceTypes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub frmServiceTypes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GroupsProcedures.RefreshServiceTypesList()
    End Sub

    Private Sub btnAddGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnAddGroup.Click
        WizardPages1.SelectedIndex = 1
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        If WizardPages1.SelectedIndex = 1 Then
            Dim mstty As New Varibles.servicetype
            With mstty
                .Name = txtName.Text
            End With
            GroupsProcedures.AddServiceTypeToDataBase(mstty)
            ' The in-memory collection is updated here alongside the database write.
            Varibles.myServiceTypes.Add(mstty)

            WizardPages1.SelectedIndex = 0
            GroupsProcedures.RefreshServiceTypesList()

        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()
            Me.Dispose()
        End If

    End Sub
    Private Sub btnClose_Click_1(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If WizardPages1.SelectedIndex <> 0 Then
            WizardPages1.SelectedIndex = 0
        ElseIf WizardPages1.SelectedIndex = 0 Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub


    Private Sub lstServiceTypes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstServiceTypes.SelectedIndexChanged
        Dim selIndex As Integer = -1
        ' The loop exits on the first selected index, so selIndex stays -1 only when nothing is
        ' selected.
        For Each selIndex In lstServiceTypes.SelectedIndices
            Exit For
        Next
        If selIndex = -1 Then
            btnDeleteGroup.Enabled = False
        Else
            btnDeleteGroup.Enabled = True
        End If
    End Sub


    Private Sub btnDeleteGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteGroup.Click
        Dim groupName As String = ""
        Dim rez As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Удалить выделенные группы безвозвратно?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, Nothing)
        If rez = MsgBoxResult.No Then
            Exit Sub
        End If
        For Each selectedI As Integer In lstServiceTypes.SelectedIndices

            groupName = lstServiceTypes.Items.Item(selectedI).SubItems(0).Text
            ' Quotes are doubled, so a name like O'Neil becomes O''Neil inside the SQL literal.
            ExchangeProcedures.SendCommand("DELETE From ServiceTypes Where Name='" & groupName.Replace("'", "''") & "';")
        Next
        ' The deletes only touch the database, so the service types are refreshed before the list
        ' is redrawn.
        GroupsProcedures.RefreshServiceTypes()
        GroupsProcedures.RefreshServiceTypesList()
    End Sub

End Class
