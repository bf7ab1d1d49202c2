''' <summary>
''' Активация лицензии. Открывается из frmMain, frmMainAdmin и frmMainPriceLists (ShowDialog),
''' когда нет файла лицензии; CheckBox1 = продолжить в демонстрационном режиме.
''' </summary>
Public Class frmActivation

    Private Sub frmActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtHardwareID.Text = GetMACAddress()
        txtEmail.Text = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        EmailLic = txtEmail.Text.Trim()
        SaveSetting("EasySell - ObvoRia", "Interface", "E-mail", EmailLic)
        'Ключ сохраняется только если он подходит к этому компьютеру и адресу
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
