''' <summary>
''' License activation. Opened from frmMain, frmMainAdmin and frmMainPriceLists (ShowDialog)
''' when there is no license file; CheckBox1 = continue in demo mode.
''' </summary>
Public Class frmActivation

    Private Sub frmActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtHardwareID.Text = GetMACAddress()
        txtEmail.Text = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        EmailLic = txtEmail.Text.Trim()
        SaveSetting("EasySell - ObvoRia", "Interface", "E-mail", EmailLic)
        'The key is saved only if it fits this computer and e-mail address
        If isLicensed(txtKey.Text.Trim()) = 0 Then
            System.IO.File.WriteAllText(appPath & "\lic", txtKey.Text.Trim())
            MsgBox("Лицензия активирована. Перезапустите приложение.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Me.Close()
        Else
            MsgBox("Неверный лицензионный ключ.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
