' Keeps the main window's card lists, a local SQLite task database and several data tables in
' step, and sends mail built from templates to the contacts of selected cards. Shared lists such
' as myCards, myContacts and myTasks are cleared and then reloaded through SendCommand SELECTs,
' while the Tasks table is read directly with a SQLite data adapter. RefreshCardList turns myCards
' and myContacts into rows of the two main list views, and FillCard, DeleteCardFromDataBase and
' SendMails turn selected rows back into myCards entries through GetCardIndexByCardID. Writes are
' plain SQL strings whose text values pass through SqlText, and most inserts end with OpenDataBase
' so the shared lists match the database again.
Imports System.IO
Imports System.ServiceModel

Module MainProcedures
    ''' <summary>
    ''' Rebuilds both main list views from myCards, sending each card to the private-person list
    ''' when its Organization is exactly "PRIVATEPERSON" and to the organization list otherwise.
    ''' </summary>
    Sub RefreshCardList()
        ' Both lists are emptied even when myCards is Nothing, so a missing card list leaves two
        ' empty views.
        frmMain.lstOrganizationCards.Items.Clear()
        frmMain.lstPrivatePersonCards.Items.Clear()

        If Not myCards Is Nothing Then
            For i As Integer = 0 To myCards.Count - 1
                ' The icon index falls as the flag rises: a Flag of "4", which every newly
                ' inserted card gets, gives icon 0, a Flag of "1" gives icon 3, and an empty or
                ' non-numeric Flag gives Val 0 and so icon 4.
                Dim iconIndex As Integer = 4 - Val(myCards(i).Flag)
                Select Case myCards(i).Organization
                    Case "PRIVATEPERSON"
                        ' If no contact is linked to this card, the default contact stays in
                        ' place, so the name and phone columns show its default field values.
                        Dim newContact As New contact
                        ' Only the first contact whose OrganizationID equals the card ID is used;
                        ' any further contacts of the same card are ignored in this list.
                        For k As Integer = 0 To myContacts.Count - 1
                            If myContacts(k).OrganizationID = myCards(i).ID Then
                                newContact = myContacts(k)
                                Exit For
                            End If
                        Next

                        ' The first column holds the card ID as text; DeleteCardFromDataBase,
                        ' FillCard and SendMails read it back from SubItems(0) to find the card
                        ' again.
                        frmMain.lstPrivatePersonCards.Items.Add(myCards(i).ID.ToString(), iconIndex)
                        ' Each SubItems.Add targets the row just added, found as the last item, so
                        ' the columns come out in the order surname-name-middle name, phone,
                        ' comment, group.
                        frmMain.lstPrivatePersonCards.Items.Item(frmMain.lstPrivatePersonCards.Items.Count - 1).SubItems.Add(newContact.Surname & " " & newContact.Name & " " & newContact.MiddleName)
                        frmMain.lstPrivatePersonCards.Items.Item(frmMain.lstPrivatePersonCards.Items.Count - 1).SubItems.Add(newContact.Phone)
                        frmMain.lstPrivatePersonCards.Items.Item(frmMain.lstPrivatePersonCards.Items.Count - 1).SubItems.Add(myCards(i).Comment)
                        frmMain.lstPrivatePersonCards.Items.Item(frmMain.lstPrivatePersonCards.Items.Count - 1).SubItems.Add(myCards(i).Group)
                    Case Else
                        frmMain.lstOrganizationCards.Items.Add(myCards(i).ID.ToString(), iconIndex)
                        frmMain.lstOrganizationCards.Items.Item(frmMain.lstOrganizationCards.Items.Count - 1).SubItems.Add(myCards(i).Organization)
                        ' Addresses are stored as '#'-joined parts, so "City#Street#1" is shown as
                        ' "City Street 1"; FillCard splits the same string back into fields.
                        frmMain.lstOrganizationCards.Items.Item(frmMain.lstOrganizationCards.Items.Count - 1).SubItems.Add(myCards(i).Address.Replace("#", " "))
                        frmMain.lstOrganizationCards.Items.Item(frmMain.lstOrganizationCards.Items.Count - 1).SubItems.Add(myCards(i).Comment)
                        frmMain.lstOrganizationCards.Items.Item(frmMain.lstOrganizationCards.Items.Count - 1).SubItems.Add(myCards(i).Group)
                End Select
            Next
            ' Coloring is applied only after every row has been added, once per list.
            ListviewPaint.ColorListviewItems(frmMain.lstOrganizationCards)
            ListviewPaint.ColorListviewItems(frmMain.lstPrivatePersonCards)
        End If

        ' Selecting the first row of each non-empty list keeps a current selection after every
        ' rebuild.
        If frmMain.lstOrganizationCards.Items.Count > 0 Then
            frmMain.lstOrganizationCards.Items.Item(0).Selected = True
        End If
        If frmMain.lstPrivatePersonCards.Items.Count > 0 Then
            frmMain.lstPrivatePersonCards.Items.Item(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Loads every shared list from the sells.krm database in the application folder; any failure
    ''' is logged, reported, and then ends the whole program with End.
    ''' </summary>
    Sub OpenDataBase()
        Try
            ' The lists and the services view are cleared first so that nothing from a previous
            ' load remains if the file is absent or a read fails.
            myCards.Clear()
            myGoods.Clear()
            myTasks.Clear()
            myGroups.Clear()
            myContacts.Clear()
            myTypes.Clear()
            myServiceTypes.Clear()
            myServices.Clear()
            frmMain.lstServices.Items.Clear()
            myDiscounts.Clear()
            ' With no database file the method returns with all the lists left empty.
            If My.Computer.FileSystem.FileExists(appPath & "\sells.krm") Then
ttt:
                Dim sqlQuery As String = "SELECT * FROM Tasks;"
                Dim ConnectionString As String = "Data Source=" & appPath & "\sells.krm;"
                Dim sqlConnection As New Data.SQLite.SQLiteConnection(ConnectionString)
                Dim sqlDataSet As New DataSet()
                Dim sqlDataAdapter As New Data.SQLite.SQLiteDataAdapter(sqlQuery, ConnectionString)

                sqlDataAdapter.Fill(sqlDataSet)
                sqlConnection.Close()
                ' Tasks must have six columns, the last being Finished; a file with fewer gets
                ' Finished added, and the jump back to ttt reads the table again with the new
                ' column in place.
                If Not sqlDataSet.Tables(0).Columns.Count = 6 Then
                    Dim newConn As New SQLite.SQLiteConnection
                    newConn = New SQLite.SQLiteConnection()
                    newConn.ConnectionString = "Data Source=" & appPath & "\sells.krm;"
                    newConn.Open()

                    Dim comm As SQLite.SQLiteCommand = newConn.CreateCommand()
                    comm.CommandText = "ALTER TABLE Tasks ADD Finished TEXT;"
                    comm.ExecuteNonQuery()
                    comm.Dispose()
                    newConn.Close()
                    ' The whole read, including a fresh connection string and data set, is
                    ' repeated from the label after the column is added.
                    GoTo ttt
                End If

                ' Columns are read by position, so the Tasks column order ID, DateTime, Type,
                ' Task, Remember, Finished must match the one CreateDataBase uses.
                For i As Integer = 0 To sqlDataSet.Tables(0).Rows.Count - 1
                    Dim newTask As New task
                    With newTask
                        .ID = sqlDataSet.Tables(0).Rows(i)(0).ToString
                        .DateTime = sqlDataSet.Tables(0).Rows(i)(1).ToString
                        .Type = sqlDataSet.Tables(0).Rows(i)(2).ToString
                        .Task = sqlDataSet.Tables(0).Rows(i)(3).ToString
                        .Remember = sqlDataSet.Tables(0).Rows(i)(4).ToString
                        .Finished = sqlDataSet.Tables(0).Rows(i)(5).ToString

                    End With
                    myTasks.Add(newTask)
                Next
                ' The remaining tables are requested one by one through SendCommand after Tasks
                ' has been read.
                SendCommand("SELECT * FROM Cards;")
                SendCommand("SELECT * FROM Groups;")
                SendCommand("SELECT * FROM Types;")
                SendCommand("SELECT * FROM Contacts;")
                SendCommand("SELECT * FROM OrganizationCredits;")
                SendCommand("SELECT * FROM ServiceTypes;")
                SendCommand("SELECT * FROM Services;")
                SendCommand("SELECT * FROM Discounts;")
            End If
        Catch ex As Exception
            ' The log line is appended in UTF-8 with the current time in brackets before the
            ' message box appears and End stops the process.
            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Open Data Base Exception: " & ex.Message & vbNewLine, Text.Encoding.UTF8)
            MsgBox("Не удалось прочесть базу данных. Работа программы будет завершена." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End
        End Try
    End Sub
    'Обновляет карточки согласно поиска
    Sub RefreshCards()
        ' Clears the organization search box, then reloads cards, tasks, groups, types and
        ' contacts and redraws both card lists; goods, services and discounts are left untouched.
        frmMain.txtSearchOrganization.Text = ""
        Try
            myCards.Clear()
            myTasks.Clear()
            myGroups.Clear()
            myContacts.Clear()
            myTypes.Clear()
            If My.Computer.FileSystem.FileExists(appPath & "\sells.krm") Then
                ' Cards are requested before Tasks here, while OpenDataBase requests them after;
                ' the Tasks read below needs the sixth Finished column that OpenDataBase adds to
                ' older files.
                SendCommand("SELECT * FROM Cards;")

                Dim sqlQuery As String = "SELECT * FROM Tasks;"
                Dim ConnectionString As String = "Data Source=" & appPath & "\sells.krm;"
                Dim sqlConnection As New Data.SQLite.SQLiteConnection(ConnectionString)
                Dim sqlDataSet As New DataSet()
                Dim sqlDataAdapter As New Data.SQLite.SQLiteDataAdapter(sqlQuery, ConnectionString)

                sqlDataAdapter.Fill(sqlDataSet)
                sqlConnection.Close()

                ' The task columns are read as in OpenDataBase, Finished included.
                For i As Integer = 0 To sqlDataSet.Tables(0).Rows.Count - 1
                    Dim newTask As New task
                    With newTask
                        .ID = sqlDataSet.Tables(0).Rows(i)(0).ToString
                        .DateTime = sqlDataSet.Tables(0).Rows(i)(1).ToString
                        .Type = sqlDataSet.Tables(0).Rows(i)(2).ToString
                        .Task = sqlDataSet.Tables(0).Rows(i)(3).ToString
                        .Remember = sqlDataSet.Tables(0).Rows(i)(4).ToString
                        .Finished = sqlDataSet.Tables(0).Rows(i)(5).ToString
                    End With
                    myTasks.Add(newTask)
                Next
                SendCommand("SELECT * FROM Groups;")
                SendCommand("SELECT * FROM Types;")
                SendCommand("SELECT * FROM Contacts;")

                ' The list views are rebuilt only when the database file exists; otherwise the
                ' cleared lists are not redrawn here.
                RefreshCardList()
            End If
        Catch ex As Exception
            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Refresh Cards Exception: " & ex.Message & vbNewLine, Text.Encoding.UTF8)
            MsgBox("Не удалось прочесть базу данных. Работа программы будет завершена." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End
        End Try

    End Sub

    ''' <summary>
    ''' Asks the remote service for its current version, passing servername to the call; the
    ''' endpoint itself is built from the shared serverIP and port values, not from the argument.
    ''' </summary>
    Function GetCurrentVersion(servername As String) As String
        Dim remoteAddress As String
        Dim waitingTimeSpan As New TimeSpan(0, 5, 0)

        Dim binding As New BasicHttpBinding()
        binding.Security.Mode = BasicHttpSecurityMode.None

        ' Message, pool, string and array limits are all raised to Integer.MaxValue, and every
        ' timeout is set to the same five minutes, so large replies or slow servers are accepted.
        binding.MaxReceivedMessageSize = Integer.MaxValue
        binding.MaxBufferPoolSize = Integer.MaxValue
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReceiveTimeout = waitingTimeSpan
        binding.SendTimeout = waitingTimeSpan
        binding.OpenTimeout = waitingTimeSpan
        binding.CloseTimeout = waitingTimeSpan

        remoteAddress = "http://" & serverIP & ":" & port & "/EasySellWCFService"
        Dim address As New EndpointAddress(New Uri(remoteAddress))
        Dim client As New EasySellWCFService.EasySellWCFServiceClient(binding, address)
        Dim result As String
        ' The client is closed only after a successful call; an exception from GetCurrentVersion
        ' reaches the caller with the client still open.
        result = client.GetCurrentVersion(servername)
        client.Close()
        Return result
    End Function
    ''' <summary>
    ''' Creates sells.krm with a Tasks table only when the file does not exist yet, so an existing
    ''' database is never recreated here.
    ''' </summary>
    Sub CreateDataBase()
        Try
            If Not My.Computer.FileSystem.FileExists(appPath & "\sells.krm") Then
                Dim newCommand As SQLite.SQLiteCommand
                Dim myConnection As New SQLite.SQLiteConnection
                myConnection = New SQLite.SQLiteConnection()
                myConnection.ConnectionString = "Data Source=" & appPath & "\sells.krm;"
                myConnection.Open()
                newCommand = myConnection.CreateCommand()
                ' These six columns are the shape OpenDataBase checks for and reads by position.
                newCommand.CommandText = "CREATE TABLE Tasks(ID INTEGER, DateTime TEXT, Type TEXT, Task TEXT, Remember INTEGER, Finished TEXT);"
                newCommand.ExecuteNonQuery()
                newCommand.Dispose()
                myConnection.Close()
            End If

        Catch ex As Exception
            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Create Data Base Exception: " & ex.Message & vbNewLine, Text.Encoding.UTF8)
            MsgBox("Не удалось создать новую базу данных. Работа программы будет завершена." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End
        End Try
    End Sub
    ''' <summary>
    ''' Removes ApplicationName from the current user's Windows Run key so the program no longer
    ''' starts at logon.
    ''' </summary>
    Public Sub RemoveValue(ByVal ApplicationName As String)
        Dim registryKey As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the Run key with write access, creating it if absent; the returned
        ' key is the one the value is removed from.
        registryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        With registryKey
            .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            ' The False argument means a missing value is ignored instead of raising an exception.
            .DeleteValue(ApplicationName, False)
        End With
    End Sub
    ''' <summary>
    ''' Writes ApplicationName with ApplicationPath as its data into the current user's Run key,
    ''' which Windows reads at logon to start programs.
    ''' </summary>
    Public Sub RunAtStartup(ByVal ApplicationName As String, ByVal ApplicationPath As String)
        'Add to: HKEY_CURRENT_USER\... Key.
        Dim registryKey As Microsoft.Win32.RegistryKey
        registryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        'Set the specified value of the specified key.
        With registryKey
            .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            ' SetValue overwrites any existing value of the same name, so calling this twice
            ' leaves one entry holding the latest path.
            .SetValue(ApplicationName, ApplicationPath)
        End With
    End Sub
    'Экранирует кавычки в текстовом значении SQL
    Private Function SqlText(ByVal value As String) As String
        ' Doubling single quotes keeps a value inside its SQL string literal, so O'Neil becomes
        ' O''Neil; Nothing is returned as is and becomes an empty string when joined with &.
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Inserts a card with no column list, so the values must follow the Cards table column order
    ''' exactly, then reloads every shared list through OpenDataBase.
    ''' </summary>
    Sub AddCardToDataBase(ByVal newCard As card)
        ' The ID column gets NULL, the flag is always "4", and Discount has any comma turned into
        ' a dot, so a discount of 12,5 under a comma-decimal culture is written as 12.5.
        SendCommand("INSERT INTO Cards VALUES (NULL, '" & SqlText(newCard.Organization) &
                    "', '" & SqlText(newCard.Address) &
                    "', '" & SqlText(newCard.Comment) &
                    "', '" & SqlText(newCard.Attachment) &
                    "', '" & "4" & "', '" &
                    SqlText(newCard.Group) &
                    "', '" & newCard.Discount.ToString.Replace(",", ".") &
                    "', '" & SqlText(newCard.INN) &
                    "', '" & SqlText(newCard.Bank) &
                    "', '" & SqlText(newCard.BankKPP) &
                    "', '" & SqlText(newCard.BankBIK) &
                    "', '" & SqlText(newCard.BankRS) &
                    "', '" & SqlText(newCard.BankKS) &
                    "', '" & SqlText(newCard.SWIFT) &
                    "', '" & SqlText(newCard.IBAN) &
                    "', '" & SqlText(newCard.Code) &
                    "');")
        ' OpenDataBase clears these lists again itself and then rebuilds them from the database,
        ' including the new card.
        myCards.Clear()
        myTasks.Clear()
        myGroups.Clear()
        OpenDataBase()
    End Sub
    ''' <summary>
    ''' Deletes every card selected in the list of the current tab after a Yes/No confirmation; any
    ''' answer but Yes leaves the database untouched.
    ''' </summary>
    Sub DeleteCardFromDataBase()
        Dim answer As MsgBoxResult = MsgBox("Удалить выделенные контакты безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If answer <> MsgBoxResult.Yes Then Exit Sub


        Dim ID As String = ""
        ' Tab 0 holds the organization list and tab 1 the private-person list; any other tab
        ' deletes nothing but still reloads.
        Select Case frmMain.TabControl1.SelectedIndex
            Case 0
                ' The ID comes from the first column, which RefreshCardList fills with the card
                ' ID, and one DELETE is sent per selected row.
                For Each i As Integer In frmMain.lstOrganizationCards.SelectedIndices
                    ID = frmMain.lstOrganizationCards.Items(i).SubItems(0).Text
                    SendCommand("Delete From Cards Where ID=" & ID & ";")
                Next
            Case 1
                For Each i As Integer In frmMain.lstPrivatePersonCards.SelectedIndices
                    ID = frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text
                    SendCommand("Delete From Cards Where ID=" & ID & ";")
                Next
        End Select
        ' After the deletes, all lists are reloaded and both views redrawn so deleted cards
        ' disappear from the screen.
        myCards.Clear()
        myTasks.Clear()
        myGroups.Clear()
        OpenDataBase()
        RefreshCardList()
    End Sub
    ''' <summary>
    ''' Inserts a private-person card and its single contact in one command string, then reloads the
    ''' shared lists.
    ''' </summary>
    Sub AddPrivatePersonCardToDataBase(ByVal newCard As card, ByVal newContact As contact)
        Dim sqlString As String = "INSERT INTO Cards VALUES (NULL, '" & SqlText(newCard.Organization) &
                    "', '" & SqlText(newCard.Address) &
                    "', '" & SqlText(newCard.Comment) &
                    "', '" & SqlText(newCard.Attachment) &
                    "', '" & "4" & "', '" &
                    SqlText(newCard.Group) &
                    "', '" & newCard.Discount.ToString.Replace(",", ".") &
                    "', '" & SqlText(newCard.INN) &
                    "', '" & SqlText(newCard.Bank) &
                    "', '" & SqlText(newCard.BankKPP) &
                    "', '" & SqlText(newCard.BankBIK) &
                    "', '" & SqlText(newCard.BankRS) &
                    "', '" & SqlText(newCard.BankKS) &
                    "', '" & SqlText(newCard.SWIFT) &
                    "', '" & SqlText(newCard.IBAN) &
                    "', '" & SqlText(newCard.Code) &
                    "');"

        With newContact

            ' The contact's last value is last_insert_rowid(), which links it to the card row
            ' inserted just before it; this relies on the card INSERT coming first in the same
            ' command, and that link is the OrganizationID RefreshCardList matches on.
            sqlString = sqlString & "INSERT INTO Contacts VALUES (NULL, '" & SqlText(.Surname) &
                "', '" & SqlText(.Name) &
                "', '" & SqlText(.MiddleName) &
                "', '" & SqlText(.Rank) &
                "', '" & SqlText(.Department) &
                "', '" & SqlText(.Phone) &
                "', '" & SqlText(.Email) &
                "', '" & SqlText(.ICQ) &
                "', '" & SqlText(.Skype) &
                "', '" & SqlText(.Jabber) &
                "', '" & SqlText(.Site) &
                "', (SELECT last_insert_rowid()));"
        End With
        ' Both INSERT statements go to SendCommand as one string separated by semicolons.
        SendCommand(sqlString)
        myCards.Clear()
        myTasks.Clear()
        myGroups.Clear()
        OpenDataBase()
    End Sub
    ''' <summary>
    ''' Inserts one employee row into Staff with NULL in the first column; the shared staff list is
    ''' not reloaded here, RefreshStaff does that.
    ''' </summary>
    Sub AddEmployeeToDataBase(ByVal newEmployee As employee)
        Dim sqlString As String = "INSERT INTO Staff VALUES (NULL, '" & SqlText(newEmployee.Surname) &
            "', '" & SqlText(newEmployee.Name) &
            "', '" & SqlText(newEmployee.MiddleName) &
            "', '" & SqlText(newEmployee.Department) &
            "', '" & SqlText(newEmployee.Post) &
            "', '" & SqlText(newEmployee.Email) &
            "', '" & SqlText(newEmployee.ICQ) &
            "', '" & SqlText(newEmployee.Skype) &
            "', '" & SqlText(newEmployee.Jabber) &
            "', '" & SqlText(newEmployee.Comment) &
            "', '" & SqlText(newEmployee.Store) &
            "'); "

        SendCommand(sqlString)
    End Sub
    ''' <summary>
    ''' Reloads myStaff, limited to the stores listed in the SelectedStores setting when that
    ''' setting is not blank.
    ''' </summary>
    Sub RefreshStaff()
        myStaff.Clear()
        Dim selectedStore As String = ""
        ' The setting holds store names joined by '#'; an empty or whitespace value means staff of
        ' all stores.
        selectedStore = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(selectedStore) Then
            SendCommand("SELECT * FROM Staff;")
        Else
            ' For "A#B#" the parts are A, B and an empty string; the empty part is skipped, giving
            ' WHERE  Store = 'A' OR Store = 'B'.
            Dim storeParts() As String = Split(selectedStore, "#")
            Dim sqlStr As String = "SELECT * FROM Staff WHERE "
            ' Only the part at index 0 opens the condition without OR; every later non-blank part
            ' is joined with OR.
            For i As Integer = 0 To UBound(storeParts)
                If Not String.IsNullOrWhiteSpace(storeParts(i)) Then
                    If i = 0 Then
                        sqlStr = sqlStr & " Store = '" & SqlText(storeParts(i)) & "'"
                    Else
                        sqlStr = sqlStr & " OR Store = '" & SqlText(storeParts(i)) & "'"
                    End If
                End If
            Next
            SendCommand(sqlStr & ";")
        End If
    End Sub

    ''' <summary>
    ''' Empties myStaffReward before the StaffReward table is requested again.
    ''' </summary>
    Sub RefreshStaffReward()
        myStaffReward.Clear()
        SendCommand("SELECT * FROM StaffReward;")
    End Sub
    'Добавляет новый магазин в базу даных
    Sub AddStoreToDataBase(ByVal newStore As store)
        ' Adds one store row with NULL in the first column, text values quoted through SqlText;
        ' the store list is reloaded separately by RefreshStores.
        Dim sqlString As String = "INSERT INTO Stores VALUES (NULL, '" & SqlText(newStore.Name) &
            "', '" & SqlText(newStore.Description) &
            "', '" & SqlText(newStore.Address) &
            "', '" & SqlText(newStore.Phone) &
            "', '" & SqlText(newStore.Email) &
            "'); "

        SendCommand(sqlString)
    End Sub
    'Обновляет список магазинов в базе даных
    Sub RefreshStores()
        ' The list is cleared first so stores are not doubled by the reload.
        myStores.Clear()
        SendCommand("SELECT * FROM Stores;")
    End Sub
    ''' <summary>
    ''' Reads user settings into shared variables, each with a default used when the setting has
    ''' never been saved.
    ''' </summary>
    Sub LoadSettings()
        ' The four reminder values are parsed with Val, defaulting to 180, 120, 60 and 10; a
        ' non-numeric saved value gives 0.
        FirstRemind = Val(GetSetting("EasySell - ObvoRia", "Interface", "FirstRemind", "180"))
        SecondRemind = Val(GetSetting("EasySell - ObvoRia", "Interface", "SecondRemind", "120"))
        ThirdRemind = Val(GetSetting("EasySell - ObvoRia", "Interface", "ThirdRemind", "60"))
        FourthRemind = Val(GetSetting("EasySell - ObvoRia", "Interface", "FourthRemind", "10"))
        ' The on and off switches are stored as the text "True" or "False", defaulting to "True".
        FirstOn = GetSetting("EasySell - ObvoRia", "Interface", "FirstOn", "True")
        SecondOn = GetSetting("EasySell - ObvoRia", "Interface", "SecondOn", "True")
        ThirdOn = GetSetting("EasySell - ObvoRia", "Interface", "ThirdOn", "True")
        FourthOn = GetSetting("EasySell - ObvoRia", "Interface", "FourthOn", "True")

        useSMSGate = GetSetting("EasySell - ObvoRia", "SMSGate", "Use", "False")
        passwordSMSGate = GetSetting("EasySell - ObvoRia", "SMSGate", "String", "")

        ' The row limit is on by default with 500 rows; both are read as stored text.
        limitRows = GetSetting("EasySell - ObvoRia", "Limitation", "Rows", "True")
        limitRowsAmount = GetSetting("EasySell - ObvoRia", "Limitation", "RowsAmount", "500")
    End Sub
    ''' <summary>
    ''' Opens the organization card dialog once for each selected organization row, filling it from
    ''' the matching myCards entry.
    ''' </summary>
    Sub FillCard()
        For Each i As Integer In frmMain.lstOrganizationCards.SelectedIndices
            ' The list row's ID text is mapped to a position in myCards; the ID must exist there
            ' because the result is used as an index directly.
            Dim ID As Integer = GetCardIndexByCardID(frmMain.lstOrganizationCards.Items(i).SubItems(0).Text)
            selectedOrganizationID = myCards(ID).ID
            'The card's attachments are loaded and opened through myCards(selectedCardIndex)
            selectedCardIndex = ID
            With frmOrganizationCard
                .txtOrganization.Text = myCards(ID).Organization
                ' The address must hold at least seven '#'-separated parts, city through state,
                ' such as "City#Street#1#2#Index#Region#State".
                Dim addressParts() As String = Split(myCards(ID).Address, "#")
                .txtCity.Text = addressParts(0)
                .txtStreet.Text = addressParts(1)
                .txtHouse.Text = addressParts(2)
                .txtFlat.Text = addressParts(3)
                .txtIndex.Text = addressParts(4)
                .txtRegion.Text = addressParts(5)
                .txtState.Text = addressParts(6)

                ' The discount is shown with a dot as decimal separator, the same form the SQL
                ' statements use.
                .txtDiscount.Text = myCards(ID).Discount.ToString.Replace(",", ".")
                .txtComments.Text = myCards(ID).Comment
                .lstAttachments.Items.Clear()

                .txtINN.Text = myCards(ID).INN
                .txtBank.Text = myCards(ID).Bank
                .txtBankKPP.Text = myCards(ID).BankKPP
                .txtBankBIK.Text = myCards(ID).BankBIK
                .txtBankRS.Text = myCards(ID).BankRS
                .txtBankKS.Text = myCards(ID).BankKS
                .txtSWIFT.Text = myCards(ID).SWIFT
                .txtIBAN.Text = myCards(ID).IBAN
                .txtCode.Text = myCards(ID).Code

                ' Attachments are stored as '#'-separated pairs: each even position holds the
                ' first column and the next position the second, so a non-empty even entry needs a
                ' following entry.
                Dim attachments() As String = myCards(ID).Attachment.Split("#")
                ' Step 2 walks the pairs; an empty first entry, as from an empty Attachment
                ' string, adds no row.
                For k As Integer = 0 To UBound(attachments) Step 2
                    If Not attachments(k) = "" Then
                        .lstAttachments.Items.Add(attachments(k))
                        .lstAttachments.Items(.lstAttachments.Items.Count - 1).SubItems.Add(attachments(k + 1))
                    End If
                Next
                ListviewPaint.ColorListviewItems(.lstAttachments)

                ' The group combo box is filled before the card's group is selected, so a group
                ' name missing from myGroups selects nothing.
                .cmbGroup.Items.Clear()
                For k As Integer = 0 To myGroups.Count - 1
                    .cmbGroup.Items.Add(myGroups(k).Name)
                Next
                RefreshContactList(selectedOrganizationID)
                ' The group is set after RefreshContactList has run for the card's ID.
                .cmbGroup.SelectedItem = myCards(ID).Group

                ' ShowDialog is modal, so with several rows selected the next card opens only
                ' after the previous dialog closes.
                .ShowDialog()
            End With
        Next
    End Sub
    ''' <summary>
    ''' Opens the private-person dialog once for each selected private-person row, with discount,
    ''' comment, group and the card's contacts.
    ''' </summary>
    Sub FillPrivatePersonCard()
        For Each i As Integer In frmMain.lstPrivatePersonCards.SelectedIndices
            Dim ID As Integer = GetCardIndexByCardID(frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text)
            selectedOrganizationID = myCards(ID).ID

            Dim addressParts() As String = Split(myCards(ID).Address, "#")
            With frmPrivatePersonCard
                .txtDiscount.Text = myCards(ID).Discount.ToString.Replace(",", ".")
                .txtComments.Text = myCards(ID).Comment
                .cmbGroup.Items.Clear()
                For k As Integer = 0 To myGroups.Count - 1
                    .cmbGroup.Items.Add(myGroups(k).Name)
                Next
                ' Contacts are loaded for the card's ID before the group is selected and the
                ' dialog shown.
                RefreshPrivatePersonContactList(selectedOrganizationID)
                .cmbGroup.SelectedItem = myCards(ID).Group

                .ShowDialog()
            End With
        Next
    End Sub
    ''' <summary>
    ''' Writes the myCards entry at selectedCardIndex back to its database row, matched by card ID;
    ''' selectedCardIndex must point at a valid entry, as FillCard leaves it.
    ''' </summary>
    Sub UpdateCardInDataBase()
        ' Every text column is quoted through SqlText, while Discount is written unquoted with a
        ' dot as decimal separator, so 7,5 becomes Discount =7.5.
        SendCommand("UPDATE Cards Set Organization = '" & SqlText(myCards(selectedCardIndex).Organization) & "'" &
                    ", Address = '" & SqlText(myCards(selectedCardIndex).Address) &
                    "', Comment =  '" & SqlText(myCards(selectedCardIndex).Comment) &
                    "', Attachment = '" & SqlText(myCards(selectedCardIndex).Attachment) &
                    "', Flag = '" & SqlText(myCards(selectedCardIndex).Flag) &
                    "', GroupName = '" & SqlText(myCards(selectedCardIndex).Group) &
                    "', Discount =" & myCards(selectedCardIndex).Discount.ToString.Replace(",", ".") &
                    ", INN = '" & SqlText(myCards(selectedCardIndex).INN) &
                    "', Bank = '" & SqlText(myCards(selectedCardIndex).Bank) &
                    "', BankKPP = '" & SqlText(myCards(selectedCardIndex).BankKPP) &
                    "', BankBIK = '" & SqlText(myCards(selectedCardIndex).BankBIK) &
                    "', BankRS = '" & SqlText(myCards(selectedCardIndex).BankRS) &
                    "', BankKS = '" & SqlText(myCards(selectedCardIndex).BankKS) &
                    "', SWIFT = '" & SqlText(myCards(selectedCardIndex).SWIFT) &
                    "', IBAN = '" & SqlText(myCards(selectedCardIndex).IBAN) &
                    "', Code = '" & SqlText(myCards(selectedCardIndex).Code) &
                    "' WHERE ID = " & myCards(selectedCardIndex).ID.ToString & ";")
    End Sub

    ''' <summary>
    ''' Sends one mail to each contact with an email address of every card selected on the current
    ''' tab, filling the template's placeholders first with company and server data and then per
    ''' contact and card.
    ''' </summary>
    Sub SendMails(ByVal template As String, ByVal Theme As String, ByVal Text As String, ByVal Email As String, ByVal Password As String, ByVal Port As String, ByVal MailServer As String, ByVal UseSSL As Boolean, Optional ByVal attachments() As String = Nothing)

        ' Company and login placeholders are the same for every recipient, so they are replaced
        ' once before the loops.
        template = template.Replace("[CompanyOfficialName]", myOrganizationCredits.OfficialName)
        template = template.Replace("[CompanyTradeName]", myOrganizationCredits.TradeName)
        template = template.Replace("[CompanyBankName]", myOrganizationCredits.Bank)
        template = template.Replace("[CompanyBankKPP]", myOrganizationCredits.BankKPP)
        template = template.Replace("[CompanyBankBIK]", myOrganizationCredits.BankBIK)
        template = template.Replace("[CompanyBankRS]", myOrganizationCredits.BankRS)
        template = template.Replace("[CompanyBankKS]", myOrganizationCredits.BankKS)
        template = template.Replace("[CompanyBankSWIFT]", myOrganizationCredits.SWIFT)
        template = template.Replace("[CompanyBankIBAN]", myOrganizationCredits.IBAN)
        template = template.Replace("[CompanyINN]", myOrganizationCredits.INN)
        template = template.Replace("[CompanyAddress]", myOrganizationCredits.Address)
        template = template.Replace("[CompanyPhone]", myOrganizationCredits.Phone)
        template = template.Replace("[CompanyEmail]", myOrganizationCredits.Email)
        template = template.Replace("[CompanySite]", myOrganizationCredits.Site)
        template = template.Replace("[CompanyNDS]", myOrganizationCredits.NDS)

        ' [ServerPort] receives the Port argument passed in for the mail server.
        template = template.Replace("[Login]", login)
        template = template.Replace("[ServerIP]", serverIP)
        template = template.Replace("[ServerPort]", Port)
        template = template.Replace("[ServerName]", serverName)

        ' Tab 0 mails the contacts of selected organizations and tab 1 those of selected private
        ' persons; the two branches fill the same placeholders.
        Select Case frmMain.TabControl1.SelectedIndex
            Case 0
                For Each i As Integer In frmMain.lstOrganizationCards.SelectedIndices
                    If Not myContacts Is Nothing Then
                        For k As Integer = 0 To myContacts.Count - 1
                            ' Contacts are linked by OrganizationID equal to the numeric value of
                            ' the row's ID column, and only addresses containing "@" are mailed.
                            If myContacts(k).OrganizationID = Val(frmMain.lstOrganizationCards.Items(i).SubItems(0).Text) Then
                                If myContacts(k).Email.Contains("@") Then
                                    Dim tempTemplate As String
                                    Try
                                        ' Each recipient starts from the shared template, so
                                        ' contact and card values from one mail never leak into
                                        ' the next.
                                        tempTemplate = template
                                        tempTemplate = tempTemplate.Replace("[Content]", Text)
                                        tempTemplate = tempTemplate.Replace("[ContactID]", myContacts(k).ID)
                                        tempTemplate = tempTemplate.Replace("[ContactName]", myContacts(k).Name)
                                        tempTemplate = tempTemplate.Replace("[ContactMiddleName]", myContacts(k).MiddleName)
                                        tempTemplate = tempTemplate.Replace("[ContactSurname]", myContacts(k).Surname)
                                        tempTemplate = tempTemplate.Replace("[ContactRank]", myContacts(k).Rank)
                                        tempTemplate = tempTemplate.Replace("[ContactDepartment]", myContacts(k).Department)
                                        tempTemplate = tempTemplate.Replace("[ContactPhone]", myContacts(k).Phone)
                                        tempTemplate = tempTemplate.Replace("[ContactEmail]", myContacts(k).Email)
                                        tempTemplate = tempTemplate.Replace("[ContactICQ]", myContacts(k).ICQ)
                                        tempTemplate = tempTemplate.Replace("[ContactSkype]", myContacts(k).Skype)
                                        tempTemplate = tempTemplate.Replace("[ContactJabber]", myContacts(k).Jabber)
                                        tempTemplate = tempTemplate.Replace("[ContactSite]", myContacts(k).Site)

                                        Dim ID As Integer = GetCardIndexByCardID(frmMain.lstOrganizationCards.Items(i).SubItems(0).Text)

                                        tempTemplate = tempTemplate.Replace("[OrganizationID]", myCards(ID).ID)
                                        tempTemplate = tempTemplate.Replace("[OrganizationName]", myCards(ID).Organization)
                                        tempTemplate = tempTemplate.Replace("[OrganizationAddress]", myCards(ID).Address)
                                        tempTemplate = tempTemplate.Replace("[OrganizationComment]", myCards(ID).Comment)
                                        tempTemplate = tempTemplate.Replace("[OrganizationAttachment]", myCards(ID).Attachment)
                                        tempTemplate = tempTemplate.Replace("[OrganizationFlag]", myCards(ID).Flag)
                                        tempTemplate = tempTemplate.Replace("[OrganizationGroup]", myCards(ID).Group)
                                        tempTemplate = tempTemplate.Replace("[OrganizationDiscount]", myCards(ID).Discount)
                                        tempTemplate = tempTemplate.Replace("[OrganizationINN]", myCards(ID).INN)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBank]", myCards(ID).Bank)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankKPP]", myCards(ID).BankKPP)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBIK]", myCards(ID).BankBIK)
                                        tempTemplate = tempTemplate.Replace("[OrganizationRS]", myCards(ID).BankRS)
                                        tempTemplate = tempTemplate.Replace("[OrganizationKS]", myCards(ID).BankKS)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankSWIFT]", myCards(ID).SWIFT)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankIBAN]", myCards(ID).IBAN)
                                        tempTemplate = tempTemplate.Replace("[OrganizationCode]", myCards(ID).Code)

                                        ' The sender address is also used as the login name passed
                                        ' in, and the mail is sent as HTML.
                                        SendMail(Email, myContacts(k).Email, Theme, tempTemplate, MailServer, True, Port, attachments, Email, Password, UseSSL)
                                    Catch ex As Exception
                                        ' A failure is logged and shown for that one contact, and
                                        ' the loop goes on with the next contact.
                                        IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Mail Exception: " & ex.Message & vbNewLine, System.Text.Encoding.UTF8)
                                        MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
                                    End Try
                                End If
                            End If
                        Next
                    End If
                    ' Each row is deselected after its contacts have been handled.
                    frmMain.lstOrganizationCards.Items(i).Selected = False
                Next
            Case 1
                For Each i As Integer In frmMain.lstPrivatePersonCards.SelectedIndices
                    If Not myContacts Is Nothing Then
                        For k As Integer = 0 To myContacts.Count - 1
                            ' The row's ID text is turned into an Integer with Val and CInt, so
                            ' non-numeric text gives 0 and matches no contact whose OrganizationID
                            ' is not 0.
                            Dim orgID As Integer = CInt(Val(frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text))
                            If myContacts(k).OrganizationID = orgID Then
                                If myContacts(k).Email.Contains("@") Then
                                    Dim tempTemplate As String
                                    Try
                                        tempTemplate = template
                                        tempTemplate = tempTemplate.Replace("[Content]", Text)
                                        tempTemplate = tempTemplate.Replace("[ContactID]", myContacts(k).ID)
                                        tempTemplate = tempTemplate.Replace("[ContactName]", myContacts(k).Name)
                                        tempTemplate = tempTemplate.Replace("[ContactMiddleName]", myContacts(k).MiddleName)
                                        tempTemplate = tempTemplate.Replace("[ContactSurname]", myContacts(k).Surname)
                                        tempTemplate = tempTemplate.Replace("[ContactRank]", myContacts(k).Rank)
                                        tempTemplate = tempTemplate.Replace("[ContactDepartment]", myContacts(k).Department)
                                        tempTemplate = tempTemplate.Replace("[ContactPhone]", myContacts(k).Phone)
                                        tempTemplate = tempTemplate.Replace("[ContactEmail]", myContacts(k).Email)
                                        tempTemplate = tempTemplate.Replace("[ContactICQ]", myContacts(k).ICQ)
                                        tempTemplate = tempTemplate.Replace("[ContactSkype]", myContacts(k).Skype)
                                        tempTemplate = tempTemplate.Replace("[ContactJabber]", myContacts(k).Jabber)
                                        tempTemplate = tempTemplate.Replace("[ContactSite]", myContacts(k).Site)

                                        Dim ID As Integer = GetCardIndexByCardID(frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text)

                                        tempTemplate = tempTemplate.Replace("[OrganizationID]", myCards(ID).ID)
                                        tempTemplate = tempTemplate.Replace("[OrganizationName]", myCards(ID).Organization)
                                        tempTemplate = tempTemplate.Replace("[OrganizationAddress]", myCards(ID).Address)
                                        tempTemplate = tempTemplate.Replace("[OrganizationComment]", myCards(ID).Comment)
                                        tempTemplate = tempTemplate.Replace("[OrganizationAttachment]", myCards(ID).Attachment)
                                        tempTemplate = tempTemplate.Replace("[OrganizationFlag]", myCards(ID).Flag)
                                        tempTemplate = tempTemplate.Replace("[OrganizationGroup]", myCards(ID).Group)
                                        tempTemplate = tempTemplate.Replace("[OrganizationDiscount]", myCards(ID).Discount)
                                        tempTemplate = tempTemplate.Replace("[OrganizationINN]", myCards(ID).INN)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBank]", myCards(ID).Bank)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankKPP]", myCards(ID).BankKPP)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBIK]", myCards(ID).BankBIK)
                                        tempTemplate = tempTemplate.Replace("[OrganizationRS]", myCards(ID).BankRS)
                                        tempTemplate = tempTemplate.Replace("[OrganizationKS]", myCards(ID).BankKS)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankSWIFT]", myCards(ID).SWIFT)
                                        tempTemplate = tempTemplate.Replace("[OrganizationBankIBAN]", myCards(ID).IBAN)
                                        tempTemplate = tempTemplate.Replace("[OrganizationCode]", myCards(ID).Code)

                                        SendMail(Email, myContacts(k).Email, Theme, tempTemplate, MailServer, True, Port, attachments, Email, Password, UseSSL)
                                    Catch ex As Exception
                                        IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Mail Exception: " & ex.Message & vbNewLine, System.Text.Encoding.UTF8)
                                        MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
                                    End Try
                                End If
                            End If
                        Next
                    End If
                    frmMain.lstPrivatePersonCards.Items(i).Selected = False
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Builds and sends one SMTP message through mailServer and mailPort, with optional file
    ''' attachments, credentials and SSL.
    ''' </summary>
    Sub SendMail(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal body As String, ByVal mailServer As String, Optional ByVal isBodyHtml As Boolean = True, Optional ByVal mailPort As Integer = 25, Optional ByVal attachments() As String = Nothing, Optional ByVal authUsername As String = Nothing, Optional ByVal authPassword As String = Nothing, Optional ByVal UseSSL As Boolean = True)

        ' Initialize the SmtpClient
        Dim smtp As Net.Mail.SmtpClient = New Net.Mail.SmtpClient(mailServer, mailPort)

        ' compose message
        Dim message As Net.Mail.MailMessage = New Net.Mail.MailMessage(from, [to], subject, body)
        ' Headers and subject use code page 1251, the Windows Cyrillic encoding.
        message.HeadersEncoding = Text.Encoding.GetEncoding(1251)
        message.SubjectEncoding = Text.Encoding.GetEncoding(1251)
        message.IsBodyHtml = isBodyHtml

        Dim userParts() As String = Split(from, "@")
        authUsername = userParts(0)
        ' For these three servers the full sender address is used as login instead of the part
        ' before '@'.
        If mailServer = "smtp.gmail.com" Or mailServer = "smtp.yandex.ru" Or mailServer = "smtp.mail.ru" Then
            authUsername = from
        End If

        ' Add authentication to the SmtpClient
        If (authUsername IsNot Nothing) AndAlso (authPassword IsNot Nothing) Then
            ' Credentials are set only when a password is given; with no password the message is
            ' sent without authentication.
            smtp.Credentials = New Net.NetworkCredential(authUsername, authPassword)
        End If

        ' attach
        If attachments IsNot Nothing Then
            ' Entries that are Nothing in the attachments array are skipped.
            For Each filename As String In attachments
                If filename IsNot Nothing Then
                    ' Each file is attached under its own file name with Base64 transfer encoding.
                    Dim attachment = AttHelper.AttachmentHelper.CreateAttachment(filename,
                                                                                 My.Computer.FileSystem.GetName(filename),
                                                                                 System.Net.Mime.TransferEncoding.Base64)
                    message.Attachments.Add(attachment)
                End If
            Next
        End If
        ' SSL is switched on only when UseSSL is True and otherwise left at the SmtpClient
        ' setting.
        If UseSSL Then
            smtp.EnableSsl = True
        End If

        ' Send the message
        smtp.Send(message)
    End Sub


    ''' <summary>
    ''' Returns the position in myCards of the first card whose ID equals the given text, found by a
    ''' linear search.
    ''' </summary>
    Function GetCardIndexByCardID(ByVal ID As String)
        For i As Integer = 0 To myCards.Count - 1
            ' The card ID is compared with the string ID as the language converts between them, so
            ' "12" finds the card with ID 12.
            If myCards(i).ID = ID Then
                Return i
            End If
        Next
        ' -1 means no card matched; callers use the result as a myCards index, so they need an ID
        ' that is present.
        Return -1
    End Function

    ''' <summary>
    ''' Moves from a module window to another module, as in frmMainAdmin: rights are re-read, the moduleForm window is hidden.
    ''' </summary>
    Public Function LeaveModule(ByVal moduleForm As Form, ByVal moduleName As String, ByVal allowed As Boolean) As Boolean
        ' Without the right, the user is told so and False is returned before anything is logged
        ' or sent.
        If Not allowed Then
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Return False
        End If
        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, System.Text.Encoding.UTF8)
        ' Single quotes in login and password are doubled so each stays inside its SQL literal, as
        ' SqlText does elsewhere.
        SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide " & moduleName & " Main Form" & vbNewLine, System.Text.Encoding.UTF8)
        ' The form is only hidden, not closed, and True tells the caller the switch went ahead.
        moduleForm.Hide()
        Return True
    End Function
End Module
