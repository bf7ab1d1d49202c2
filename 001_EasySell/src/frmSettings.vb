''' <summary>
''' Program settings. Opened from frmMain and frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        'Fill in the saved settings (the same defaults as in LoadSettings)
        nudFirstRemind.Value = Val(GetSetting("EasySell - ObvoRia", "Interface", "FirstRemind", "180"))
        nudSecondRemind.Value = Val(GetSetting("EasySell - ObvoRia", "Interface", "SecondRemind", "120"))
        nudThirdRemind.Value = Val(GetSetting("EasySell - ObvoRia", "Interface", "ThirdRemind", "60"))
        nudFourthRemind.Value = Val(GetSetting("EasySell - ObvoRia", "Interface", "FourthRemind", "10"))
        chkFirstOn.Checked = GetSetting("EasySell - ObvoRia", "Interface", "FirstOn", "True")
        chkSecondOn.Checked = GetSetting("EasySell - ObvoRia", "Interface", "SecondOn", "True")
        chkThirdOn.Checked = GetSetting("EasySell - ObvoRia", "Interface", "ThirdOn", "True")
        chkFourthOn.Checked = GetSetting("EasySell - ObvoRia", "Interface", "FourthOn", "True")
        chkHideOnStartUp.Checked = (GetSetting("EasySell - ObvoRia", "Interface", "HideOnStartUp", "") = "True")

        chkUseSMSGate.Checked = GetSetting("EasySell - ObvoRia", "SMSGate", "Use", "False")
        txtSMSGate.Text = GetSetting("EasySell - ObvoRia", "SMSGate", "String", "")

        chkLimitRows.Checked = GetSetting("EasySell - ObvoRia", "Limitation", "Rows", "True")
        nudRowsAmount.Value = Val(GetSetting("EasySell - ObvoRia", "Limitation", "RowsAmount", "500"))
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        SaveSetting("EasySell - ObvoRia", "Interface", "FirstRemind", nudFirstRemind.Value.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "SecondRemind", nudSecondRemind.Value.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "ThirdRemind", nudThirdRemind.Value.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "FourthRemind", nudFourthRemind.Value.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "FirstOn", chkFirstOn.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "SecondOn", chkSecondOn.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "ThirdOn", chkThirdOn.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "FourthOn", chkFourthOn.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "Interface", "HideOnStartUp", chkHideOnStartUp.Checked.ToString)

        SaveSetting("EasySell - ObvoRia", "SMSGate", "Use", chkUseSMSGate.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "SMSGate", "String", txtSMSGate.Text)

        SaveSetting("EasySell - ObvoRia", "Limitation", "Rows", chkLimitRows.Checked.ToString)
        SaveSetting("EasySell - ObvoRia", "Limitation", "RowsAmount", nudRowsAmount.Value.ToString)

        'The new values take effect at once
        LoadSettings()
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
