Imports System.IO
Imports System.ServiceModel
Imports EasySell.EasySellWCFService

''' <summary>
''' Moves card files and goods images between this client and the EasySellWCFService over plain
''' HTTP. Each of the four methods builds its own BasicHttpBinding with raised size quotas and
''' five-minute timeouts, and points it at the global serverIP and port. It then makes one call
''' through a fresh EasySellWCFServiceClient and closes the client, or aborts it and rethrows so the
''' method's outer handler can show the error. Uploads pass serverName and the UserFile to the
''' service and report failure in a message box. Downloads keep a local copy under appPath\Files or
''' appPath\Images named ID_fileName, reuse that copy when it is present, and return True or False.
''' </summary>
Module FileTransferProcedures
    ''' <summary>
    ''' The service's Boolean answer is the only sign of success. Any exception leaves the flag
    ''' False, so a transport error shows its own message and then the generic failure message as
    ''' well.
    ''' </summary>
    Public Sub UploadFile(userfile As UserFile, CardID As String, fileName As String)
        Dim DownloadSuccessfull As Boolean = False

        Try
            'Create own binding
            Dim binding As New BasicHttpBinding()
            binding.Security.Mode = BasicHttpSecurityMode.None
            ' Size limits are raised to Int32.MaxValue so that large payloads are not rejected by
            ' the default quotas.
            binding.MaxReceivedMessageSize = Int32.MaxValue
            binding.MaxBufferPoolSize = Int32.MaxValue
            'increases the DATA-OBJECT size to Int32.MaxValue
            binding.ReaderQuotas.MaxStringContentLength = Int32.MaxValue
            ' TimeSpan(0, 5, 0) is 0 hours, 5 minutes and 0 seconds, and the receive, send, open
            ' and close steps each get this limit.
            binding.ReceiveTimeout = New TimeSpan(0, 5, 0)
            binding.SendTimeout = New TimeSpan(0, 5, 0)
            binding.OpenTimeout = New TimeSpan(0, 5, 0)
            binding.CloseTimeout = New TimeSpan(0, 5, 0)

            ' The host and port come from the globals serverIP and port, and the service path is
            ' fixed.
            Dim uri As New Uri("http://" + serverIP + ":" + port + "/EasySellWCFService")
            Dim endpoint As New EndpointAddress(uri)

            'Create a client
            Dim client As New EasySellWCFServiceClient(binding, endpoint)

            Try
                ' serverName is the first argument of every service call made in this module.
                DownloadSuccessfull = client.UploadFile(serverName, userfile, CardID, fileName)

                'Close client
                client.Close()
            Catch
                ' Abort is used instead of Close because a channel faulted by the failed call
                ' would throw again on Close. The rethrow passes the original exception to the
                ' outer Catch.
                client.Abort()
                Throw
            End Try

        Catch ex As Exception
            ' Every error ends here as a message box, from binding setup to the service call, and
            ' nothing is rethrown to the caller.
            MsgBox(ex.Message, vbCritical)
        End Try

        ' This check runs after both success and failure, and only a True reply from the service
        ' skips the message.
        If DownloadSuccessfull = False Then
            MsgBox("Во время загрузки файла на сервер произошла ошибка.", vbCritical)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the file is available locally afterwards and False on failure. No As
    ''' clause is given, so the result is typed Object.
    ''' </summary>
    Public Function DownloadFile(CardID As String, fileName As String)
        Try
            ' The Files folder is created on first use, so the later File.Open does not fail on a
            ' missing directory.
            If Not My.Computer.FileSystem.DirectoryExists(appPath + "\Files") Then
                My.Computer.FileSystem.CreateDirectory(appPath + "\Files")
            End If

            ' A file already saved under CardID_fileName counts as downloaded, and in that case
            ' the service is not contacted. For example, card 12 and report.pdf give
            ' 12_report.pdf.
            If My.Computer.FileSystem.FileExists(appPath & "\Files\" & CardID & "_" & fileName) Then
                Return True
            End If

            'Create own binding
            Dim binding As New BasicHttpBinding()
            binding.Security.Mode = BasicHttpSecurityMode.None
            binding.MaxReceivedMessageSize = Int32.MaxValue
            binding.MaxBufferPoolSize = Int32.MaxValue
            'increases the DATA-OBJECT size to Int32.MaxValue
            binding.ReaderQuotas.MaxStringContentLength = Int32.MaxValue
            ' Unlike the upload binding, this one raises MaxArrayLength because the reply carries
            ' the whole file as one byte array, which the default reader quota would cap.
            binding.ReaderQuotas.MaxArrayLength = Int32.MaxValue
            binding.ReceiveTimeout = New TimeSpan(0, 5, 0)
            binding.SendTimeout = New TimeSpan(0, 5, 0)
            binding.OpenTimeout = New TimeSpan(0, 5, 0)
            binding.CloseTimeout = New TimeSpan(0, 5, 0)

            Dim uri As New Uri("http://" + serverIP + ":" + port + "/EasySellWCFService")
            Dim endpoint As New EndpointAddress(uri)

            'Create a client
            Dim client As New EasySellWCFServiceClient(binding, endpoint)

            Dim DownloadedFile As Byte() = Nothing
            Try
                DownloadedFile = client.DownloadFile(serverName, CardID, fileName)
                'Close client
                client.Close()
            Catch
                client.Abort()
                Throw
            End Try

            ' A reply of exactly one byte is treated as the service reporting failure, and nothing
            ' is written.
            If DownloadedFile.Length = 1 Then
                Return False
            End If

            Dim fs As System.IO.FileStream = Nothing

            ' FileMode.Create makes a new file or truncates an existing one of the same name.
            fs = IO.File.Open(appPath & "\Files\" & CardID & "_" & fileName, IO.FileMode.Create)

            Dim MyBinaryWriter As BinaryWriter = Nothing
            Try
                MyBinaryWriter = New BinaryWriter(fs)

                MyBinaryWriter.Write(DownloadedFile)
            Catch
                ' On a write error the stream is closed first so the half-written file can be
                ' deleted. The exception then goes to the outer Catch, which returns False.
                fs.Close()
                IO.File.Delete(appPath & "\Files\" & CardID & "_" & fileName)
                Throw
            End Try

            If Not (fs Is Nothing) Then
                fs.Close()
            End If

            If Not (MyBinaryWriter Is Nothing) Then
                MyBinaryWriter.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Follows the same flow as UploadFile, using the goods ID instead of the card ID and the
    ''' service's UploadImage call.
    ''' </summary>
    Public Sub UploadImage(userfile As UserFile, GoodID As String, fileName As String)
        Dim DownloadSuccessfull As Boolean = False

        Try
            'Create own binding
            Dim binding As New BasicHttpBinding()
            binding.Security.Mode = BasicHttpSecurityMode.None
            binding.MaxReceivedMessageSize = Int32.MaxValue
            binding.MaxBufferPoolSize = Int32.MaxValue
            'increases the DATA-OBJECT size to Int32.MaxValue
            binding.ReaderQuotas.MaxStringContentLength = Int32.MaxValue
            binding.ReceiveTimeout = New TimeSpan(0, 5, 0)
            binding.SendTimeout = New TimeSpan(0, 5, 0)
            binding.OpenTimeout = New TimeSpan(0, 5, 0)
            binding.CloseTimeout = New TimeSpan(0, 5, 0)

            Dim uri As New Uri("http://" + serverIP + ":" + port + "/EasySellWCFService")
            Dim endpoint As New EndpointAddress(uri)

            'Create a client
            Dim client As New EasySellWCFServiceClient(binding, endpoint)

            Try
                DownloadSuccessfull = client.UploadImage(serverName, userfile, GoodID, fileName)

                'Close client
                client.Close()
            Catch
                client.Abort()
                Throw
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

        If DownloadSuccessfull = False Then
            MsgBox("Во время загрузки файла на сервер произошла ошибка.", vbCritical)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as DownloadFile but for goods images, which are cached as
    ''' appPath\Images\GoodID_fileName.
    ''' </summary>
    Public Function DownloadImage(GoodID As String, fileName As String)
        Try
            If Not My.Computer.FileSystem.DirectoryExists(appPath + "\Images") Then
                My.Computer.FileSystem.CreateDirectory(appPath + "\Images")
            End If

            If My.Computer.FileSystem.FileExists(appPath & "\Images\" & GoodID & "_" & fileName) Then
                Return True
            End If

            'Create own binding
            Dim binding As New BasicHttpBinding()
            binding.Security.Mode = BasicHttpSecurityMode.None
            binding.MaxReceivedMessageSize = Int32.MaxValue
            binding.MaxBufferPoolSize = Int32.MaxValue
            'increases the DATA-OBJECT size to Int32.MaxValue
            binding.ReaderQuotas.MaxStringContentLength = Int32.MaxValue
            binding.ReaderQuotas.MaxArrayLength = Int32.MaxValue
            binding.ReceiveTimeout = New TimeSpan(0, 5, 0)
            binding.SendTimeout = New TimeSpan(0, 5, 0)
            binding.OpenTimeout = New TimeSpan(0, 5, 0)
            binding.CloseTimeout = New TimeSpan(0, 5, 0)

            Dim uri As New Uri("http://" + serverIP + ":" + port + "/EasySellWCFService")
            Dim endpoint As New EndpointAddress(uri)

            'Create a client
            Dim client As New EasySellWCFServiceClient(binding, endpoint)

            Dim DownloadedImage As Byte() = Nothing
            Try
                DownloadedImage = client.DownloadImage(serverName, GoodID, fileName)
                'Close client
                client.Close()
            Catch
                client.Abort()
                Throw
            End Try

            ' The same one-byte reply marks failure here.
            If DownloadedImage.Length = 1 Then
                Return False
            End If

            Dim fs As System.IO.FileStream = Nothing

            fs = IO.File.Open(appPath & "\Images\" & GoodID & "_" & fileName, IO.FileMode.Create)

            Dim MyBinaryWriter As BinaryWriter = Nothing
            Try
                MyBinaryWriter = New BinaryWriter(fs)

                MyBinaryWriter.Write(DownloadedImage)
            Catch
                fs.Close()
                IO.File.Delete(appPath & "\Images\" & GoodID & "_" & fileName)
                Throw
            End Try

            If Not (fs Is Nothing) Then
                fs.Close()
            End If

            If Not (MyBinaryWriter Is Nothing) Then
                MyBinaryWriter.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Return False
        End Try
        Return True
    End Function
End Module
