''' <summary>
''' Рассылка писем контактам выбранных карточек. Открывается из frmMain (ShowDialog);
''' перед показом вызывающий сбрасывает CheckBox1, TabControl1.SelectedIndex и WebBrowser1.DocumentText.
''' </summary>
Public Class frmSendMail

End Class
