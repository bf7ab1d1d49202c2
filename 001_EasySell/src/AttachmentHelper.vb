Imports System.Net.Mail

Namespace Global.AttHelper

    ''' <summary>
    ''' Attachments for mailing letters (MainProcedures.SendMail).
    ''' </summary>
    Public Class AttachmentHelper

        ''' <summary>
        ''' Creates an attachment from the file attachmentFile. In the letter it is named displayName
        ''' (name in UTF-8 so that Russian file names are not garbled) and is sent in the transfer encoding
        ''' transferEncoding. If the file is missing, the exception goes to the caller.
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
