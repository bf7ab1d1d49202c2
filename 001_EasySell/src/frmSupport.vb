' Runs a support chat form that sends the user's problem text to a remote support service over
' HTTP GET and shows the conversation the service returns. The send handler first saves any new
' topic title and nickname to local files, then validates input and sends the problem. The fetch
' handler reloads the conversation for the current nickname and title, and the two combo boxes and
' the timer also call it. Both handlers turn the markers [|], [>] and [<] in the response into
' line breaks and speaker labels. On load, both combo boxes are filled from the same files the
' send handler appends to.
Imports System.Net
Imports System.IO

Public Class frmSupport

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' This flag is set when the typed title already appears in the list; the loop does not
        ' stop at a match.
        Dim NickNameExists As Boolean = False
        For Each ListItem In cmbTitle.Items
            If ListItem = cmbTitle.Text Then NickNameExists = True
        Next
        If NickNameExists = False Then
            ' The CRLF terminator lets frmSupport_Load split the file back into one entry per
            ' line.
            My.Computer.FileSystem.WriteAllText(appPath & "\titles", cmbTitle.Text & Chr(13) & Chr(10), True) 'Добавляем в файл название новой темы, если такой еще не бывало
            cmbTitle.Items.Add(cmbTitle.Text) 'Выводим в программе
        End If

        ' The same flag is reset and reused for the nickname check.
        NickNameExists = False
        For Each ListItem In txtNickName.Items
            If ListItem = txtNickName.Text Then NickNameExists = True
        Next
        If NickNameExists = False Then
            My.Computer.FileSystem.WriteAllText(appPath & "\usersnicks", txtNickName.Text & Chr(13) & Chr(10), True) 'Добавляем в файл название юзера, если такой еще не бывало
            txtNickName.Items.Add(txtNickName.Text) 'Выводим в программе
        End If

        ' An email address is only mandatory while CheckBox1 is ticked, through
        ' CheckBox1_CheckedChanged.
        If txtEmail.Required = True And String.IsNullOrWhiteSpace(txtEmail.Text) Then
            MsgBox("Пожалуйста, укажите Ваш электронный адрес, чтобы мы могли продублировать на него ответ.", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf String.IsNullOrWhiteSpace(cmbTitle.Text) Then
            MsgBox("Пожалуйста, укажите тему обращения.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim message As String = ""
        ' Sending goes to SendProblemDescription.ashx, refreshing the conversation to GetMessage.ashx.
        Dim strUri As String = URL & "/SupportService/SendProblemDescription.ashx?ClientID=" & My.Computer.Name & "|" & My.User.Name & _
                                                                                                                "&NickName=" & Uri.EscapeDataString(txtNickName.Text) & _
                                                                                                                "&Title=" & Uri.EscapeDataString(cmbTitle.Text) & _
                                                                                                                "&Problem=" & Uri.EscapeDataString(txtProblem.Text) & _
                                                                                                                "&Software=EasySell"
        ' When the box is unticked, no Email parameter is sent at all.
        If txtEmail.Required = True Then strUri += "&Email=" & Uri.EscapeDataString(txtEmail.Text)

        Dim req As HttpWebRequest
        req = WebRequest.Create(strUri)
        req.Method = "GET"

        Dim response As HttpWebResponse
        ' GetResponse throws WebException on connection failure or an error status; it is not
        ' caught here, so it reaches the caller.
        response = req.GetResponse

        Dim mystream As Stream = response.GetResponseStream()
        Dim reader As New StreamReader(mystream)
        ' ReadToEnd consumes the whole body, so this loop runs at most once; an empty body leaves
        ' message as "".
        Do While (reader.Peek() >= 0)
            message = reader.ReadToEnd()
        Loop
        ' Unless the response is closed, the connection is not released, and after two requests the next ones wait until timeout.
        response.Close()
        ' Clearing the input lets Timer1_Tick resume its periodic refreshes.
        txtProblem.Text = ""
        ' For example, "[>]Hi[|][<]Hello" becomes "Я: Hi", a line break, then "Техническая
        ' поддержка: Hello".
        txtCorrespondence.Text = message.Replace("[|]", Chr(13) & Chr(10)).Replace("[>]", "Я: ").Replace("[<]", "Техническая поддержка: ")
        ' Putting the caret at the end and focusing the transcript scrolls it to the latest
        ' message before focus returns to the input box.
        txtCorrespondence.SelectionStart = txtCorrespondence.Text.Length
        txtCorrespondence.Focus()
        txtProblem.Focus()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Timer1_Tick checks the name itself before calling, so this message box only appears on a
        ' manual click or a combo selection.
        If String.IsNullOrWhiteSpace(txtNickName.Text) Then
            MsgBox("Пожалуйста, укажите Ваше имя.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim message As String = ""
        ' ClientID joins the machine and user names with a pipe and, unlike the other values, is
        ' not escaped.
        Dim strUri As String = URL & "/SupportService/GetMessage.ashx?ClientID=" & My.Computer.Name & "|" & My.User.Name & "&NickName=" & Uri.EscapeDataString(txtNickName.Text) & "&Title=" & Uri.EscapeDataString(cmbTitle.Text) & "&Software=EasySell"
        Dim req As HttpWebRequest
        req = WebRequest.Create(strUri)
        req.Method = "GET"

        Dim response As HttpWebResponse
        response = req.GetResponse

        Dim mystream As Stream = response.GetResponseStream()
        Dim reader As New StreamReader(mystream)
        Do While (reader.Peek() >= 0)
            message = reader.ReadToEnd()
        Loop
        ' Unless the response is closed, the connection is not released, and after two requests the next ones wait until timeout.
        response.Close()
        ' This also discards any unsent text, so choosing a combo item while typing loses the
        ' draft.
        txtProblem.Text = ""
        txtCorrespondence.Text = message.Replace("[|]", Chr(13) & Chr(10)).Replace("[>]", "Я: ").Replace("[<]", "Техническая поддержка: ")
        txtCorrespondence.SelectionStart = txtCorrespondence.Text.Length
        txtCorrespondence.Focus()
        txtProblem.Focus()
    End Sub


    Private Sub cmbTitle_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTitle.SelectedIndexChanged
        ' Picking a topic reloads its conversation at once; a WebException here is not caught.
        Button3_Click(sender, e)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' This controls both the validation in Button2_Click and whether Email is added to the
        ' request.
        txtEmail.Required = CheckBox1.Checked
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Skipped while a message is being typed, because the reload would erase it; this also
        ' avoids the empty-name message box. While the server can't be reached, the conversation
        ' stays as it is and the next tick tries again.
        Try
            ' And evaluates all three conditions, so no check short-circuits the others.
            If Not String.IsNullOrWhiteSpace(txtNickName.Text) And Not String.IsNullOrWhiteSpace(cmbTitle.Text) And String.IsNullOrWhiteSpace(txtProblem.Text) Then Button3_Click(sender, e)
        Catch ex As WebException
        End Try
    End Sub

    Private Sub frmSupport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' A missing file leaves the list empty; blank pieces, including the one after the final
        ' CRLF, are skipped.
        If My.Computer.FileSystem.FileExists(appPath & "\titles") Then
            Dim titleslist As String = My.Computer.FileSystem.ReadAllText(appPath & "\titles")
            Dim titles() As String = Split(titleslist, Chr(13) & Chr(10))
            For i = 0 To UBound(titles)
                If Not String.IsNullOrWhiteSpace(titles(i)) Then cmbTitle.Items.Add(titles(i))
            Next
        End If
        If My.Computer.FileSystem.FileExists(appPath & "\usersnicks") Then
            Dim usersnickslist As String = My.Computer.FileSystem.ReadAllText(appPath & "\usersnicks")
            Dim usersnicks() As String = Split(usersnickslist, Chr(13) & Chr(10))
            For i = 0 To UBound(usersnicks)
                If Not String.IsNullOrWhiteSpace(usersnicks(i)) Then txtNickName.Items.Add(usersnicks(i))
            Next
        End If
    End Sub

    Private Sub txtNickName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtNickName.SelectedIndexChanged
        ' Picking a nickname reloads that user's conversation for the current title.
        Button3_Click(sender, e)
    End Sub
End Class
