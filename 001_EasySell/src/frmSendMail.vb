''' <summary>
''' Mailing letters to the contacts of the selected cards. Opened from frmMain (ShowDialog);
''' before showing it the caller resets CheckBox1, TabControl1.SelectedIndex and WebBrowser1.DocumentText.
''' SendMails (MainProcedures) fills in the recipients and the letter's tags.
''' </summary>
Public Class frmSendMail

    Private Sub frmSendMail_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        'Re-read the template list on each show: templates are created in the mail template editor
        If (Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyTemplates")) Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyTemplates")
        End If
        cmbTemplate.Items.Clear()
        For Each FileName As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\MyTemplates", FileIO.SearchOption.SearchTopLevelOnly, "*.est")
            cmbTemplate.Items.Add(My.Computer.FileSystem.GetName(FileName))
        Next
        If cmbTemplate.Items.Count > 0 Then cmbTemplate.SelectedIndex = 0
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        cmbTemplate.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Letter template: the selected file from MyTemplates or, without a template, just the letter text.
    ''' </summary>
    Private Function GetTemplate() As String
        If CheckBox1.Checked And cmbTemplate.SelectedIndex <> -1 Then
            Return System.IO.File.ReadAllText(My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath & "\MyTemplates", cmbTemplate.Text))
        End If
        Return "[Content]"
    End Function

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        'Letter preview: the template with the letter text; the recipient's tags stay as they are
        If TabControl1.SelectedIndex = 1 Then
            WebBrowser1.DocumentText = GetTemplate().Replace("[Content]", txtText.Text)
        End If
    End Sub

    Private Sub btnAddAttachment_Click(sender As Object, e As EventArgs) Handles btnAddAttachment.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each FileName As String In OpenFileDialog1.FileNames
                lstAttachments.Items.Add(FileName)
            Next
        End If
    End Sub

    Private Sub btnDeleteAttachment_Click(sender As Object, e As EventArgs) Handles btnDeleteAttachment.Click
        If lstAttachments.SelectedIndex <> -1 Then
            lstAttachments.Items.RemoveAt(lstAttachments.SelectedIndex)
        End If
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Dim attachments(lstAttachments.Items.Count - 1) As String
        lstAttachments.Items.CopyTo(attachments, 0)

        Me.Cursor = Cursors.WaitCursor
        SendMails(GetTemplate(), txtTheme.Text, txtText.Text, txtEmail.Text, txtPassword.Text, txtPort.Text, txtServer.Text, chkSSL.Checked, attachments)
        Me.Cursor = Cursors.Default

        MsgBox("Рассылка завершена.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
