Imports System.ComponentModel
Imports System.ServiceModel
Imports EasySell.EasySellWCFService
Module ExchangeProcedures
#Region "Параметры"
    ''' <summary>
    ''' Set to True by SendCommand just before the server call and back to False on every way out of
    ''' SendCommand: connection failure, error reply or success. bw_DoWork keeps looping while it
    ''' stays True, so it decides how long the progress window stays up.
    ''' </summary>
    Dim wait As Boolean = False
    'Number of the latest request: the progress window waits only for its own request
    Dim request As Integer = 0
#End Region
    ''' <summary>
    ''' Метод обратного вывода
    '''   Defines an object with methods that implement the background worker DoWork event-handling method
    '''   for a particular asynchronous task.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        'Запускаем окно прогресса по истечению 3 секунд
        Dim flag As Boolean = False
        ' t1 marks when this worker started waiting and is the base for the delay before the
        ' progress window appears. Requests that finish sooner never show the window.
        Dim t1 As Date = Now
        ' The loop ends when the call finishes (wait becomes False) or when a newer SendCommand
        ' has raised request past this worker's argument. Example: call 1 passes 1, then call 2
        ' sets request to 2. Worker 1 now sees 1 <> 2 and leaves its loop, so only worker 2
        ' decides whether the window is shown or hidden.
        While wait = True And e.Argument = request
            Dim delta As TimeSpan = Now.Subtract(t1)
            ' delta.Seconds is the seconds part of the elapsed span, so 4.2 s elapsed gives 4 and
            ' passes the test. flag makes Show run once per worker even though the loop keeps
            ' going.
            If delta.Seconds > 3 And flag = False Then
                flag = True
                ' frmDataProgress is the VB default form instance, which the language keeps per
                ' thread. Show therefore creates and shows a window owned by this worker thread,
                ' not the UI thread's copy of the form.
                frmDataProgress.Show()
            End If
            ' Pumps this thread's message queue so the window shown above can paint and respond
            ' while the loop busy-waits.
            My.Application.DoEvents()
        End While
        'This thread has the window only if it was shown: a new window on another thread crashes GDI+ under Mono
        If flag Then
            ' Hide and then Close tear down the window this worker created. A worker that never
            ' reached the delay skips this, because flag is still False.
            frmDataProgress.Hide()
            frmDataProgress.Close()
        End If
        flag = False
    End Sub
    ''' <summary>
    ''' Метод отправки команды на сервер
    ''' </summary>
    Public Sub SendCommand(ByVal message As String)
        ' A new BackgroundWorker is made for each call. Its DoWork runs bw_DoWork on a pool
        ' thread, while this method blocks on the synchronous service call below on the caller's
        ' thread.
        Dim bw As New System.ComponentModel.BackgroundWorker
        AddHandler bw.DoWork, AddressOf bw_DoWork
        ' wait and request must be set before RunWorkerAsync so the new worker sees them on its
        ' first loop check. The incremented request is passed as the argument and becomes that
        ' worker's identity.
        wait = True
        request += 1
        ' RunWorkerAsync returns at once. If the service call below finishes before the worker
        ' thread starts, the worker finds wait False and exits without showing anything.
        bw.RunWorkerAsync(request)
        Dim basicHttpBinding = New BasicHttpBinding()
        ' No transport or message security, so the service is reached over plain HTTP at the
        ' address built below.
        basicHttpBinding.Security.Mode = BasicHttpSecurityMode.None
        ' Message size, buffer pool and string content limits are all raised to Integer.MaxValue,
        ' so large table replies, such as whole sells or goods lists in one string, are not
        ' rejected by the default quotas.
        basicHttpBinding.MaxReceivedMessageSize = 2147483647
        basicHttpBinding.MaxBufferPoolSize = 2147483647
        basicHttpBinding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        ' All four timeouts are five minutes. A slow query can keep the call, and the progress
        ' window, waiting that long before an exception reaches the Catch below.
        basicHttpBinding.ReceiveTimeout = New TimeSpan(0, 5, 0)
        basicHttpBinding.SendTimeout = New TimeSpan(0, 5, 0)
        basicHttpBinding.OpenTimeout = New TimeSpan(0, 5, 0)
        basicHttpBinding.CloseTimeout = New TimeSpan(0, 5, 0)
        Dim pluginURL As New Uri("http://" & Varibles.serverIP & ":" & Varibles.port & "/EasySellWCFService")
        Dim pluginEndpoint As New System.ServiceModel.EndpointAddress(pluginURL)
        ' The client proxy is built for each call from the binding and endpoint above, and closed
        ' after a successful reply.
        Dim myservice As New EasySellWCFServiceClient(basicHttpBinding, pluginEndpoint)
        ' result stays empty only if the call throws, and in that case the Catch leaves before
        ' result is read.
        Dim result As String = ""
        Try
            ' The server runs the message against serverName and answers with a string. "1" means
            ' failure and "0" means nothing to return. Anything else is a payload, which is parsed
            ' only if it contains the <TNS> marker.
            result = myservice.ExecuteSQLTransation(Varibles.serverName, message)
            myservice.Close()
        Catch ex As Exception
            ' wait is cleared before the modal MsgBox so the worker loop ends and the progress
            ' window closes, instead of staying up behind the error dialog.
            wait = False
            MsgBox("Не удалось соединиться с сервером." & vbNewLine & "Исключение: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' A "1" reply to a message containing RULES (matched case-insensitively through UCase)
        ' ends the whole process with End. A "1" reply to any other message falls through to the
        ' generic error box below.
        If result = "1" And UCase(message).Contains("RULES") Then
            wait = False
            MsgBox("Авторизация провалена! Приложение завершит работу.", MsgBoxStyle.Critical)
            End
        End If
        ' As on the connection-failure path, wait is dropped first so the progress window goes
        ' away before the modal dialog.
        If result = "1" Then
            wait = False
            MsgBox("Во время выполнения запроса произошла ошибка!", MsgBoxStyle.Critical)
        ElseIf result <> "0" Then
            ' Получаем строку таблиц
            If result.Contains("<TNS>") Then ' если строка полна таблиц, то парсим ее
                ' Only replies carrying <TNS> are handed to ParseDataSet. Any other string that is
                ' neither "0" nor "1" is silently ignored.
                ParseDataSet(result)
            End If
        End If
        ' Final reset for the success and error-reply paths. The worker notices it on its next
        ' loop pass and hides the window if it had shown it.
        wait = False
    End Sub

    ''' <summary>
    ''' Parses a reply of the form "NAME;&lt;TNS&gt;row&lt;RS&gt;row&lt;RS&gt;", where fields inside
    ''' a row are separated by &lt;IS&gt;. Rows are appended to the matching global collection, and
    ''' the related list or form is refreshed. Example:
    ''' "GROUPS;&lt;TNS&gt;Retail&lt;RS&gt;Wholesale&lt;RS&gt;" splits into "GROUPS;" and
    ''' "Retail&lt;RS&gt;Wholesale&lt;RS&gt;", the name becomes "GROUPS", and two group objects are
    ''' added. Anything after a second &lt;TNS&gt; is ignored.
    ''' </summary>
    Public Sub ParseDataSet(ByVal rawDataSet As String)
        'Парсим
        'Получаем строку таблиц
        'Получаем имя таблицы
        If rawDataSet.Contains("<TNS>") Then
            ' dataTables(0) holds the table name and dataTables(1) the rows. Because the Contains
            ' check passed, Split always yields at least two elements here.
            Dim dataTables() As String = Split(rawDataSet, "<TNS>")
            ' Every ";" is removed, so "CARDS;" becomes "CARDS". The name tests below go through
            ' UCase, making them case-insensitive.
            Dim dataTable As String = dataTables(0).Replace(";", "")
            If UCase(dataTable) = "CARDS" Then
                ' A trailing <RS> leaves an empty last element. The empty-row check below stops
                ' the loop there, and it would also stop at an empty row in the middle, dropping
                ' every row after it.
                Dim cardsOneString() As String = Split(dataTables(1), "<RS>")
                For cards = 0 To UBound(cardsOneString)
                    ' Fields are read by position, so a row with fewer than 17 fields raises
                    ' IndexOutOfRangeException. CInt on the ID throws on non-numeric text.
                    Dim cardString() As String = Split(cardsOneString(cards), "<IS>")
                    If cardsOneString(cards) = "" Then Exit For
                    Dim card As New card
                    With card
                        .ID = CInt(cardString(0))
                        .Organization = cardString(1)
                        .Address = cardString(2)
                        .Comment = cardString(3)
                        .Attachment = cardString(4)
                        .Flag = cardString(5)
                        .Group = cardString(6)
                        ' Val reads the leading number with a period as the decimal separator,
                        ' whatever the culture, and gives 0 when there is no number. For example,
                        ' "7.5%" gives 7.5 and "" gives 0.
                        .Discount = Val(cardString(7))
                        .INN = cardString(8)
                        .Bank = cardString(9)
                        .BankKPP = cardString(10)
                        .BankBIK = cardString(11)
                        .BankKS = cardString(13)
                        .BankRS = cardString(12)
                        .SWIFT = cardString(14)
                        .IBAN = cardString(15)
                        .Code = cardString(16)
                    End With
                    ' In demo mode, against any server other than "localhost" (compared in lower
                    ' case), cards are capped at 5. The cap counts cards already in myCards, which
                    ' this method never clears, so once 5 are held a later load adds none.
                    If Demo = True And LCase(Varibles.serverIP) <> "localhost" Then
                        If myCards.Count < 5 Then
                            myCards.Add(card)
                        End If
                    Else
                        myCards.Add(card)
                    End If
                Next
                'Обновляем список на форме
                RefreshCardList()
            End If
            ' Each table name has its own If. The names are distinct, so at most one block runs
            ' for a reply.
            If UCase(dataTable) = "STAFFREWARD" Then
                Dim staffRewardOneString() As String = Split(dataTables(1), "<RS>")
                For cards = 0 To UBound(staffRewardOneString)
                    Dim employeeRewardString() As String = Split(staffRewardOneString(cards), "<IS>")
                    If staffRewardOneString(cards) = "" Then Exit For
                    Dim employeeReward As New employeeReward
                    With employeeReward
                        ' Reward amounts and GoodOrServiceID go through Val, so empty or
                        ' non-numeric fields become 0 instead of failing. Only the ID uses CInt
                        ' and can throw.
                        .ID = CInt(employeeRewardString(0))
                        .EmployeeID = employeeRewardString(1)
                        .GoodsFixedReward = Val(employeeRewardString(2))
                        .GoodsPercentReward = Val(employeeRewardString(3))
                        .ServicesFixedReward = Val(employeeRewardString(4))
                        .ServicesPercentReward = Val(employeeRewardString(5))
                        .GoodOrServiceID = Val(employeeRewardString(6))
                        .Type = employeeRewardString(7)
                    End With
                    ' Staff rewards have no demo cap and no list refresh; rows are only appended
                    ' to myStaffReward.
                    myStaffReward.Add(employeeReward)
                Next
            End If
            If UCase(dataTable) = "DISCOUNTS" Then
                Dim discountOneString() As String = Split(dataTables(1), "<RS>")
                For discounts = 0 To UBound(discountOneString)
                    Dim discountString() As String = Split(discountOneString(discounts), "<IS>")
                    If discountOneString(discounts) = "" Then Exit For
                    Dim discount As New discounts
                    With discount
                        .ID = CInt(discountString(0))
                        .ProductOrService = discountString(1)
                        .ProductOrServiceID = Val(discountString(2))
                        .Discount = Val(discountString(3))
                        .Amount = Val(discountString(4))
                        ' Start and end dates are stored as the text received; discounts get no
                        ' date parsing or range filtering, unlike sells.
                        .StartDate = discountString(5)
                        .EndDate = discountString(6)
                        .CardID = Val(discountString(7))
                    End With
                    ' Discounts have no demo cap and no list refresh in this method.
                    myDiscounts.Add(discount)
                Next
            End If
            If UCase(dataTable) = "SERVICES" Then
                Dim serviceOneString() As String = Split(dataTables(1), "<RS>")
                For services = 0 To UBound(serviceOneString)
                    Dim serviceString() As String = Split(serviceOneString(services), "<IS>")
                    If serviceOneString(services) = "" Then Exit For
                    Dim service As New service
                    With service
                        .ID = CInt(serviceString(0))
                        .Name = serviceString(1)
                        .Price = serviceString(2)
                        .Time = serviceString(3)
                        .Type = serviceString(4)
                        .Store = serviceString(5)
                        .Resources = serviceString(6)
                    End With
                    ' Same demo cap of 5 as cards, counted against everything already held in
                    ' myServices.
                    If Demo = True And LCase(Varibles.serverIP) <> "localhost" Then
                        If myServices.Count < 5 Then
                            myServices.Add(service)
                        End If
                    Else
                        myServices.Add(service)
                    End If
                Next
                ' The whole myServices collection is rendered, not only this reply's rows, and
                ' lstServices is not cleared in this method.
                If Not myServices Is Nothing Then
                    For services = 0 To myServices.Count - 1
                        Dim service As service = myServices(services)
                        ' Services with blank or whitespace-only names stay in myServices but get
                        ' no row. The columns are ID, Name, Price, Time, Type and Store, so
                        ' Resources is kept but not shown.
                        If Not String.IsNullOrWhiteSpace(service.Name) Then
                            frmMain.lstServices.Items.Add(service.ID)
                            frmMain.lstServices.Items(frmMain.lstServices.Items.Count - 1).SubItems.Add(service.Name)
                            frmMain.lstServices.Items(frmMain.lstServices.Items.Count - 1).SubItems.Add(service.Price)
                            frmMain.lstServices.Items(frmMain.lstServices.Items.Count - 1).SubItems.Add(service.Time)
                            frmMain.lstServices.Items(frmMain.lstServices.Items.Count - 1).SubItems.Add(service.Type)
                            frmMain.lstServices.Items(frmMain.lstServices.Items.Count - 1).SubItems.Add(service.Store)
                        End If
                    Next
                    'Раскрашиваем доходность
                    ColorListviewItems(frmMain.lstServices)
                End If
            End If
            If UCase(dataTable) = "STAFF" Then
                Dim staffOneString() As String = Split(dataTables(1), "<RS>")
                For staffs = 0 To UBound(staffOneString)
                    Dim staffString() As String = Split(staffOneString(staffs), "<IS>")
                    If staffOneString(staffs) = "" Then Exit For
                    ' Twelve positional fields, 0 to 11, fill the employee. A shorter row throws
                    ' on indexing.
                    Dim staff As New employee
                    With staff
                        .ID = CInt(staffString(0))
                        .Surname = staffString(1)
                        .Name = staffString(2)
                        .MiddleName = staffString(3)
                        .Department = staffString(4)
                        .Post = staffString(5)
                        .Email = staffString(6)
                        .ICQ = staffString(7)
                        .Skype = staffString(8)
                        .Jabber = staffString(9)
                        .Comment = staffString(10)
                        .Store = staffString(11)
                    End With
                    ' Staff get the same demo cap of 5 but no list refresh here.
                    If Demo = True And LCase(Varibles.serverIP) <> "localhost" Then
                        If myStaff.Count < 5 Then
                            myStaff.Add(staff)
                        End If
                    Else
                        myStaff.Add(staff)
                    End If

                Next
            End If
            If UCase(dataTable) = "STORES" Then
                Dim storeOneString() As String = Split(dataTables(1), "<RS>")
                For store = 0 To UBound(storeOneString)
                    Dim storeString() As String = Split(storeOneString(store), "<IS>")
                    If storeOneString(store) = "" Then Exit For
                    ' A store row needs six fields. Stores are capped at 5 in demo mode against a
                    ' remote server.
                    Dim todoGroup As New store
                    With todoGroup
                        .ID = CInt(storeString(0))
                        .Name = storeString(1)
                        .Description = storeString(2)
                        .Address = storeString(3)
                        .Phone = storeString(4)
                        .Email = storeString(5)
                    End With
                    If Demo = True And LCase(Varibles.serverIP) <> "localhost" Then
                        If myStores.Count < 5 Then
                            myStores.Add(todoGroup)
                        End If
                    Else
                        myStores.Add(todoGroup)
                    End If
                Next
            End If
            If UCase(dataTable) = "GROUPS" Then
                Dim groupOneString() As String = Split(dataTables(1), "<RS>")
                For groups = 0 To UBound(groupOneString)
                    Dim groupString() As String = Split(groupOneString(groups), "<IS>")
                    If groupOneString(groups) = "" Then Exit For
                    ' A group carries only the name in field 0; any further fields in the row are
                    ' ignored.
                    Dim group As New group
                    With group
                        .Name = groupString(0)
                    End With
                    myGroups.Add(group)
                Next
                ' The group list is refreshed once, after all rows are added.
                RefreshGroupList()
            End If
            If UCase(dataTable) = "SERVICETYPES" Then
                Dim servicetypeOneString() As String = Split(dataTables(1), "<RS>")
                For servicetypes = 0 To UBound(servicetypeOneString)
                    Dim servicetypeString() As String = Split(servicetypeOneString(servicetypes), "<IS>")
                    If servicetypeOneString(servicetypes) = "" Then Exit For
                    ' Same single-name row layout as GROUPS, with one refresh after the loop.
                    Dim servicetype As New servicetype
                    With servicetype
                        .Name = servicetypeString(0)
                    End With
                    myServiceTypes.Add(servicetype)
                Next
                RefreshServiceTypesList()
            End If
            If UCase(dataTable) = "TYPES" Then
                Dim typeOneString() As String = Split(dataTables(1), "<RS>")
                For types = 0 To UBound(typeOneString)
                    Dim typeString() As String = Split(typeOneString(types), "<IS>")
                    If typeOneString(types) = "" Then Exit For
                    ' Same single-name layout again, stored in myTypes and refreshed once at the
                    ' end.
                    Dim type As New type
                    With type
                        .Name = typeString(0)
                    End With
                    myTypes.Add(type)
                Next
                RefreshTypeList()
            End If
            If UCase(dataTable) = "CONTACTS" Then
                Dim contactOneString() As String = Split(dataTables(1), "<RS>")
                ' After the loop this holds field 12 of the last parsed row. If rows name
                ' different organizations, only the last one's ID reaches RefreshContactList.
                Dim Organization As String = ""
                For contacts = 0 To UBound(contactOneString)
                    Dim contactString() As String = Split(contactOneString(contacts), "<IS>")
                    If contactOneString(contacts) = "" Then Exit For
                    Dim contact As New contact
                    With contact
                        .ID = CInt(contactString(0))
                        .Surname = contactString(1)
                        .Name = contactString(2)
                        .MiddleName = contactString(3)
                        .Rank = contactString(4)
                        .Department = contactString(5)
                        .Phone = contactString(6)
                        .Email = contactString(7)
                        .ICQ = contactString(8)
                        .Skype = contactString(9)
                        .Jabber = contactString(10)
                        .Site = contactString(11)
                        ' CInt throws on a non-numeric organization ID, so a bad row stops parsing
                        ' before Organization is updated.
                        .OrganizationID = CInt(contactString(12))
                        Organization = contactString(12)
                    End With
                    myContacts.Add(contact)
                Next
                ' Example: two rows ending in "12" leave Organization = "12", and Val gives
                ' RefreshContactList(12). If the first row is empty, Organization stays "" and Val
                ' passes 0.
                RefreshContactList(Val(Organization))

            End If
            If UCase(dataTable) = "GOODS" Then
                Dim goodOneString() As String = Split(dataTables(1), "<RS>")
                For goods = 0 To UBound(goodOneString)
                    Dim goodString() As String = Split(goodOneString(goods), "<IS>")
                    If goodOneString(goods) = "" Then Exit For
                    Dim good As New good
                    With good
                        ' Unlike the other tables, the goods ID uses Val, so a non-numeric ID
                        ' becomes 0 instead of throwing.
                        .ID = Val(goodString(0))
                        .Name = goodString(1)
                        .Price = goodString(2)
                        .SellPrice = goodString(3)
                        .Dimension = goodString(4)
                        .Type = goodString(5)
                        .Provider = goodString(6)
                        .Quantity = goodString(7)
                        .URL = goodString(8)
                        .Store = goodString(9)
                        .Attachment = goodString(10)
                        .Artikel = goodString(11)
                        .Description = goodString(12)
                    End With
                    ' Goods have a larger demo cap of 15, still counted against everything already
                    ' in myGoods.
                    If Demo = True And LCase(Varibles.serverIP) <> "localhost" Then
                        If myGoods.Count < 15 Then
                            myGoods.Add(good)
                        End If
                    Else
                        myGoods.Add(good)
                    End If
                Next
                ' Same rendering pattern as services: all of myGoods, blank names skipped,
                ' lstGoods not cleared here. The columns are ID, Name, Price, SellPrice, Quantity,
                ' Dimension, Type, Provider, URL, Store and Artikel; Attachment and Description
                ' are held but not shown.
                If Not myGoods Is Nothing Then
                    For goods = 0 To myGoods.Count - 1
                        Dim good As good = myGoods(goods)
                        If Not String.IsNullOrWhiteSpace(good.Name) Then
                            frmMainStore.lstGoods.Items.Add(good.ID)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Name)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Price)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.SellPrice)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Quantity)

                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Dimension)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Type)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Provider)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.URL)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Store)
                            frmMainStore.lstGoods.Items(frmMainStore.lstGoods.Items.Count - 1).SubItems.Add(good.Artikel)
                        End If
                    Next
                    'Раскрашиваем доходность
                    ColorListviewItems(frmMainStore.lstGoods)
                End If
            End If
            If UCase(dataTable) = "SELLS" Then
                Dim sellOneString() As String = Split(dataTables(1), "<RS>")
                For sells = 0 To UBound(sellOneString)
                    Dim sellString() As String = Split(sellOneString(sells), "<IS>")
                    If sellOneString(sells) = "" Then Exit For
                    Dim sell As New sell
                    ' Field 10 is parsed with CDate, which follows the current culture and throws
                    ' on text it cannot read. Rows outside rangeStart to rangeEnd, both ends
                    ' inclusive, are skipped and never reach mySells.
                    Dim sellDate As Date = CDate(sellString(10))
                    If sellDate >= rangeStart And sellDate <= rangeEnd Then
                        With sell
                            .OrganizationID = CInt(sellString(0))
                            .ID = Val(sellString(1))
                            .GoodID = Val(sellString(2))
                            .Name = sellString(3)
                            .Price = sellString(4)
                            .Dimension = sellString(5)
                            .Type = sellString(6)
                            .Provider = sellString(7)
                            .Quantity = sellString(8)
                            .URL = sellString(9)
                            .DateTime = sellString(10)
                            .Comment = sellString(11)
                            .Store = sellString(12)
                            .EmployeeID = sellString(13)
                        End With
                        mySells.Add(sell)
                    End If
                Next
                If Not mySells Is Nothing Then
                    ' Unlike services and goods, the sells list and its groups are cleared before
                    ' filling. mySells itself keeps earlier loads, so all of them are rendered
                    ' again.
                    frmMain.lstSells.Items.Clear()
                    frmMain.lstSells.Groups.Clear()
                    For sells = 0 To mySells.Count - 1
                        'Временно
                        If frmMain.btnViewGoods.Checked = True Then
                            Dim sell As sell = mySells(sells)
                            frmMain.lstSells.Items.Add(sell.ID)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Name)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Price)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Dimension)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Type)

                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Provider)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.URL)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Comment)
                            frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Store)
                        End If
                        ' btnViewSells selects the grouped view, where lines sharing a sell ID go
                        ' into one ListViewGroup titled with the organization name and sell
                        ' number. Example: IDs 7, 7, 8 give a new group for the first 7, the
                        ' second 7 joins it, and 8 opens a second group.
                        If frmMain.btnViewSells.Checked = True Then
                            Dim fl As New ListViewGroup
                            Dim isgroupExists As Boolean = False
                            ' Searches the rows already added, matching this sell's ID against the
                            ' first column's text, and reuses the group of the first match. The
                            ' search cost grows with the number of rows already in the list.
                            For Each todoItem As ListViewItem In frmMain.lstSells.Items
                                If mySells(sells).ID.ToString = todoItem.SubItems(0).Text Then
                                    fl = todoItem.Group
                                    isgroupExists = True
                                    Exit For
                                End If
                            Next
                            If Not isgroupExists Then
                                Dim sell As sell = mySells(sells)
                                ' The group is added to the ListView before the item, so
                                ' Groups(Count - 1) on the following lines is this new group.
                                Dim oneSell As New ListViewGroup(GetOrganizationNameByID(sell.OrganizationID) + ". Продажа №" + sell.ID.ToString) ' Вставляем создаем новую группу
                                frmMain.lstSells.Groups.Add(oneSell) ' Вставляем новую группу
                                frmMain.lstSells.Items.Add(sell.ID)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).Group = frmMain.lstSells.Groups(frmMain.lstSells.Groups.Count - 1)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Name)
                                ' Val parses the price with a period regardless of culture.
                                ' ToString may write a comma under a culture such as Russian, and
                                ' Replace turns it back into a period: "12.5" becomes 12.5, then
                                ' "12,5", then "12.5".
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(Val(sell.Price).ToString.Replace(",", "."))
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Dimension)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Type)

                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Provider)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.URL)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Comment)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Store)
                            Else
                                Dim sell As sell = mySells(sells)
                                frmMain.lstSells.Items.Add(sell.ID)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).Group = fl
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Name)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(Val(sell.Price).ToString.Replace(",", "."))
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Dimension)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Type)

                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Provider)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.URL)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Comment)
                                frmMain.lstSells.Items(frmMain.lstSells.Items.Count - 1).SubItems.Add(sell.Store)
                            End If
                        End If
                    Next
                    'Раскрашиваем доходность
                    ColorListviewItems(frmMain.lstSells)
                End If
            End If

            ' Service sales follow the same flow as SELLS, with their own field order: the date is
            ' in field 8 and the employee in field 11.
            If UCase(dataTable) = "SERVICESELLS" Then
                Dim sellOneString() As String = Split(dataTables(1), "<RS>")
                For sells = 0 To UBound(sellOneString)
                    Dim sellString() As String = Split(sellOneString(sells), "<IS>")
                    If sellOneString(sells) = "" Then Exit For
                    Dim sell As New serviceSell
                    ' Same CDate parsing and inclusive rangeStart to rangeEnd filter as for goods
                    ' sells. Rows outside the range are dropped before reaching myServiceSells.
                    Dim sellDate As Date = CDate(sellString(8))
                    If sellDate >= rangeStart And sellDate <= rangeEnd Then
                        With sell
                            .OrganizationID = CInt(sellString(0))
                            .ID = Val(sellString(1))
                            .Name = sellString(2)
                            .Price = sellString(3)
                            .Time = sellString(4)
                            .Type = sellString(5)
                            .Resources = sellString(6)
                            .Quantity = sellString(7)
                            .DateTime = sellString(8)
                            .Comment = sellString(9)
                            .Store = sellString(10)
                            .EmployeeID = sellString(11)
                        End With
                        myServiceSells.Add(sell)
                    End If
                Next
                If Not myServiceSells Is Nothing Then
                    frmMain.lstServiceSells.Items.Clear()
                    frmMain.lstServiceSells.Groups.Clear()
                    For sells = 0 To myServiceSells.Count - 1
                        'Временно
                        If frmMain.ToolStripButton30.Checked = True Then
                            Dim sell As serviceSell = myServiceSells(sells)
                            frmMain.lstServiceSells.Items.Add(sell.ID)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Name)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Price)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Type)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Comment)
                            frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Store)
                        End If
                        If frmMain.ToolStripButton31.Checked = True Then
                            Dim fl As New ListViewGroup
                            Dim isgroupExists As Boolean = False
                            For Each todoItem As ListViewItem In frmMain.lstServiceSells.Items
                                If myServiceSells(sells).ID.ToString = todoItem.SubItems(0).Text Then
                                    fl = todoItem.Group
                                    isgroupExists = True
                                    Exit For
                                End If
                            Next
                            If Not isgroupExists Then
                                Dim sell As serviceSell = myServiceSells(sells)
                                Dim oneSell As New ListViewGroup(GetOrganizationNameByID(sell.OrganizationID) + ". Продажа №" + sell.ID.ToString) ' Вставляем создаем новую группу
                                frmMain.lstServiceSells.Groups.Add(oneSell) ' Вставляем новую группу
                                frmMain.lstServiceSells.Items.Add(sell.ID)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).Group = frmMain.lstServiceSells.Groups(frmMain.lstServiceSells.Groups.Count - 1)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Name)
                                ' In the grouped view the price column holds the line total,
                                ' Val(Price) * Val(Quantity), shown with a period separator. For
                                ' example, "150.5" and "2" give 301. The flat view shows the unit
                                ' price text.
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add((Val(sell.Price) * Val(sell.Quantity)).ToString.Replace(",", "."))
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Type)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Comment)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Store)
                            Else
                                Dim sell As serviceSell = myServiceSells(sells)
                                frmMain.lstServiceSells.Items.Add(sell.ID)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).Group = fl
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(GetOrganizationNameByID(sell.OrganizationID))
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.DateTime)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Name)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add((Val(sell.Price) * Val(sell.Quantity)).ToString.Replace(",", "."))
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Type)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Quantity)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Comment)
                                frmMain.lstServiceSells.Items(frmMain.lstServiceSells.Items.Count - 1).SubItems.Add(sell.Store)
                            End If
                        End If
                    Next
                    'Раскрашиваем доходность
                    ColorListviewItems(frmMain.lstServiceSells)
                End If
            End If

            ' Each row describes one user: field 0 is the login, 1 the password, and 2 to 28 are
            ' permission flags, so every row needs 29 fields or indexing throws.
            If UCase(dataTable) = "RULES" Then
                Dim ruleOneString() As String = Split(dataTables(1), "<RS>")
                For rules = 0 To UBound(ruleOneString)
                    Dim ruleString() As String = Split(ruleOneString(rules), "<IS>")
                    If ruleOneString(rules) = "" Then Exit For
                    '0 - Login; 1 -Password; 2- OrganizationAdd; 3- OrganizationEdit; 4- OrganizationDelete; 5 - GoodsAdd; 6 - GoodsEdit; 7 - GoodsDelete; 8 - SellsAdd; 9 -SellsEdit; 10 -SellsDelete

                    myRules = New clientRules()
                    ' myRules is replaced on every row, so after the loop it holds only the last
                    ' row's flags.
                    With myRules
                        ' CBool accepts "True" or "False" in any letter case, and numeric text,
                        ' where "0" is False and any other number True. Any other text throws
                        ' InvalidCastException and stops the parse.
                        .OrganizationAdd = CBool(ruleString(2))
                        .OrganizationEdit = CBool(ruleString(3))
                        .OrganizationDelete = CBool(ruleString(4))
                        .GoodsAdd = CBool(ruleString(5))
                        .GoodsEdit = CBool(ruleString(6))
                        .GoodsDelete = CBool(ruleString(7))
                        .SellsAdd = CBool(ruleString(8))
                        .SellsEdit = CBool(ruleString(9))
                        .SellsDelete = CBool(ruleString(10))
                        .Administrator = CBool(ruleString(11))
                        .ServicesAdd = CBool(ruleString(12))
                        .ServicesEdit = CBool(ruleString(13))
                        .ServicesDelete = CBool(ruleString(14))
                        .ServicesSellsAdd = CBool(ruleString(15))
                        .ServicesSellsEdit = CBool(ruleString(16))
                        .ServicesSellsDelete = CBool(ruleString(17))
                        .DiscountsAdd = CBool(ruleString(18))
                        .DiscountsEdit = CBool(ruleString(19))
                        .DiscountsDelete = CBool(ruleString(20))
                        .Sells = CBool(ruleString(21))
                        .Statistic = CBool(ruleString(22))
                        .Finances = CBool(ruleString(23))
                        .PrivatePersonAdd = CBool(ruleString(24))
                        .PrivatePersonEdit = CBool(ruleString(25))
                        .PrivatePersonDelete = CBool(ruleString(26))
                        .Store = CBool(ruleString(27))
                        .Auctions = CBool(ruleString(28))
                    End With
                Next
                ' usersRules is rebuilt from scratch on each RULES reply, unlike the other
                ' collections, which are only appended to. This second pass reads the same rows
                ' and also keeps the login and password.
                usersRules = New List(Of userRules)
                For rules = 0 To UBound(ruleOneString)
                    Dim ruleString() As String = Split(ruleOneString(rules), "<IS>")
                    If ruleOneString(rules) = "" Then Exit For
                    '0 - Login; 1 -Password; 2- OrganizationAdd; 3- OrganizationEdit; 4- OrganizationDelete; 5 - GoodsAdd; 6 - GoodsEdit; 7 - GoodsDelete; 8 - SellsAdd; 9 -SellsEdit; 10 -SellsDelete
                    Dim oneUserRules As New userRules
                    With oneUserRules
                        .Login = ruleString(0)
                        .Password = ruleString(1)
                        .OrganizationAdd = CBool(ruleString(2))
                        .OrganizationEdit = CBool(ruleString(3))
                        .OrganizationDelete = CBool(ruleString(4))
                        .GoodsAdd = CBool(ruleString(5))
                        .GoodsEdit = CBool(ruleString(6))
                        .GoodsDelete = CBool(ruleString(7))
                        .SellsAdd = CBool(ruleString(8))
                        .SellsEdit = CBool(ruleString(9))
                        .SellsDelete = CBool(ruleString(10))
                        .Administrator = CBool(ruleString(11))
                        .ServicesAdd = CBool(ruleString(12))
                        .ServicesEdit = CBool(ruleString(13))
                        .ServicesDelete = CBool(ruleString(14))
                        .ServicesSellsAdd = CBool(ruleString(15))
                        .ServicesSellsEdit = CBool(ruleString(16))
                        .ServicesSellsDelete = CBool(ruleString(17))
                        .DiscountsAdd = CBool(ruleString(18))
                        .DiscountsEdit = CBool(ruleString(19))
                        .DiscountsDelete = CBool(ruleString(20))
                        .Sells = CBool(ruleString(21))
                        .Statistic = CBool(ruleString(22))
                        .Finances = CBool(ruleString(23))
                        .PrivatePersonAdd = CBool(ruleString(24))
                        .PrivatePersonEdit = CBool(ruleString(25))
                        .PrivatePersonDelete = CBool(ruleString(26))
                        .Store = CBool(ruleString(27))
                        .Auctions = CBool(ruleString(28))
                    End With
                    usersRules.Add(oneUserRules)
                Next
            End If
            If UCase(dataTable) = "ORGANIZATIONCREDITS" Then
                Dim organizationCredit() As String = Split(dataTables(1), "<RS>")
                For credit = 0 To UBound(organizationCredit)
                    Dim oneCredit() As String = Split(organizationCredit(credit), "<IS>")
                    If organizationCredit(credit) = "" Then Exit For
                    ' No new object is created; each row writes into the existing
                    ' myOrganizationCredits, so with several rows the last row's values remain.
                    With myOrganizationCredits
                        .OfficialName = oneCredit(0)
                        .TradeName = oneCredit(1)
                        .Bank = oneCredit(2)
                        .BankKPP = oneCredit(3)
                        .BankBIK = oneCredit(4)
                        .BankRS = oneCredit(5)
                        .BankKS = oneCredit(6)
                        .INN = oneCredit(7)
                        .Address = oneCredit(8)
                        .Phone = oneCredit(9)
                        .Email = oneCredit(10)
                        .Site = oneCredit(11)
                        ' NDS and Money are stored as the text received, with no numeric
                        ' conversion.
                        .NDS = oneCredit(12)
                        .Money = oneCredit(13)
                        .SWIFT = oneCredit(14)
                        .IBAN = oneCredit(15)
                    End With
                Next
            End If
        End If
    End Sub

End Module
