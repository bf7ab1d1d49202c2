''' <summary>
''' Выбор начального содержимого нового шаблона письма. Открывается из frmTemplateDesigner (ShowDialog);
''' выбранное начало пишется прямо в редактор и просмотр frmTemplateDesigner.
''' </summary>
Public Class frmCreateFromTemplate

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim template As String = "" ' Пустой шаблон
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
        'Редактор остается пустым
        Me.Close()
    End Sub
End Class
