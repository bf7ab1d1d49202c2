Imports System.IO
Imports System.Data.SQLite
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data.Common
Public Class EasySellWCFService
    Implements IEasySellWCFService
    ''' <summary>
    ''' Per-user application data folder plus \EasySell. In this class it only serves as the folder
    ''' for log.txt, which CreateDataBase and UpgradeDataBase create on demand before appending an
    ''' error line.
    ''' </summary>
    Public appPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\EasySell"

#Region "IEasySellWCFService Members"

    ' A name that the client sends stays inside the service's folder: everything up to its last \ or / is dropped
    Private Shared Function LocalName(ByVal name As String) As String
        ' LastIndexOfAny returns -1 when neither separator occurs, so +1 keeps the whole string.
        ' For "..\data/x.krm" the last / is at index 7 and the result is "x.krm". A Nothing name
        ' throws here, and callers that call this inside their Try turn that into their error
        ' code.
        Return name.Substring(name.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
    End Function

    ''' <summary>
    ''' Copies the database file to a timestamped file beside it. Returns "0" both when a copy is
    ''' made and when the file does not exist, and "1" on any exception.
    ''' </summary>
    Public Function BackUpDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.BackUpDataBase
        Try
            serverName = LocalName(serverName)
            ' Name rule repeated in every entry point: the service's own name maps to the default
            ' sells.krm, and a name without ".krm" anywhere in it gets the suffix. So "shop"
            ' becomes "shop.krm", while "shop.krm.old" is left unchanged.
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If


            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & serverName) Then
                ' Now is turned into text with the current culture's date and time format. Colons
                ' are replaced because Windows file names cannot hold them.
                Dim strNow As String = Now()
                strNow = strNow.Replace(":", "_")
                ' The backup name is the database name plus "_", the time text and ".krm", e.g.
                ' "sells.krm_<time>.krm". GetAvailableBackUps lists names of this shape and
                ' RestoreDataBase copies them back. CopyFile does not overwrite here, so a second
                ' backup that produces the same time text throws and yields "1".
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & serverName, My.Application.Info.DirectoryPath & "\" & serverName & "_" & strNow & ".krm")
            End If

        Catch ex As Exception
            Return "1"
        End Try
        Return "0"
    End Function

    ''' <summary>
    ''' Builds the schema only when the database file is missing, then runs UpgradeDataBase after a
    ''' successful Try whether the file was new or old. UpgradeDataBase's result is discarded, so
    ''' "0" reports only the creation step.
    ''' </summary>
    Public Function CreateDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.CreateDataBase
        ' On a machine with this name the method returns "0" at once, skipping both schema
        ' creation and upgrade. ExecuteSQLTransation and GetCurrentVersion then work on whatever
        ' file is present.
        If UCase(My.Computer.Name) = UCase("ObvoRiaServer") Then
            Return "0"
        End If
        Try

            serverName = LocalName(serverName)
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If

            ' An existing file is not touched here, even if it lacks some tables. A failure
            ' partway through the tables below leaves a file that later calls treat as existing.
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & serverName) Then
                Dim cnn As SQLiteConnection


                cnn = New SQLiteConnection
                ' SQLite creates the file on the first Open when it does not exist. Each table
                ' below gets its own connection, opened and closed around one CREATE TABLE.
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                cnn.Open()
                Dim command As SQLiteCommand
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Cards(" _
                                    + "ID INTEGER PRIMARY KEY AUTOINCREMENT, " _
                                    + "Organization TEXT, " _
                                    + "Address TEXT, " _
                                    + "Comment TEXT, " _
                                    + "Attachment TEXT, " _
                                    + "Flag TEXT, " _
                                    + "GroupName TEXT);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Tasks(" _
                                    + "ID INTEGER, " _
                                    + "DateTime TEXT, " _
                                    + "Type TEXT, " _
                                    + "Task TEXT, " _
                                    + "Remember INTEGER);"

                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Groups(Name TEXT);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Types(Name TEXT);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Goods(" _
                                    + "ID INTEGER PRIMARY KEY AUTOINCREMENT, " _
                                    + "Name TEXT, Price TEXT, " _
                                    + "SellPrice TEXT, " _
                                    + "Dimension TEXT, " _
                                    + "Type TEXT, " _
                                    + "Provider TEXT, " _
                                    + "Quantity TEXT, " _
                                    + "URL TEXT);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Sells(" _
                                    + "OrganizationID INTEGER, " _
                                    + "ID INTEGER, " _
                                    + "GoodID INTEGER, " _
                                    + "Name TEXT, " _
                                    + "Price TEXT, " _
                                    + "Dimension TEXT, " _
                                    + "Type TEXT, " _
                                    + "Provider TEXT, " _
                                    + "Quantity TEXT, " _
                                    + "URL TEXT, " _
                                    + "DateTime TEXT, " _
                                    + "Comment TEXT);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                command.CommandText = "CREATE TABLE Contacts(" _
                                    + "ID INTEGER PRIMARY KEY AUTOINCREMENT, " _
                                    + "Surname TEXT, " _
                                    + "Name TEXT, " _
                                    + "MiddleName TEXT, " _
                                    + "Rank TEXT, " _
                                    + "Department TEXT, " _
                                    + "Phone TEXT, " _
                                    + "Email TEXT, " _
                                    + "ICQ TEXT, " _
                                    + "Skype TEXT, " _
                                    + "Jabber TEXT, " _
                                    + "Site TEXT, " _
                                    + "OrganizationID INTEGER);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                cnn.Open()
                command = cnn.CreateCommand()
                ' Settings is created empty. UpgradeDataBase then finds no row, inserts version 1
                ' and runs every upgrade script from 1 upward.
                command.CommandText = "CREATE TABLE Settings(Version INTEGER);"
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()


            End If

        Catch ex As Exception
            'Log
            My.Computer.FileSystem.CreateDirectory(appPath)
            ' Each error is appended as one UTF-8 line "[time] Server: message", and the exception
            ' is not rethrown.
            File.AppendAllText(appPath + "\log.txt", "[" & Now.ToString & "] Server: " & ex.Message + vbNewLine, System.Text.Encoding.UTF8)
            Return "1"
        End Try

        ' serverName is already normalised here. Running the name rule again in UpgradeDataBase
        ' leaves it unchanged because it has no separators and already contains ".krm".
        UpgradeDataBase(serverName)
        Return "0"
    End Function

    ''' <summary>
    ''' Moves the database forward one version per pass of the outer loop: read Version, run the
    ''' script for that version, then set Version to the next number, until version 30. Returns "0"
    ''' when the file is missing (nothing is created) or the upgrade completes, and "1" with a log
    ''' line on any exception.
    ''' </summary>
    Public Function UpgradeDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.UpgradeDataBase
        Dim lCurrentVersion As Integer
        Try
            serverName = LocalName(serverName)
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If

            Do
0:
                If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & serverName) Then
                    Exit Do
                End If


                ' Counts schema objects named Settings, so a database created before that table
                ' existed gets it here with version 1.
                Dim strSQL As String = "SELECT COUNT(NAME) FROM sqlite_master WHERE NAME='Settings';"
                Dim strCon As String
                strCon = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                Dim objCon As New SQLiteConnection(strCon)
                Dim objDs As New DataSet


                ' The adapter receives the connection string, not objCon, and opens its own
                ' connection for Fill; objCon is never opened.
                Dim objDa As New SQLiteDataAdapter(strSQL, strCon)
                objDa.Fill(objDs)

                objCon.Close()

                ' The count comes back as an Object and is compared with 0 through late binding.
                If objDs.Tables(0).Rows(0).Item(0) = 0 Then
                    Dim cnn As New SQLiteConnection

                    cnn = New SQLiteConnection
                    cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                    cnn.Open()
                    Dim command As SQLiteCommand
                    command = cnn.CreateCommand()
                    command.CommandText = "CREATE TABLE Settings(Version INTEGER);"
                    command.ExecuteNonQuery()
                    command.Dispose()
                    cnn.Close()
                    cnn = New SQLiteConnection
                    cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                    cnn.Open()
                    command = cnn.CreateCommand()
                    command.CommandText = "INSERT INTO Settings Values (1);"
                    command.ExecuteNonQuery()
                    command.Dispose()
                    cnn.Close()
                End If

                ' Guarantees at least one Settings row: when the SELECT returns none, version 1 is
                ' inserted and the SELECT repeats.
                Do
1:
                    strSQL = "SELECT Version FROM Settings;"
                    strCon = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                    objCon = New SQLiteConnection(strCon)
                    objDs = New DataSet

                    objDa = New SQLiteDataAdapter(strSQL, strCon)
                    objDa.Fill(objDs)

                    objCon.Close()

                    If objDs.Tables(0).Rows.Count <> 0 Then
                        Exit Do
                    End If

                    Dim cnn As New SQLiteConnection

                    cnn = New SQLiteConnection
                    cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                    cnn.Open()
                    Dim command As SQLiteCommand
                    command = cnn.CreateCommand()
                    command.CommandText = "INSERT INTO Settings Values (1);"
                    command.ExecuteNonQuery()
                    command.Dispose()
                    cnn.Close()
                Loop
                ' Only the first row is read. If Settings holds several rows, the UPDATE below
                ' raises only those equal to this version.
                lCurrentVersion = objDs.Tables(0).Rows(0).Item(0)
                Dim strUPDSQL As String = ""
                ' Script N upgrades a version-N database. For example, a database at version 5
                ' runs SQLv5 and is then marked 6.
                Select Case lCurrentVersion
                    Case 1
                        strUPDSQL = My.Resources.SQLv1
                    Case 2
                        strUPDSQL = My.Resources.SQLv2
                    Case 3
                        strUPDSQL = My.Resources.SQLv3
                    Case 4
                        strUPDSQL = My.Resources.SQLv4
                    Case 5
                        strUPDSQL = My.Resources.SQLv5
                    Case 6
                        strUPDSQL = My.Resources.SQLv6
                    Case 7
                        strUPDSQL = My.Resources.SQLv7
                    Case 8
                        strUPDSQL = My.Resources.SQLv8
                    Case 9
                        strUPDSQL = My.Resources.SQLv9
                    Case 10
                        strUPDSQL = My.Resources.SQLv10
                    Case 11
                        strUPDSQL = My.Resources.SQLv11
                    Case 12
                        strUPDSQL = My.Resources.SQLv12
                    Case 13
                        strUPDSQL = My.Resources.SQLv13
                    Case 14
                        strUPDSQL = My.Resources.SQLv14
                    Case 15
                        strUPDSQL = My.Resources.SQLv15
                    Case 16
                        strUPDSQL = My.Resources.SQLv16
                    Case 17
                        strUPDSQL = My.Resources.SQLv17
                    Case 18
                        strUPDSQL = My.Resources.SQLv18
                    Case 19
                        strUPDSQL = My.Resources.SQLv19
                    Case 20
                        strUPDSQL = My.Resources.SQLv20
                    Case 21
                        strUPDSQL = My.Resources.SQLv21
                    Case 22
                        strUPDSQL = My.Resources.SQLv22
                    Case 23
                        strUPDSQL = My.Resources.SQLv23
                    Case 24
                        strUPDSQL = My.Resources.SQLv24
                    Case 25
                        strUPDSQL = My.Resources.SQLv25
                    Case 26
                        strUPDSQL = My.Resources.SQLv26
                    Case 27
                        strUPDSQL = My.Resources.SQLv27
                    Case 28
                        strUPDSQL = My.Resources.SQLv28
                    Case 29
                        strUPDSQL = My.Resources.SQLv29
                    ' 30 is the final version: there is no script, strUPDSQL stays empty and
                    ' nothing is updated.
                    Case 30
                    Case Else
                        ' Any version below 1 or above 30 throws, which is logged and returns "1".
                        Throw New Exception("Не найден код для обновления базы данных.")
                End Select
                If String.IsNullOrEmpty(strUPDSQL) = False Then
                    Dim cnn As New SQLiteConnection

                    cnn = New SQLiteConnection
                    cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                    cnn.Open()
                    Dim command As SQLiteCommand
                    command = cnn.CreateCommand()
                    command.CommandText = strUPDSQL
                    ' The script and the version update run on separate connections with no shared
                    ' transaction. If the script throws, Version keeps its old value and the Catch
                    ' ends the upgrade.
                    command.ExecuteNonQuery()
                    command.Dispose()
                    cnn.Close()

                    cnn = New SQLiteConnection
                    cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                    cnn.Open()
                    command = cnn.CreateCommand()
                    ' The WHERE on the old version limits the bump to rows still at
                    ' lCurrentVersion. The loop test then uses the value read before the bump: at
                    ' 29, SQLv29 runs and Version becomes 30; 29 < 30 repeats once more, 30 is
                    ' read, nothing runs, and 30 < 30 ends the loop. A fresh database at 1
                    ' therefore takes 30 passes.
                    command.CommandText = "UPDATE Settings SET Version=" & (lCurrentVersion + 1).ToString() & " WHERE Version=" & lCurrentVersion.ToString() & ";"
                    command.ExecuteNonQuery()
                    command.Dispose()
                    cnn.Close()
                End If
            Loop While lCurrentVersion < 30

        Catch ex As Exception
            'Log
            My.Computer.FileSystem.CreateDirectory(appPath)
            File.AppendAllText(appPath + "\log.txt", "[" & Now.ToString & "] Server: " & ex.Message + vbNewLine, System.Text.Encoding.UTF8)
            Return "1"
        End Try
        Return "0"
    End Function

    ''' <summary>
    ''' Deletes only the live database file named by the name rule; timestamped backups keep their
    ''' own names and stay. A missing file still returns "0".
    ''' </summary>
    Public Function DeleteDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.DeleteDataBase
        Try
            serverName = LocalName(serverName)
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If

            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & serverName) Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\" & serverName)
            End If

        Catch ex As Exception
            Return "1"
        End Try
        Return "0"
    End Function

    ''' <summary>
    ''' Lists every .krm file in the application folder whose name contains the normalised database
    ''' name but is not equal to it, with "@" after each name. One backup gives
    ''' "sells.krm_&lt;time&gt;.krm@", and no match gives "". Here the name is only compared with
    ''' file names, not used to build a path, and there is no Try, so exceptions reach the caller.
    ''' </summary>
    Public Function GetAvailableBackUps(ByVal serverName As String) As Object Implements IEasySellWCFService.GetAvailableBackUps
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        Dim strResult As String = ""
        For Each strFile As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath, FileIO.SearchOption.SearchTopLevelOnly, "*.krm")
            If (My.Computer.FileSystem.GetName(strFile) <> serverName) And My.Computer.FileSystem.GetName(strFile).Contains(serverName) Then
                strResult = strResult & My.Computer.FileSystem.GetName(strFile) & "@"
            End If
        Next
        Return strResult
    End Function

    ''' <summary>
    ''' Copies the chosen backup over the live database, overwriting it. Both names are reduced to
    ''' their last path part, so the copy stays in the application folder. Returns "0" on success
    ''' and "1" on any exception, including a missing backup.
    ''' </summary>
    Public Function RestoreDataBase(ByVal serverName As String, ByVal fileName As String) As Object Implements IEasySellWCFService.RestoreDataBase
        Try
            serverName = LocalName(serverName)
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If

            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & LocalName(fileName), My.Application.Info.DirectoryPath & "\" & serverName, True)
            Return "0"
        Catch ex As Exception
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Runs one SQL text against the database and returns either a status or the result set as
    ''' delimited text. CreateDataBase runs first on every call, so the file exists and is upgraded
    ''' before the SQL runs.
    ''' </summary>
    Public Function ExecuteSQLTransation(ByVal serverName As String, ByVal SQLTransaction As String) As Object Implements IEasySellWCFService.ExecuteSQLTransation
        Try
            serverName = LocalName(serverName)
            If serverName = "EasySellWCFService" Then
                serverName = "sells.krm"
            ElseIf (Not serverName.Contains(".krm")) Then
                serverName = serverName & ".krm"
            End If

            CreateDataBase(serverName)

            ' Only the first six characters decide the path, case-insensitively. Text with leading
            ' spaces or starting with another keyword goes through ExecuteNonQuery and returns "0"
            ' without rows.
            If UCase(Mid(SQLTransaction, 1, 6)) <> "SELECT" Then
                Dim cnn As SQLiteConnection

                cnn = New SQLiteConnection
                cnn.ConnectionString = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"
                cnn.Open()
                Dim command As SQLiteCommand
                command = cnn.CreateCommand()
                command.CommandText = SQLTransaction
                command.ExecuteNonQuery()
                command.Dispose()
                cnn.Close()

                Return "0"
            Else
                ' The table name is the token after the first "FROM" word when split on single
                ' spaces, e.g. "SELECT * FROM Goods WHERE ID=3" gives "Goods". If FROM is the last
                ' token, the index goes past the array and the Catch returns "1". With no FROM
                ' token the name stays empty.
                Dim arySelect() As String = Split(SQLTransaction, " ")
                Dim strTableName As String = ""

                For lSelect As Integer = 0 To UBound(arySelect)
                    If UCase(arySelect(lSelect)) = "FROM" Then
                        strTableName = arySelect(lSelect + 1)
                        Exit For
                    End If
                Next
                Dim strSQL As String = SQLTransaction
                Dim strCon As String = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

                Dim objCon As New SQLiteConnection(strCon)
                Dim objDs As New DataSet

                ' As in UpgradeDataBase, Fill opens its own connection from the string.
                Dim objDa As New SQLiteDataAdapter(strSQL, strCon)
                objDa.Fill(objDs)

                objCon.Close()

                ' Result layout: the table name, then "<TNS>", then for each row every column
                ' value followed by "<IS>", with "<RS>" after each row. Two rows of (ID, Name)
                ' give "Goods<TNS>1<IS>a<IS><RS>2<IS>b<IS><RS>". Null values become empty text
                ' through ToString.
                Dim strResult As String = strTableName + "<TNS>"

                If objDs.Tables(0).Rows.Count > 0 Then

                    For lRow As Integer = 0 To objDs.Tables(0).Rows.Count - 1
                        For lColumn As Integer = 0 To objDs.Tables(0).Columns.Count - 1
                            strResult = strResult + objDs.Tables(0).Rows(lRow).Item(lColumn).ToString + "<IS>"
                        Next
                        strResult = strResult + "<RS>"
                    Next
                    Return strResult
                ElseIf UCase(strTableName) = "RULES" Then
                    Return "1"
                Else
                    Return "0"
                End If

            End If

        Catch ex As Exception
            Return "1"
        End Try

    End Function


    ''' <summary>
    ''' Stores an uploaded attachment under Files\&lt;database
    ''' name&gt;\&lt;CardID&gt;_&lt;fileName&gt;. It returns a Boolean boxed as Object, unlike the
    ''' "0"/"1" strings of the database methods. The folder is created before the Try, so a failure
    ''' there reaches the caller.
    ''' </summary>
    Public Function UploadFile(ByVal serverName As String, ByVal userFile As UserFile, ByVal CardID As String, ByVal fileName As String) As Object Implements IEasySellWCFService.UploadFile
        serverName = LocalName(serverName)
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Files\" & serverName) = False Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Files\" & serverName)
        End If

        Dim fstr As System.IO.FileStream = Nothing
        Dim fwriter As System.IO.BinaryWriter = Nothing

        Try
            ' LocalName runs on the joined name, so a separator anywhere in CardID or fileName
            ' drops everything before it. CardID "7" with fileName "a/b.pdf" gives "b.pdf",
            ' without the card prefix.
            Dim imagePath As String = My.Application.Info.DirectoryPath & "\Files\" & serverName & "\" & LocalName(CardID & "_" & fileName)

            ' An existing file is not overwritten; the upload is refused with False.
            If My.Computer.FileSystem.FileExists(imagePath) Then
                Return False
            End If
            ' An empty UserFileName writes nothing yet still returns True. A Nothing userFile
            ' throws and returns False.
            If userFile.UserFileName <> String.Empty Then
                fstr = System.IO.File.Open(imagePath, System.IO.FileMode.Create)
                fwriter = New System.IO.BinaryWriter(fstr)
                fwriter.Write(userFile.UserFileStream)
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Finally runs on every Return above, so the stream is closed even after a refusal or
            ' an error.
            If fstr IsNot Nothing Then
                fstr.Close()
            End If
            If fwriter IsNot Nothing Then
                fwriter.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the bytes of an attachment stored by UploadFile, found under the same name rule.
    ''' buffer starts as a single zero byte, and that is what the caller gets when opening fails
    ''' with an IOException, such as a missing file or folder; other exception types propagate.
    ''' </summary>
    Public Function DownloadFile(ByVal serverName As String, ByVal CardID As String, ByVal fileName As String) As Byte() Implements IEasySellWCFService.DownloadFile
        serverName = LocalName(serverName)
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        Dim buffer(0) As Byte
        Try
            Dim fstr As System.IO.FileStream = System.IO.File.OpenRead(My.Application.Info.DirectoryPath & "\Files\" & serverName & "\" & LocalName(CardID & "_" & fileName))
            ' ReDim to Length-1 sizes the array to exactly the file length. A zero-length file
            ' yields an empty array because ReadByte returns -1 at once.
            ReDim buffer(fstr.Length - 1)
            Dim lPos As Long = 0
            Dim bytedat As Integer = 0
            ' Reads one byte at a time until ReadByte returns -1. lPos still advances on that last
            ' pass, but nothing is written.
            While bytedat <> -1
                bytedat = fstr.ReadByte()
                If bytedat <> -1 Then buffer(lPos) = CType(bytedat, Byte)
                lPos = lPos + 1
            End While
            fstr.Close()
        Catch ex As System.IO.IOException
            Return buffer
        End Try

        Return buffer
    End Function

    ''' <summary>
    ''' Same flow as UploadFile, but under Images\&lt;database name&gt;\ and keyed by GoodID.
    ''' </summary>
    Public Function UploadImage(ByVal serverName As String, ByVal userFile As UserFile, ByVal GoodID As String, ByVal fileName As String) As Object Implements IEasySellWCFService.UploadImage
        serverName = LocalName(serverName)
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Images\" & serverName) = False Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Images\" & serverName)
        End If

        Dim fstr As System.IO.FileStream = Nothing
        Dim fwriter As System.IO.BinaryWriter = Nothing

        Try
            Dim imagePath As String = My.Application.Info.DirectoryPath & "\Images\" & serverName & "\" & LocalName(GoodID & "_" & fileName)

            If My.Computer.FileSystem.FileExists(imagePath) Then
                Return False
            End If
            If userFile.UserFileName <> String.Empty Then
                fstr = System.IO.File.Open(imagePath, System.IO.FileMode.Create)
                fwriter = New System.IO.BinaryWriter(fstr)
                fwriter.Write(userFile.UserFileStream)
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            If fstr IsNot Nothing Then
                fstr.Close()
            End If
            If fwriter IsNot Nothing Then
                fwriter.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same flow as DownloadFile, reading the Images folder that UploadImage writes, keyed by
    ''' GoodID.
    ''' </summary>
    Public Function DownloadImage(ByVal serverName As String, ByVal GoodID As String, ByVal fileName As String) As Byte() Implements IEasySellWCFService.DownloadImage
        serverName = LocalName(serverName)
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        Dim buffer(0) As Byte
        Try
            Dim fstr As System.IO.FileStream = System.IO.File.OpenRead(My.Application.Info.DirectoryPath & "\Images\" & serverName & "\" & LocalName(GoodID & "_" & fileName))
            ReDim buffer(fstr.Length - 1)
            Dim lPos As Long = 0
            Dim bytedat As Integer = 0
            While bytedat <> -1
                bytedat = fstr.ReadByte()
                If bytedat <> -1 Then buffer(lPos) = CType(bytedat, Byte)
                lPos = lPos + 1
            End While
            fstr.Close()
        Catch ex As System.IO.IOException
            Return buffer
        End Try

        Return buffer


    End Function

    ''' <summary>
    ''' Returns the Version of the first Settings row as text, e.g. "30" once every upgrade has run.
    ''' CreateDataBase runs first so the file and table exist. There is no Try here, so a failed
    ''' query or an empty Settings table (Rows(0)) throws to the caller.
    ''' </summary>
    Public Function GetCurrentVersion(ByVal serverName As String) As String Implements IEasySellWCFService.GetCurrentVersion
        serverName = LocalName(serverName)
        If serverName = "EasySellWCFService" Then
            serverName = "sells.krm"
        ElseIf (Not serverName.Contains(".krm")) Then
            serverName = serverName & ".krm"
        End If

        Me.CreateDataBase(serverName)

        Dim strSQL As String = "SELECT Version FROM Settings;"
        Dim strCon As String
        strCon = "Data Source=" + My.Application.Info.DirectoryPath + "\" + serverName + ";"

        Dim objCon As New SQLiteConnection(strCon)
        Dim objDs As New DataSet


        Dim objDa As New SQLiteDataAdapter(strSQL, strCon)
        objDa.Fill(objDs)

        objCon.Close()

        Return objDs.Tables(0).Rows(0).Item(0).ToString

    End Function

#End Region

End Class
