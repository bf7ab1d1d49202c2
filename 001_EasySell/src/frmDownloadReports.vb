Imports System.ComponentModel
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

Public Class frmDownloadReports

   ''' <summary>
   ''' Set by OnFileDownloadCompleted and polled by the wait loops in Load and btnOK_Click; it is
   ''' reset to False before each download starts.
   ''' </summary>
   Dim downloadcompleted As Boolean
   ''' <summary>
   ''' Rewritten on every completion, so a failure from an earlier download does not carry over to
   ''' the next one.
   ''' </summary>
   Dim downloadfailed As Boolean
   Public totalSize As Long
    Public downloadedBytes As Long
   Public percentage As Integer

   Private Sub frmDownloadReports_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
      Dim file() As String
      Dim FileNumb As Integer
      Dim cursize As Integer
      Dim x As Integer
      Dim fil() As String

      Try
         ' If the report server's host does not answer a ping, the form is left with an empty
         ' list. A malformed ReportsServer setting makes the Uri constructor throw, and that
         ' exception is caught below.
         If My.Computer.Network.Ping(New Uri(My.Settings.ReportsServer).Host) = False Then
            MsgBox("Сайт " & New Uri(My.Settings.ReportsServer).Host & " не доступен. Проверьте соединение с Интернет.", MsgBoxStyle.Critical)
            Exit Sub
         End If

         Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

      Dim str As String = My.Settings.ReportsServer & "/Downloads/EasySell/Updates/Client/reports.upd"

      ' Removes any earlier copy of the index file so the download replaces it.
      If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & My.Computer.FileSystem.GetName(str)) Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\" & My.Computer.FileSystem.GetName(str))

      downloadcompleted = False
      Dim client As New System.Net.WebClient
      ServicePointManager.ServerCertificateValidationCallback = AddressOf CertificateValidationCallBack
      AddHandler client.DownloadProgressChanged, AddressOf Me.OnDownloadProgressChanged
      AddHandler client.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
      ' The target path is also passed as the user state, so the completion handler knows which
      ' file to delete if the download is cancelled.
      client.DownloadFileAsync(New Uri(str), My.Application.Info.DirectoryPath & "\" & My.Computer.FileSystem.GetName(str), My.Application.Info.DirectoryPath & "\" & My.Computer.FileSystem.GetName(str))

      ' Pumps window messages until the completion handler sets the flag, which keeps the form
      ' responsive while the call still behaves synchronously.
      Do While downloadcompleted = False
         My.Application.DoEvents()
      Loop

      If downloadfailed Then Exit Sub

      FileNumb = FreeFile()
      cursize = 0
      ' Sizing the array before the loop leaves it non-null even when the file is empty. In that
      ' case cursize stays 0 and the For loop below runs zero times.
      ReDim Preserve file(cursize)
      FileOpen(FileNumb, My.Application.Info.DirectoryPath & "\" & "reports.upd", OpenMode.Input)
      Do Until EOF(FileNumb)
         ReDim Preserve file(cursize)
         file(cursize) = LineInput(FileNumb)
         cursize = cursize + 1
      Loop
      FileClose(FileNumb)

      lstReports.Items.Clear()

      For x = 0 To cursize - 1
         fil = file(x).Split("#")

         Dim str1 As String = My.Computer.FileSystem.GetName(fil(0))
         lstReports.Items.Add(str1, 0)

         If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & "Reports\" & My.Computer.FileSystem.GetName(fil(0))) Then
            lstReports.Items(lstReports.Items.Count - 1).SubItems.Add("Да")
            lstReports.Items(lstReports.Items.Count - 1).SubItems.Add(fil(1))
         Else
            lstReports.Items(lstReports.Items.Count - 1).SubItems.Add("Нет")
            lstReports.Items(lstReports.Items.Count - 1).SubItems.Add("")
            lstReports.Items(lstReports.Items.Count - 1).Checked = True
         End If
      Next

      ColorListviewItems(lstReports)

   End Sub

   Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
		If e.Cancelled Then
         My.Computer.FileSystem.DeleteFile(e.UserState)
		ElseIf Not e.Error Is Nothing Then
			MsgBox("В процессе синхронизации произошла ошибка." & vbCrLf & e.Error.Message & vbCrLf & Varibles.URL, MsgBoxStyle.Exclamation)
		End If
		' Derived from the same event arguments that were checked above. Cancellation or any error
		' counts as a failure.
		downloadfailed = e.Cancelled OrElse e.Error IsNot Nothing
		downloadcompleted = True
	End Sub

   Public Function CertificateValidationCallBack(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean

      ' A server certificate is accepted only when validation reported no policy errors.
      Return sslPolicyErrors = SslPolicyErrors.None

   End Function

   ' Event to track the progress
   Private Sub OnDownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
      ' Stores the latest progress figures from the client. TotalBytesToReceive is -1 when the
      ' server does not send a length.
      totalSize = e.TotalBytesToReceive
      downloadedBytes = e.BytesReceived
      percentage = e.ProgressPercentage
   End Sub

   Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
      Close()
   End Sub

   Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
      Dim FileNumb As Integer
      Dim cursize As Integer
      Dim x As Integer

      Try
         ' Disabling the form stops the DoEvents loops from processing further clicks while
         ' downloads run.
         Me.Enabled = False
         Me.Refresh()

         ' With nothing checked, the method returns without showing the success message.
         If lstReports.CheckedItems.Count = 0 Then
            Me.Enabled = True
            Exit Sub
         End If

         Dim file() As String
         FileNumb = FreeFile()
         cursize = 0
         ReDim Preserve file(cursize)
         ' The index is read again because Load kept only the file names. Row x of the list
         ' matches line x of the file, because Load added exactly one item per line in order.
         FileOpen(FileNumb, My.Application.Info.DirectoryPath & "\" & "reports.upd", OpenMode.Input)
         Do Until EOF(FileNumb)
            ReDim Preserve file(cursize)
            file(cursize) = LineInput(FileNumb)
            cursize = cursize + 1
         Loop
         FileClose(FileNumb)

         Dim fil() As String
         For x = 0 To lstReports.Items.Count - 1
            If lstReports.Items(x).Checked Then
               fil = file(x).Split("#")

               downloadcompleted = False
               Dim client As New System.Net.WebClient
               ServicePointManager.ServerCertificateValidationCallback = AddressOf CertificateValidationCallBack
               AddHandler client.DownloadProgressChanged, AddressOf Me.OnDownloadProgressChanged
               AddHandler client.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
               ' Here the first field is used as the full download URL, and the file is saved
               ' under its own name in the Reports folder.
               client.DownloadFileAsync(New Uri(fil(0)), My.Application.Info.DirectoryPath & "\Reports\" & My.Computer.FileSystem.GetName(fil(0)), My.Application.Info.DirectoryPath & "\Reports\" & My.Computer.FileSystem.GetName(fil(0)))

               Do While downloadcompleted = False
                  My.Application.DoEvents()
               Loop

               ' Stops at the first failed report. Reports already downloaded before it stay in
               ' place.
               If downloadfailed Then
                  Me.Enabled = True
                  Exit Sub
               End If
            End If
         Next

         Me.Enabled = True
         ' Closing here still lets execution continue past the Try block, so the success message
         ' appears only on this path.
         Close()

      Catch ex As Exception
         ' Any exception re-enables the form and exits, which skips the success message.
         Me.Enabled = True
         MsgBox("Во время установки отчетов произошла ошибка. Пожалуйста, повторите операцию.", MsgBoxStyle.Critical)
         Exit Sub
      End Try
      MsgBox("Установка отчетов успешно завершена.", MsgBoxStyle.Information)
   End Sub

End Class
