Imports System.Net
Imports System.IO

Public Class EAGoogleImage

    Private downloadcompleted As Boolean

    Public totalSize As Long
    Public downloadedBytes As Long
    Public percentage As Integer

    Private wc As WebClient
    Public imgurl As String

    Private _searchstring As String
    Public Property SearchString As String
        Get
            Return _searchstring
        End Get
        Set(value As String)
            _searchstring = value
        End Set
    End Property

    Private _offset As Integer
    Public Property Offset As Integer
        Get
            Return _offset
        End Get
        Set(value As Integer)
            _offset = value
        End Set
    End Property

    Public raw As String = ""
    Public LoadedImage As String

    Public Sub SearchImages()
        Try
            ' The previous search's picture must not remain if this search finds nothing.
            LoadedImage = ""
            PictureBox1.Image = Nothing
            If String.IsNullOrEmpty(_searchstring) Then
                Exit Sub
            End If
            ' The start parameter of the query is _offset, which is also the position shown in
            ' Label3.
            Dim url As String = My.Settings.ImageSearchServer & "/ajax/services/search/images?v=1.0&q=" & Uri.EscapeDataString(_searchstring) & "&start=" & _offset.ToString()

            wc = New System.Net.WebClient()

            ' ServicePointManager is shared by the whole process, so this callback applies to
            ' every HTTPS request in the application.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = _
                New System.Net.Security.RemoteCertificateValidationCallback(AddressOf CertificateValidationCallBack)

            Dim tempFile As String = System.IO.Path.GetTempFileName()
            wc.DownloadFile(New Uri(url), tempFile)
            raw = System.IO.File.ReadAllText(tempFile)
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            downloadcompleted = True
            ShowImage(_offset)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub ShowImage(index As Integer)
        Try
            LoadedImage = ""
            Label4.Text = ""
            LinkLabel1.Text = ""

            ' The search string is 7 characters long, so iUrlStart is the 0-based index just past
            ' the opening quote. Mid is 1-based, so the loop's first character is that opening
            ' quote. For {"url":"ab"}, iUrlStart = 8, iQuote = 8 and iUrlEnd = 11, so Mid(raw, 9,
            ' 2) gives "ab".
            Dim iUrlStart As Integer = raw.IndexOf(Chr(34) & "url" & Chr(34) & ":" & Chr(34)) + (Chr(34) & "url" & Chr(34) & ":" & Chr(34)).Length
            Dim iQuote As Integer = 0
            Dim iUrlEnd As Integer = 0
            For i = iUrlStart To raw.Length - 1
                If Mid(raw, i, 1) = Chr(34) Then
                    If iQuote = 0 Then
                        iQuote = i
                    ElseIf iUrlEnd = 0 Then
                        iUrlEnd = i
                        Exit For
                    End If
                End If
            Next

            ' If no closing quote is found, the length passed to Mid is negative and the outer
            ' Catch ends the method.
            imgurl = Mid(raw, iQuote + 1, iUrlEnd - iQuote - 1)

            wc = New System.Net.WebClient()

            System.Net.ServicePointManager.ServerCertificateValidationCallback = _
                New System.Net.Security.RemoteCertificateValidationCallback(AddressOf CertificateValidationCallBack)

            ' Add the event handler to handle the DownloadProgressChanged event.

            AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
            AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted

            ' The image URL's extension is appended so the file keeps its image type. For example,
            ' "x.tmp" becomes "x.tmp.jpg", which is a different path from the file GetTempFileName
            ' created.
            Dim tempFile As String = Path.GetTempFileName() + Path.GetExtension(imgurl)

            ' The flag is cleared before the download starts: without a synchronization context
            ' the completed handler runs on a pool thread and may set it at once. DoEvents pumps
            ' messages until the handler sets it.
            downloadcompleted = False
            wc.DownloadFileAsync(New Uri(imgurl), tempFile, tempFile)

            While Not downloadcompleted
                My.Application.DoEvents()
            End While

            ' Decoding the file first means only a readable image reaches PictureBox1. Disposing
            ' the bitmap releases its hold on the file. On failure LoadedImage and the labels stay
            ' empty and ImageWasLoaded is not raised.
            Try
                Dim oBitmap As Bitmap = Image.FromFile(tempFile, True)
                oBitmap.Dispose()
            Catch ex As Exception
                Exit Sub
            End Try
            LoadedImage = tempFile

            PictureBox1.Load(tempFile)

            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            RaiseEvent ImageWasLoaded(LoadedImage)

            Label3.Text = _offset.ToString() + "/" + GetImageProperty(_offset, "estimatedResultCount")
            Label4.Text = GetImageProperty(_offset, "width") + "x" + GetImageProperty(_offset, "height")
            LinkLabel1.Text = imgurl
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnDownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ' e.BytesReceived is the number of bytes received.
        ' e.TotalBytesToReceive is the total number of bytes expected to be read from the server.
        ' e.ProgressPercentage is the percentage of the load operation that has been completed.

        ' Store the download information inside simple public variables

        totalSize = e.TotalBytesToReceive
        ' Timer1 reads these values every 10 ms and copies percentage to the progress bar.
        downloadedBytes = e.BytesReceived
        percentage = e.ProgressPercentage
    End Sub

    Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If (e.Cancelled) Then
            ' Because the download was cancelled we must ensure that there is no partialy
            ' downloaded file on the disk.
            My.Computer.FileSystem.DeleteFile(e.UserState)
        ElseIf (e.Error IsNot Nothing) Then
            ' The code could not handle an exception rised during the file download.
            ' You can check the type of the exception in the e.Error object and handle 
            ' some potential errors such as a DNS lookup, connectivity and so on.
            PictureBox1.Image = Nothing
            Button1.Enabled = False
        End If
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        ' This is set in every outcome, which releases the wait loop in ShowImage.
        downloadcompleted = True
    End Sub

    ''' <summary>
    ''' This only finds properties whose value is a quoted string. It returns "" when the scan
    ''' fails.
    ''' </summary>
    Private Function GetImageProperty(index As Integer, img_property As String) As Object
        Dim returned
        Try
            Dim iUrlStart As Integer = raw.IndexOf(Chr(34) & img_property & Chr(34) & ":" & Chr(34)) + (Chr(34) & img_property & Chr(34) & ":" & Chr(34)).Length
            Dim iQuote As Integer = 0
            Dim iUrlEnd As Integer = 0
            For i = iUrlStart To raw.Length - 1
                If Mid(raw, i, 1) = Chr(34) Then
                    If iQuote = 0 Then
                        iQuote = i
                    ElseIf iUrlEnd = 0 Then
                        iUrlEnd = i
                        Exit For
                    End If
                End If
            Next

            returned = Mid(raw, iQuote + 1, iUrlEnd - iQuote - 1)
            Return returned
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function CertificateValidationCallBack( _
        ByVal sender As Object, _
        ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, _
        ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, _
        ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean

        ' Accept only certificates without policy errors
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False

            ' Offset 1 is the lowest reachable position when paging back.
            If _offset > 1 Then
                _offset = _offset - 1
                SearchImages()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EAGoogleImage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel1_Click(sender As System.Object, e As System.EventArgs) Handles LinkLabel1.Click
        Try
            Dim target As Uri = Nothing
            ' Only absolute http or https addresses are passed to Process.Start, so other schemes
            ' and local paths are never opened.
            If Uri.TryCreate(LinkLabel1.Text, UriKind.Absolute, target) AndAlso _
                (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
                System.Diagnostics.Process.Start(target.AbsoluteUri)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False

            ' If the count cannot be read, CInt("") throws and the Catch ends the click.
            If _offset < CInt(GetImageProperty(_offset, "estimatedResultCount")) Then
                _offset = _offset + 1
                SearchImages()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Event SaveButton_Clicked(img As String)
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' LoadedImage is "" when no image has finished loading.
        RaiseEvent SaveButton_Clicked(LoadedImage)
    End Sub

    Public Event ImageWasLoaded(img As String)

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' percentage is 0 to 100, which matches the progress bar's default range.
        ProgressBar1.Value = percentage
    End Sub
End Class
