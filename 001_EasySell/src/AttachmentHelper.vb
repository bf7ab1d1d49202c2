Imports System.Net.Mail

Namespace Global.AttHelper

    ''' <summary>
    ''' Вложения для писем рассылки (MainProcedures.SendMail).
    ''' </summary>
    Public Class AttachmentHelper

        ''' <summary>
        ''' Создает вложение из файла attachmentFile. В письме оно называется displayName
        ''' (имя в UTF-8, чтобы русские имена файлов не портились) и передается в кодировке
        ''' transferEncoding. Если файла нет, исключение уходит вызывающему.
        ''' </summary>
        Public Shared Function CreateAttachment(ByVal attachmentFile As String, ByVal displayName As String, ByVal transferEncoding As System.Net.Mime.TransferEncoding) As Attachment
            Dim attachment As New Attachment(attachmentFile)
            attachment.TransferEncoding = transferEncoding
            attachment.Name = displayName
            attachment.NameEncoding = System.Text.Encoding.UTF8
            Return attachment
        End Function

    End Class

End Namespace
