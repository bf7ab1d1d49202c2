' A two-page wizard that creates a new report from a built-in template. On the first page, Next
' only enables Previous and advances to the second page. On the second page, Next checks the
' chosen name and writes up to three files in the MyReports folder under the application
' directory: the template's bytes as .frx, a .type text naming the template kind, and a .desc
' holding the description. It then hides the form, opens the saved .frx in the FastReport
' designer, and closes the wizard once the designer returns.
Imports FastReport
Imports FastReport.Utils
Imports FastReport.Data
Imports System.Drawing.Printing

Public Class frmReportWizard

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Acts only for page indices 0 and 1; any other selected page leaves the click without effect.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Select Case WizardPages1.SelectedIndex
            Case 0
                btnPrevious.Enabled = True
                WizardPages1.SelectedIndex = WizardPages1.SelectedIndex + 1
            Case 1
                ' The folder is created before any write, because the File.Write calls below would
                ' fail on a missing directory.
                If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyReports") Then
                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyReports")
                End If

                ' Trim is used only for the emptiness test, so "   " is rejected, but " sales "
                ' passes and becomes the untrimmed file name " sales .frx". A name like "a/b" is
                ' rejected by the invalid-character check.
                If EaTextBox1.Text.Trim() = "" OrElse EaTextBox1.Text.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then
                    MsgBox("Недопустимое имя файла.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' Only the .frx name is checked for an existing file, which keeps a saved report
                ' from being overwritten by the WriteAllBytes calls below.
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx") Then
                    MsgBox("Файл с таким именем уже существует.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' Each checked option copies its embedded template into the .frx and records a
                ' fixed kind string such as "Organization" in the matching .type file.
                If RadioButton1.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Organizations)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Organization")
                End If

                If RadioButton9.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Contacts)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Contact")
                End If

                If RadioButton2.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.PrivatePerson)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "PrivatePerson")
                End If

                If RadioButton3.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Goods)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Good")
                End If

                If RadioButton5.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Services)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Service")
                End If

                If RadioButton4.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.GoodsSells)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "GoodSell")
                End If

                If RadioButton6.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.ServicesSells)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "ServiceSell")
                End If

                If RadioButton7.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Staff)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Staff")
                End If

                If RadioButton8.Checked Then
                    System.IO.File.WriteAllBytes(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx", My.Resources.Discounts)
                    System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".type", "Discount")
                End If

                ' The .desc file is always written, even when the description box is empty.
                System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".desc", EaTextBox2.Text)

                Dim lReport As FastReport.Report = New FastReport.Report()
                ' The wizard is hidden rather than closed, so the handler keeps running while the
                ' designer is shown.
                Me.Hide()

                lReport.Load(My.Application.Info.DirectoryPath & "\MyReports\" & EaTextBox1.Text & ".frx")

                ' The True argument makes Design wait until the designer is closed, so Dispose and
                ' Close run only afterwards.
                lReport.Design(True)
                lReport.Dispose()

                Me.Close()

        End Select

    End Sub

    ''' <summary>
    ''' Previous is disabled after one step back. With two pages this always lands on page 0, where
    ''' there is nothing earlier to go to.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        btnPrevious.Enabled = False
        WizardPages1.SelectedIndex = WizardPages1.SelectedIndex - 1

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
