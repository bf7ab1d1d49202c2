''' <summary>
''' Choice of the starting content of a new mail template. Opened from frmTemplateDesigner (ShowDialog);
''' the chosen start is written straight into frmTemplateDesigner's editor and preview.
''' </summary>
Public Class frmCreateFromTemplate

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim template As String = "" ' Empty template
        If rbSimple.Checked Then
            template = My.Resources.HTMLSimpleTemplate
        ElseIf rbStrict.Checked Then
            template = My.Resources.HTMLStrictTemplate
        End If
        frmTemplateDesigner.FastColoredTextBox1.Text = template
        frmTemplateDesigner.WebBrowser1.DocumentText = template
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'The editor stays empty
        Me.Close()
    End Sub
End Class
