Option Compare Text
Imports System.Net
''' <summary>
''' The form runs the updater: a background thread fetches a repository list and every changed file
''' one by one, while two timers on the UI thread redraw status from the shared fields that the
''' download events fill in.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Frame index into ImageList1, advanced by tmrPoll_Tick and kept in the range 0 to 20.
    ''' </summary>
    Public progress As Integer = 0
    Private wc As WebClient
    ''' <summary>
    ''' Cleared before each download and set by OnFileDownloadCompleted; the worker waits on it so
    ''' each asynchronous download finishes before the next step starts.
    ''' </summary>
    Private downloadcompleted As Boolean
    Private Start As Boolean
    ''' <summary>
    ''' Copy of the current URL, read by Timer1_Tick for the status label.
    ''' </summary>
    Private PubURL As String
    Private URL As String
    Private trd As Threading.Thread
    Public Version As String = "2.0"
    ''' <summary>
    ''' These three values are written by OnDownloadProgressChanged during a download and read by
    ''' Timer1_Tick, which is their only link to the labels and progress bar.
    ''' </summary>
    Public totalSize As Long
    Public downloadedBytes As Long
    Public percentage As Integer
    Private Sub OnDownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        totalSize = e.TotalBytesToReceive
        downloadedBytes = e.BytesReceived
        percentage = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Runs on the thread started in frmMain_Load. Each call to End in this method closes the whole
    ''' application, so the method never returns normally after an update.
    ''' </summary>
    Private Sub ThreadTask()
        Try
            If Start = True Then
                ' Получаем интернет-адрес из параметров
                If My.Application.CommandLineArgs.Count > 0 Then
                    ' Underscores in the first argument become path separators. For example, the
                    ' argument "a_b" gives UpdateServer + "a/b/repository.upd".
                    URL = My.Settings.UpdateServer + My.Application.CommandLineArgs(0).Replace("_", "/") + "/repository.upd"
                Else
                    End
                End If
                PubURL = URL
                ' Неплохо бы очистить древний файл
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL) + "_") Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL) + "_")
                ' Reset before starting the download so the wait loop below cannot exit on a flag
                ' left over from an earlier download.
                downloadcompleted = False
                wc = New WebClient
                ' Устанавливаем проверку сертификатов сервера.
                System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf CertificateValidationCallBack)
                AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
                AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
                wc.DownloadFileAsync(New Uri(URL), My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL) + "_")
                PubURL = URL
                ' Calls DoEvents while waiting until the completion handler sets the flag.
                While downloadcompleted = False
                    My.Application.DoEvents()
                End While
                ' Анализируем файлы хранилища
                Dim UpdateRecords() As String ' Repository from Web
                Dim Repository() As String ' Repository from Local
                ' FreeFile returns a file number that is not in use, for the legacy
                ' FileOpen/LineInput calls.
                Dim UpdaterFile As Integer = FreeFile()
                Dim RepositoryLength As Integer = 0
                ' Allocates one element first, so an empty local file still gives UBound 0.
                ReDim Preserve Repository(RepositoryLength)
                ' Reads the local list that the previous run saved. If the file is missing, the
                ' exception goes to the Catch block.
                FileOpen(UpdaterFile, My.Application.Info.DirectoryPath + "\" + "repository.upd", OpenMode.Input)
                Do While Not EOF(UpdaterFile)
                    ReDim Preserve Repository(RepositoryLength)
                    Repository(RepositoryLength) = LineInput(UpdaterFile)
                    RepositoryLength = RepositoryLength + 1
                Loop
                FileClose(UpdaterFile)
                ' Reuses the counter as the line index for the downloaded list.
                RepositoryLength = 0
                ReDim Preserve UpdateRecords(RepositoryLength)
                ' Загружаем только что скачанный файл(не забываем, что он "записан" в кодировке UTF-8) - временный файл
                UpdaterFile = FreeFile()
                FileOpen(UpdaterFile, My.Application.Info.DirectoryPath + "\" + "repository.upd_", OpenMode.Input)
                Do While Not EOF(UpdaterFile)
                    ReDim Preserve UpdateRecords(RepositoryLength)
                    UpdateRecords(RepositoryLength) = LineInput(UpdaterFile)
                    RepositoryLength = RepositoryLength + 1
                Loop
                FileClose(UpdaterFile)
                ' Проверяем папку с файлами-обновлений.
                If UBound(Repository) = UBound(UpdateRecords) Then
                    ' У нас хранилище без нового файла хранилища - базовое, перебираем его
                    For RepositoryLength = 0 To UBound(Repository)
                        If Repository(RepositoryLength) <> UpdateRecords(RepositoryLength) Then
                            ' Файл обновился, скачиваем
                            Dim SplitedRecord() As String = Split(UpdateRecords(RepositoryLength), "#")
                            URL = SplitedRecord(0)
                            PubURL = URL
                            ' Неплохо бы очистить древний файл
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL)) Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL))
                            downloadcompleted = False
                            wc = New WebClient
                            AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
                            AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
                            wc.DownloadFileAsync(New Uri(URL), My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL))
                            While downloadcompleted = False
                                My.Application.DoEvents()
                            End While
                        End If
                    Next
                Else
                    For RepositoryLength = 0 To UBound(UpdateRecords)
                        ' Blank lines, such as a trailing empty line, are skipped.
                        If UpdateRecords(RepositoryLength) <> "" Then
                            Dim SplitedRecord() As String = Split(UpdateRecords(RepositoryLength), "#")
                            URL = SplitedRecord(0)
                            PubURL = URL
                            ' Неплохо бы очистить древний файл
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL)) Then My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL))
                            downloadcompleted = False
                            wc = New WebClient
                            AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
                            AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
                            wc.DownloadFileAsync(New Uri(URL), My.Application.Info.DirectoryPath + "\" + My.Computer.FileSystem.GetName(URL))
                            While downloadcompleted = False
                                My.Application.DoEvents()
                            End While
                        End If
                    Next
                End If
                ' Удаляем старый репозиторий и заменяем новым
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\" + "repository.upd")
                ' The new list becomes the local baseline, which the next run compares against.
                My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath + "\" + "repository.upd_", "repository.upd")
                ' Необходимо проанализировать содержимое директории, определить имя исполняемого файла (UpdateSoftware.exe может быть многовариантным)
                For Each FileEXE As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath, FileIO.SearchOption.SearchTopLevelOnly, "*.exe")
                    ' Option Compare Text makes this name check ignore case. The first other .exe
                    ' found in the application directory is started, and then the updater exits.
                    If My.Computer.FileSystem.GetName(FileEXE) <> "UpdateSoftware.exe" Then
                        System.Diagnostics.Process.Start(FileEXE)
                        End
                    End If
                Next
                End
            End If
        Catch ex As Exception
            ' Any failure in the update steps shows this message and ends the application.
            MsgBox("В процессе синхронизации произошла ошибка." + vbNewLine + ex.Message + vbNewLine + "Вероятно, что приложение повреждено. Переустановите приложение заново.", MsgBoxStyle.Exclamation)
            End
        End Try
    End Sub
    ''' <summary>
    ''' Only sets the flag and starts the worker, so the form stays responsive while downloads run.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Start = True
        trd = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf ThreadTask))
        ' As a background thread, the worker does not keep the process alive once the form closes.
        trd.IsBackground = True ' Это потоки форграунда не позволяющие закрыть приложение, потоки бэкграунда закрывают после Close()
        trd.Start()
    End Sub
    ''' <summary>
    ''' Runs when a download ends. In all cases that do not end the application, it sets the flag
    ''' that releases the worker's wait loop.
    ''' </summary>
    Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Cancelled Then
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + My.Computer.FileSystem.GetName(URL))
        ElseIf Not e.Error Is Nothing Then
            ' A download error shows the message and the failing URL, then ends the application.
            MsgBox("В процессе синхронизации произошла ошибка." + vbNewLine + e.Error.Message + vbNewLine + URL, MsgBoxStyle.Exclamation)
            End
        End If
        downloadcompleted = True
    End Sub
    Function CertificateValidationCallBack(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' The certificate is accepted only when the platform reported no policy errors at all.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Copies the shared progress fields into the controls on the UI thread.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblStatus.Text = PubURL
        Label3.Text = downloadedBytes.ToString() + " байт из " + totalSize.ToString() + " байт."
        ' Shows the last path segment of the current URL.
        Label2.Text = My.Computer.FileSystem.GetName(URL)
        ProgressBar1.Value = percentage
    End Sub

    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        ' The index runs from 0 through 20, so the image list is indexed with 21 values. After
        ' frame 20 is shown, the counter reaches 21 and is reset to 0.
        PictureBox1.Image = ImageList1.Images(progress)
        progress = progress + 1
        If progress > 20 Then
            progress = 0
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
