Public Class frmFirstRun

    Private Sub frmFirstRun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Показываем, что нужно указать в клиенте для подключения к серверу
        Dim serverURL As String = "http://localhost"
        Dim port As String = "7832"
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is frmMain Then
                serverURL = CType(frm, frmMain).serverURL
                port = CType(frm, frmMain).port
            End If
        Next
        txtAddress.Text = New Uri(serverURL).Host
        txtPort.Text = port
        txtServerName.Text = "EasySellWCFService"
        txtURL.Text = serverURL & ":" & port & "/EasySellWCFService"
        txtLogin.Text = "admin"
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
