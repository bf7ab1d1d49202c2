''' <summary>
''' Own company's details (myOrganizationCredits). Opened from frmMainAdmin (ShowDialog).
''' </summary>
Public Class frmOrganizationCredits

    'The window is not destroyed between calls, so the details are re-read from the server on each show
    Private Sub frmOrganizationCredits_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        If myOrganizationCredits Is Nothing Then myOrganizationCredits = New organizationCredits
        SendCommand("SELECT * FROM OrganizationCredits;")
        With myOrganizationCredits
            txtOfficialName.Text = .OfficialName
            txtTradeName.Text = .TradeName
            txtBank.Text = .Bank
            txtBankKPP.Text = .BankKPP
            txtBankBIK.Text = .BankBIK
            txtBankRS.Text = .BankRS
            txtBankKS.Text = .BankKS
            txtINN.Text = .INN
            txtAddress.Text = .Address
            txtPhone.Text = .Phone
            txtEmail.Text = .Email
            txtSite.Text = .Site
            txtNDS.Text = .NDS.ToString
            txtMoney.Text = .Money
            txtSWIFT.Text = .SWIFT
            txtIBAN.Text = .IBAN
        End With
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        With myOrganizationCredits
            .OfficialName = txtOfficialName.Text
            .TradeName = txtTradeName.Text
            .Bank = txtBank.Text
            .BankKPP = txtBankKPP.Text
            .BankBIK = txtBankBIK.Text
            .BankRS = txtBankRS.Text
            .BankKS = txtBankKS.Text
            .INN = txtINN.Text
            .Address = txtAddress.Text
            .Phone = txtPhone.Text
            .Email = txtEmail.Text
            .Site = txtSite.Text
            .NDS = Val(txtNDS.Text.Replace(",", "."))
            .Money = txtMoney.Text
            .SWIFT = txtSWIFT.Text
            .IBAN = txtIBAN.Text

            'The details are stored as one row in ParseDataSet's read order; VAT in the current culture's format, as ParseDataSet reads it
            SendCommand("DELETE FROM OrganizationCredits;INSERT INTO OrganizationCredits VALUES ('" &
                        SqlText(.OfficialName) & "', '" & SqlText(.TradeName) & "', '" &
                        SqlText(.Bank) & "', '" & SqlText(.BankKPP) & "', '" & SqlText(.BankBIK) & "', '" &
                        SqlText(.BankRS) & "', '" & SqlText(.BankKS) & "', '" & SqlText(.INN) & "', '" &
                        SqlText(.Address) & "', '" & SqlText(.Phone) & "', '" & SqlText(.Email) & "', '" &
                        SqlText(.Site) & "', '" & .NDS.ToString & "', '" & SqlText(.Money) & "', '" &
                        SqlText(.SWIFT) & "', '" & SqlText(.IBAN) & "');")
        End With
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
