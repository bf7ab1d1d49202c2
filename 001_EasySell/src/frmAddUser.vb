''' <summary>
''' A dialog that collects a login, a password typed twice and a set of permission checkboxes, and
''' on OK writes them as one row to the Rules table through SendCommand, then closes. Each checkbox
''' is written as its Boolean text ("True" or "False") in a fixed order. The chkAdministration
''' handler forces CheckBox1 to CheckBox5 on and locks them, and sets or clears the sales and
''' service-sale edit flags to match. Both it and CheckBox1's handler switch the form between a
''' short height with Panel1 hidden and a tall height with Panel1 shown.
''' </summary>
Public Class frmAddUser

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' This is exact text equality, so two empty boxes pass. On a mismatch the form stays open
        ' with its input kept, so the user can retype.
        If txtPassword.Text = txtPasswordRepeat.Text Then
            ' Doubling each single quote keeps the login and password inside their literals. There
            ' is no column list, so the 29 values (login, password, then 27 flags) must follow the
            ' Rules table's column order exactly.
            SendCommand("INSERT INTO Rules VALUES ('" & _
                        txtLogin.Text.Replace("'", "''") & "','" & txtPassword.Text.Replace("'", "''") & "','" & _
                        chkOrganizationAdd.Checked.ToString() & "','" & _
                        chkOrganizationEdit.Checked.ToString() & "','" & _
                        chkOrganizationDelete.Checked.ToString() & "','" & _
                        chkGoodsAdd.Checked.ToString() & "','" & _
                        chkGoodsEdit.Checked.ToString() & "','" & _
                        chkGoodsDelete.Checked.ToString() & "','" & _
                        chkSellsAdd.Checked.ToString() & "','" & _
                        chkSellsEdit.Checked.ToString() & "','" & _
                        chkSellsDelete.Checked.ToString() & "','" & _
                        chkAdministration.Checked.ToString() & "','" & _
                        chkServiceAdd.Checked.ToString() & "','" & _
                        chkServiceEdit.Checked.ToString() & "','" & _
                        chkServiceDelete.Checked.ToString() & "','" & _
                        chkServiceSellAdd.Checked.ToString() & "','" & _
                        chkServiceSellEdit.Checked.ToString() & "','" & _
                        chkServiceSellDelete.Checked.ToString() & "','" & _
                        chkDiscountAdd.Checked.ToString() & "','" & _
                        chkDiscountEdit.Checked.ToString() & "','" & _
                        chkDiscountDelete.Checked.ToString() & "','" & _
                        CheckBox1.Checked.ToString() & "','" & _
                        CheckBox2.Checked.ToString() & "','" & _
                        CheckBox3.Checked.ToString() & "','" & _
                        chkPrivatePersonAdd.Checked.ToString() & "','" & _
                        chkPrivatePersonEdit.Checked.ToString() & "','" & _
                        chkPrivatePersonDelete.Checked.ToString() & "','" & _
                        CheckBox4.Checked.ToString() & "','" & _
                        CheckBox5.Checked.ToString() & "');")
            ' The form closes only after SendCommand returns.
            Me.Close()
        Else
            MsgBox("Пароли не совпадают.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub frmAddUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    ''' <summary>
    ''' Checking CheckBox1 grows the form to 483 so Panel1 fits. Unchecking shrinks it back to 232
    ''' and hides the panel.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Me.Height = 483
            Panel1.Visible = True
        Else
            Me.Height = 232
            Panel1.Visible = False
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub chkAdministration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdministration.CheckedChanged
        If chkAdministration.Checked = True Then
            ' Setting CheckBox1 here fires CheckBox1_CheckedChanged, which grows the form. The
            ' block at 91 then runs last and decides the final size.
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            CheckBox5.Checked = True
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
            chkServiceSellEdit.Checked = True
            chkSellsEdit.Checked = True
        Else
            ' Unchecking administration unlocks CheckBox1 to CheckBox5 but leaves them checked.
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            chkServiceSellEdit.Checked = False
            chkSellsEdit.Checked = False
        End If
        ' Example: when administration is checked, CheckBox1 has grown the form to 483, but this
        ' test is true, so it returns to 232. When administration is unchecked, CheckBox1 is still
        ' checked, so the form opens to 483 and Panel1 shows.
        If chkAdministration.Checked OrElse Not CheckBox1.Checked Then
            Me.Height = 232
            Panel1.Visible = False
        Else
            Me.Height = 483
            Panel1.Visible = True
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

    End Sub
End Class
