''' <summary>
''' SMS mailing to the contacts of the selected frmMain cards. Opened from frmMain (ShowDialog).
''' Messages go through the SMS gateway from the settings (SMSGate: Use and String). The gateway access string is
''' its HTTP address with the credentials, in which [PHONE] and [TEXT] are replaced by the number and text;
''' one request per number.
''' </summary>
Public Class frmSendSMS

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If Not useSMSGate Then
            MsgBox("SMS-шлюз выключен. Включите его и укажите строку доступа к шлюзу в настройках программы.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Cards are chosen the same way as for mailing letters (SendMails)
        Dim lstCards As ListView = Nothing
        Select Case frmMain.TabControl1.SelectedIndex
            Case 0
                lstCards = frmMain.lstOrganizationCards
            Case 1
                lstCards = frmMain.lstPrivatePersonCards
        End Select

        Dim sent As Integer = 0
        If lstCards IsNot Nothing And Not myContacts Is Nothing Then
            For Each i As Integer In lstCards.SelectedIndices
                For k As Integer = 0 To myContacts.Count - 1
                    If myContacts(k).OrganizationID = Val(lstCards.Items(i).SubItems(0).Text) And Trim(myContacts(k).Phone) <> "" Then
                        Try
                            Dim url As String = passwordSMSGate.Replace("[PHONE]", Uri.EscapeDataString(Trim(myContacts(k).Phone))).Replace("[TEXT]", Uri.EscapeDataString(txtText.Text))
                            Using client As New Net.WebClient
                                client.DownloadString(url)
                            End Using
                            sent += 1
                        Catch ex As Exception
                            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] SMS Exception: " & ex.Message & vbNewLine, System.Text.Encoding.UTF8)
                            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
                        End Try
                    End If
                Next
            Next
        End If

        MsgBox("Отправлено сообщений: " & sent.ToString, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
