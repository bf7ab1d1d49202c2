' Edits the server address and port kept as two lines in a "settings" file beside the executable,
' and shows the service URL they form. Loading fills the fields from that file if it exists, OK
' overwrites the file, and editing either field rebuilds the URL.
Imports System.IO

Public Class frmSettings

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'На основе текста в полях, формируется и записывается в файл строка с настройками:
        ' http://localhost
        ' 7832

        System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\settings", Me.txtAddress.Text & vbNewLine)
        ' WriteAllText has already replaced the file with the address line, so appending puts the
        ' port on the second line, the order the load handler reads.
        System.IO.File.AppendAllText(My.Application.Info.DirectoryPath & "\settings", Me.txtPort.Text & vbNewLine)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Если файл с настройками сервера существует, открыть его
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\settings") Then

            Dim arrSettings() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings")

            Try
                ' If the file has fewer than two lines, indexing fails, the damaged-file message
                ' is shown, and any field already filled keeps its value.
                txtAddress.Text = arrSettings(0)
                txtPort.Text = arrSettings(1)
            Catch ex As Exception
                MsgBox("Файл настроек поврежден.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            End Try
        End If

    End Sub

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
        txtURL.Text = txtAddress.Text & ":" & txtPort.Text & "/" & "EasySellWCFService"
    End Sub

    Private Sub txtPort_TextChanged(sender As Object, e As EventArgs) Handles txtPort.TextChanged
        txtURL.Text = txtAddress.Text & ":" & txtPort.Text & "/" & "EasySellWCFService"
    End Sub
End Class
