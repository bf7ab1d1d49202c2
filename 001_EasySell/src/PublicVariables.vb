' Keeps task records in a local SQLite file in step with the shared in-memory list myTasks, and
' fills list views with tasks and tenders. Tasks are keyed by card ID plus their stored DateTime
' string; that pair is used for deletion and is carried in each list item's Tag. GetActualTasks
' and GetRemidnedTasks rebuild the same main-form list, so whichever runs last decides what it
' shows. Tenders are fetched page by page from a web service as CR-separated lines of
' "#"-separated fields, stored in TenderObjects.myTenders and shown through AddTenderToListView,
' which hides the list while it fills.
Imports System.Data.SQLite
Imports System.IO
Imports System.Net

Module TaskProcedures
    Sub AddTaskToDataBase(ByVal newTask As Varibles.task)
        Dim myConnection As New SQLiteConnection()
        ' The database is the file "sells.krm" in the appPath folder; every method here opens its
        ' own connection with this same string.
        myConnection.ConnectionString = String.Format("Data Source={0}\" + "sells" + ".krm;", appPath)
        myConnection.Open()
        Dim myCommand As SQLiteCommand = myConnection.CreateCommand()
        ' The ID goes into the SQL text by formatting while the other values are bound as
        ' parameters; the VALUES order must match the column order of the Tasks table, since no
        ' column names are given.
        myCommand.CommandText = String.Format("INSERT INTO Tasks VALUES ({0}, @dateTime, @type, @task, @remember, @finished);", newTask.ID)
        myCommand.Parameters.AddWithValue("@dateTime", newTask.DateTime)
        myCommand.Parameters.AddWithValue("@type", newTask.Type)
        myCommand.Parameters.AddWithValue("@task", newTask.Task)
        myCommand.Parameters.AddWithValue("@remember", newTask.Remember)
        ' Finished is stored as its text form rather than as a Boolean value.
        myCommand.Parameters.AddWithValue("@finished", newTask.Finished.ToString)
        ' Try/Finally disposes the command and closes the connection even if the insert throws,
        ' and the exception still reaches the caller.
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myCommand.Dispose()
            myConnection.Close()
        End Try
        ' RefreshTaskList rebuilds from myTasks, not from the database, so the new task shows only
        ' if the caller has also put it into myTasks.
        RefreshTaskList()
    End Sub

    ''' <summary>
    ''' Rebuilds frmTasks.lstTasks with the tasks whose ID equals the first column of any selected
    ''' card on the active main-form tab.
    ''' </summary>
    Sub RefreshTaskList()
        frmTasks.lstTasks.Items.Clear()
        If myTasks Is Nothing = False Then
            For i = 0 To myTasks.Count - 1
                ' Tab 0 matches against organization cards and tab 1 against private-person cards;
                ' any other tab adds no rows.
                Select Case frmMain.TabControl1.SelectedIndex
                    Case 0
                        ' The outer loop runs over tasks and the inner one over selected cards, so
                        ' rows come out in myTasks order, not card order.
                        For Each y As Integer In frmMain.lstOrganizationCards.SelectedIndices
                            If frmMain.lstOrganizationCards.Items.Item(y).SubItems.Item(0).Text = myTasks.Item(i).ID Then
                                ' The Tag keeps the full DateTime string, which
                                ' DeleteTaskFromDataBase later uses with the ID to find the
                                ' database row.
                                frmTasks.lstTasks.Items.Add(myTasks.Item(i).ID).Tag = myTasks.Item(i).DateTime
                                ' DateTime holds a date part and a time part split by "#". For "A
                                ' B#C D", the date column gets "A" (first space-separated token)
                                ' and the time column gets "D" (second token of the time part).
                                Dim timeDate() As String = myTasks.Item(i).DateTime.Split("#")
                                Dim date_() As String = timeDate(0).Split(" ")
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(date_(0))
                                Dim time_() As String = timeDate(1).Split(" ")
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(time_(1))
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Task)
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Type)
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Remember)
                            End If
                        Next
                    Case 1
                        For Each y As Integer In frmMain.lstPrivatePersonCards.SelectedIndices
                            If frmMain.lstPrivatePersonCards.Items.Item(y).SubItems.Item(0).Text = myTasks.Item(i).ID Then
                                frmTasks.lstTasks.Items.Add(myTasks.Item(i).ID).Tag = myTasks.Item(i).DateTime
                                Dim timeDate() As String = myTasks.Item(i).DateTime.Split("#")
                                Dim date_() As String = timeDate(0).Split(" ")
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(date_(0))
                                Dim time_() As String = timeDate(1).Split(" ")
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(time_(1))
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Task)
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Type)
                                frmTasks.lstTasks.Items.Item(frmTasks.lstTasks.Items.Count - 1).SubItems.Add(myTasks.Item(i).Remember)
                            End If
                        Next
                End Select
            Next
            ' Colouring runs once, after all rows exist, and is skipped when myTasks is Nothing.
            ListviewPaint.ColorListviewItems(frmTasks.lstTasks)
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected task row after a Yes/No confirmation, then recomputes the main form's
    ''' task lists.
    ''' </summary>
    Sub DeleteTaskFromDataBase()
        Dim answer As MsgBoxResult
        answer = MsgBox("Удалить выделенные задачи безвозвратно?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If answer <> MsgBoxResult.Yes Then Exit Sub
        For Each i As Integer In frmTasks.lstTasks.SelectedIndices
            ' A separate connection is opened and closed for each selected row.
            Dim myConnection As New SQLiteConnection()
            myConnection.ConnectionString = String.Format("Data Source={0}\" + "sells" + ".krm;", appPath)
            myConnection.Open()
            Dim myCommand As SQLiteCommand = myConnection.CreateCommand()
            ' A row is identified by ID plus exact DateTime text, so two tasks on one card are
            ' told apart only by their DateTime.
            myCommand.CommandText = String.Format("Delete From Tasks Where ID={0} AND DateTime =@dateTime;", frmTasks.lstTasks.Items.Item(i).SubItems.Item(0).Text)
            myCommand.Parameters.AddWithValue("@dateTime", frmTasks.lstTasks.Items.Item(i).Tag)
            Try
                myCommand.ExecuteNonQuery()
            Finally
                myCommand.Dispose()
                myConnection.Close()
            End Try
            ' Only the deleted tasks leave myTasks, so both calls below still see the remaining
            ' tasks.
            For k As Integer = myTasks.Count - 1 To 0 Step -1
                ' Walking k backwards means RemoveAt never shifts an index that has not been
                ' checked yet; every entry matching both ID and DateTime is removed.
                If myTasks.Item(k).ID = frmTasks.lstTasks.Items.Item(i).SubItems.Item(0).Text AndAlso myTasks.Item(k).DateTime = frmTasks.lstTasks.Items.Item(i).Tag Then myTasks.RemoveAt(k)
            Next
        Next
        ' Both calls clear and refill frmMain.lstTasks, so after this the main list ends up
        ' holding the reminded tasks.
        GetActualTasks()
        GetRemidnedTasks()
    End Sub

    ''' <summary>
    ''' Collects unfinished tasks that fall due within their reminder window or are overdue, and
    ''' lists them on the main form.
    ''' </summary>
    Sub GetRemidnedTasks()
        myRemindedTasks.Clear()
        For i As Integer = 0 To myTasks.Count - 1
            Dim dateDateTime() As String = Split(myTasks.Item(i).DateTime, "#")
            Dim dateTask As Date = CDate(dateDateTime(0))
            ' Round-tripping through ToShortDateString drops the time of day, so delta is a whole
            ' number of days.
            dateTask = CDate(dateTask.ToShortDateString)
            Dim dateNow As Date = Now
            dateNow = CDate(dateNow.ToShortDateString)
            Dim delta As TimeSpan = dateTask - dateNow
            ' Example: a task due in 3 days with Remember "5" is kept; one due today (delta 0) is
            ' not; with an empty Remember, Val gives 0 and no upcoming task qualifies.
            If delta.TotalDays > 0 And delta.TotalDays <= Val(myTasks.Item(i).Remember) And myTasks.Item(i).Finished = False Then 'задачи, срок выполнения которых в ближайщем бедуюем
                myRemindedTasks.Add(myTasks.Item(i))
            ElseIf delta.TotalDays < 0 And myTasks.Item(i).Finished = False Then 'просроченные задачи
                myRemindedTasks.Add(myTasks.Item(i))
            End If
        Next
        If myRemindedTasks Is Nothing = False Then
            ' The count covers every reminded task, even ones whose card is absent from myCards
            ' and so gets no row below.
            frmMain.lblRemidnedTasks.Text = "Напоминания: " + myRemindedTasks.Count.ToString
            frmMain.lstTasks.Items.Clear()
            For i As Integer = 0 To myRemindedTasks.Count - 1
                ' A row is added for each card whose ID matches, so a task with no matching card
                ' is counted but not listed.
                For k As Integer = 0 To myCards.Count - 1

                    If myCards.Item(k).ID = myRemindedTasks.Item(i).ID Then
                        ' The card's Flag picks the icon: Flag "1" gives index 3, and an empty or
                        ' non-numeric Flag gives 4.
                        Dim _imageIndex As Integer = 4 - Val(myCards.Item(k).Flag)
                        frmMain.lstTasks.Items.Add(myRemindedTasks.Item(i).ID, _imageIndex)
                        Dim timeDate() As String = myRemindedTasks.Item(i).DateTime.Split("#")
                        Dim date_() As String = timeDate(0).Split(" ")
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(date_(0))
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).Tag = myRemindedTasks.Item(i).DateTime
                        Dim time_() As String = timeDate(1).Split(" ")
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(time_(1))
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(myRemindedTasks.Item(i).Task)
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(myRemindedTasks.Item(i).Type)
                    End If
                Next
            Next
            ListviewPaint.ColorListviewItems(frmMain.lstTasks)
        Else
            frmMain.lblActualTasks.Text = "Сегодня задач: 0"
        End If

        ' Selecting the first row gives the list a current item whenever it is not empty.
        If frmMain.lstTasks.Items.Count > 0 Then
            frmMain.lstTasks.Items.Item(0).Selected = True
        End If


    End Sub

    ''' <summary>
    ''' Collects unfinished tasks due today or overdue, using the same whole-day delta as
    ''' GetRemidnedTasks, and lists them on the main form.
    ''' </summary>
    Sub GetActualTasks()
        myActualTasks.Clear()
        For i As Integer = 0 To myTasks.Count - 1
            Dim dateDateTime() As String = Split(myTasks.Item(i).DateTime, "#")
            Dim dateTask As Date = CDate(dateDateTime(0))
            dateTask = CDate(dateTask.ToShortDateString)
            Dim dateNow As Date = Now
            dateNow = CDate(dateNow.ToShortDateString)
            Dim delta As TimeSpan = dateTask - dateNow
            ' Only delta 0 counts as today; future tasks never enter this list, whatever their
            ' Remember value.
            If delta.TotalDays = 0 And myTasks.Item(i).Finished = False Then 'задача на сегодня
                myActualTasks.Add(myTasks.Item(i))
            ElseIf delta.TotalDays < 0 And myTasks.Item(i).Finished = False Then 'просроченные задачи
                myActualTasks.Add(myTasks.Item(i))
            End If
        Next
        If myActualTasks Is Nothing = False Then
            frmMain.lblActualTasks.Text = "Сегодня задач: " + myActualTasks.Count.ToString
            frmMain.lstTasks.Items.Clear()
            For i As Integer = 0 To myActualTasks.Count - 1
                For k As Integer = 0 To myCards.Count - 1

                    If myCards.Item(k).ID = myActualTasks.Item(i).ID Then
                        ' Same Flag-to-icon rule as for reminded tasks: index 4 minus the numeric
                        ' Flag.
                        Dim _imageIndex As Integer = 4 - Val(myCards.Item(k).Flag)
                        frmMain.lstTasks.Items.Add(myActualTasks.Item(i).ID, _imageIndex)
                        Dim timeDate() As String = myActualTasks.Item(i).DateTime.Split("#")
                        Dim date_() As String = timeDate(0).Split(" ")
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(date_(0))
                        ' The Tag holds the full DateTime string, as in the other task lists.
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).Tag = myActualTasks.Item(i).DateTime
                        Dim time_() As String = timeDate(1).Split(" ")
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(time_(1))
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(myActualTasks.Item(i).Task)
                        frmMain.lstTasks.Items.Item(frmMain.lstTasks.Items.Count - 1).SubItems.Add(myActualTasks.Item(i).Type)
                    End If
                Next
            Next
            ListviewPaint.ColorListviewItems(frmMain.lstTasks)
        Else
            frmMain.lblActualTasks.Text = "Сегодня задач: 0"
        End If

        If frmMain.lstTasks.Items.Count > 0 Then
            frmMain.lstTasks.Items.Item(0).Selected = True
        End If
    End Sub
End Module
''' <summary>
''' Fills the tender list view from server data and shows one tender per row.
''' </summary>
Module TenderFunctions

    ''' <summary>
    ''' Appends one tender row. The caller passes clear=True for the first row, which empties and
    ''' hides the list, and last=True for the final row, which colours it and shows it again.
    ''' </summary>
    Sub AddTenderToListView(ByVal tender As TenderObjects.tender, ByVal clear As Boolean, ByVal last As Boolean, ByVal listview As ListView)

        If clear = True Then
            listview.Items.Clear()
            listview.Visible = False
            ' DoEvents lets the emptied, hidden list repaint before rows are added.
            My.Application.DoEvents()
        End If

        With listview
            .Items.Add(tender.ID.ToString)
            .Items(.Items.Count - 1).SubItems.Add(tender.ExternalID)
            ' Site ID 1 is shown as a fixed site name; any other ID is shown as unknown.
            Select Case tender.TenderSiteID
                Case 1
                    .Items(.Items.Count - 1).SubItems.Add("Сбербанк-АСТ")
                Case Else
                    .Items(.Items.Count - 1).SubItems.Add("Неизвестно")
            End Select
            .Items(.Items.Count - 1).SubItems.Add(tender.Category)
            .Items(.Items.Count - 1).SubItems.Add(tender.Name)
            .Items(.Items.Count - 1).SubItems.Add(tender.Address)
            .Items(.Items.Count - 1).SubItems.Add(tender.StartPrice.ToString)
            .Items(.Items.Count - 1).SubItems.Add(tender.Organization)
            ' Cutting the last three characters drops the seconds, e.g. text ending "14:05:00" is
            ' shown ending "14:05".
            .Items(.Items.Count - 1).SubItems.Add(tender.PublishDate.ToString.Remove(tender.PublishDate.ToString.Length - 3))
            .Items(.Items.Count - 1).SubItems.Add(tender.RegistrationEndDate.ToString.Remove(tender.RegistrationEndDate.ToString.Length - 3))
            .Items(.Items.Count - 1).SubItems.Add(tender.AuctionDate.ToString.Remove(tender.AuctionDate.ToString.Length - 3))
            .Items(.Items.Count - 1).SubItems.Add(tender.Status)
            .Items(.Items.Count - 1).SubItems.Add(tender.Details)
            ' The category text must match exactly to pick icons 0 to 22.
            Select Case tender.Category
                Case "Бумага, картон, печатная и издательская деятельность"
                    .Items(.Items.Count - 1).ImageIndex = 0
                Case "Горюче-смазочные материалы, энергоносители"
                    .Items(.Items.Count - 1).ImageIndex = 1

                Case "Древесина и продукция деревообработки"
                    .Items(.Items.Count - 1).ImageIndex = 2

                Case "Компьютерное, офисное оборудование, офисная мебель, телекоммуникации, информационные технологии"
                    .Items(.Items.Count - 1).ImageIndex = 3

                Case "Мебель"
                    .Items(.Items.Count - 1).ImageIndex = 4

                Case "Медикаменты, медицинские материалы, оборудование, инструмент"
                    .Items(.Items.Count - 1).ImageIndex = 5

                Case "Металлы и продукция металлообработки"
                    .Items(.Items.Count - 1).ImageIndex = 6

                Case "Научно-исследовательские и опытно-конструкторские работы"
                    .Items(.Items.Count - 1).ImageIndex = 7

                Case "Оборудование, машины, механизмы и механические приспособления"
                    .Items(.Items.Count - 1).ImageIndex = 8

                Case "Пищевые продукты, напитки, табачные изделия"
                    .Items(.Items.Count - 1).ImageIndex = 9

                Case "Разные промышленные и потребительские товары"
                    .Items(.Items.Count - 1).ImageIndex = 10

                Case "Сельское хозяйство"
                    .Items(.Items.Count - 1).ImageIndex = 11

                Case "Средства наземного, воздушного и водного транспорта. Услуги транспорта и связи"
                    .Items(.Items.Count - 1).ImageIndex = 12

                Case "Строительные материалы"
                    .Items(.Items.Count - 1).ImageIndex = 13

                Case "Строительные работы"
                    .Items(.Items.Count - 1).ImageIndex = 14

                Case "Текстиль, текстильные изделия, одежда, обувь, головные уборы, изделия из кожи и ее заменителей, меха"
                    .Items(.Items.Count - 1).ImageIndex = 15

                Case "Услуги в непроизводственной сфере"
                    .Items(.Items.Count - 1).ImageIndex = 16

                Case "Услуги в производственной сфере, не вошедшие в другие разделы"
                    .Items(.Items.Count - 1).ImageIndex = 17

                Case "Электрические машины, оборудование, материалы"
                    .Items(.Items.Count - 1).ImageIndex = 18

                Case "Электронное, оптическое и радиооборудование. Аппаратура для записи и воспроизведения изображения и звука"
                    .Items(.Items.Count - 1).ImageIndex = 19

                Case "Прочие"
                    .Items(.Items.Count - 1).ImageIndex = 20

                Case "Продукты и услуги горнодобывающей промышленности"
                    .Items(.Items.Count - 1).ImageIndex = 21

                Case "Продукция химических производств"
                    .Items(.Items.Count - 1).ImageIndex = 22
                ' Unlisted or empty categories fall back to icon 23.
                Case Else
                    .Items(.Items.Count - 1).ImageIndex = 23
            End Select
        End With

        If last = True Then
            Call ListviewPaint.ColorListviewItems(listview)
            listview.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Downloads one page of tenders for TenderObjects.filter and currentPage, stores them in
    ''' myTenders and shows them in frmMainAuctions.lstTenders.
    ''' </summary>
    Sub GetTenders()
        ' The splash screen is shown and painted before the blocking web call; the outer Finally
        ' closes it even if the request or parsing throws, and the exception then goes on to the
        ' caller.
        frmWaitSplashScreen.Show()
        My.Application.DoEvents()
        Try
            TenderObjects.myTenders.Clear()
            frmMainAuctions.lstTenders.Items.Clear()
            Dim strArray() As String
            Dim pageCount As String
            Dim result As String
            Dim tenderRequest As HttpWebRequest
            Dim tenderResponce As HttpWebResponse
            Dim receiveStream As Stream
            Dim readStream As StreamReader
            Dim URL As String = TenderObjects.ServerURL + "/service/gettenders.ashx?login=login&pass=pass&filter=" + TenderObjects.filter + "&page=" + TenderObjects.currentPage.ToString
            tenderRequest = WebRequest.Create(URL)
            ' The timeout is in milliseconds, so the request waits up to 60 seconds.
            tenderRequest.Timeout = 60000
            tenderRequest.Method = "GET"
            tenderRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; en)"
            tenderResponce = tenderRequest.GetResponse()

            Try
                receiveStream = tenderResponce.GetResponseStream()
                readStream = New StreamReader(receiveStream)

                result = readStream.ReadToEnd()
            Finally
                ' The null checks cover a failure before the stream or reader was created.
                If readStream IsNot Nothing Then readStream.Close()
                If receiveStream IsNot Nothing Then receiveStream.Close()
                tenderResponce.Close()
            End Try

            ' The reply is split on CR: element 0 is the page count, elements 1 to UBound-1 are
            ' tenders, and the last element, after the final CR, is ignored.
            strArray = result.Split(vbCr)
            pageCount = strArray(0)
            For i As Integer = 1 To UBound(strArray) - 1
                Dim fields() As String = Split(strArray(i), "#")
                Dim newTender As New TenderObjects.tender
                ' Each tender line needs 14 "#"-separated fields in a fixed order, from ID at 0 to
                ' Category at 13.
                newTender.ID = Val(fields(0))
                newTender.ExternalID = fields(1)
                newTender.TenderSiteID = Val(fields(2))
                newTender.Name = fields(3)
                newTender.Address = fields(4)
                ' The comma is replaced by a dot because Val only reads a dot as the decimal
                ' separator.
                newTender.StartPrice = Val(fields(5).Replace(",", "."))
                newTender.Organization = fields(6)
                newTender.PublishDate = fields(7)
                newTender.RegistrationEndDate = fields(8)
                newTender.AuctionDate = fields(9)
                newTender.Status = fields(10)
                newTender.Details = fields(11)
                newTender.URL = fields(12)
                newTender.Category = fields(13)
                TenderObjects.myTenders.Add(newTender)
                ' Select Case takes the first matching branch, so a page with a single tender hits
                ' Case 1 and gets both clear and last set to True.
                Select Case i
                    Case 1
                        Call AddTenderToListView(newTender, True, i = UBound(strArray) - 1, frmMainAuctions.lstTenders)
                    Case UBound(strArray) - 1
                        Call AddTenderToListView(newTender, False, True, frmMainAuctions.lstTenders)
                    Case Else
                        Call AddTenderToListView(newTender, False, False, frmMainAuctions.lstTenders)
                End Select
            Next
            ' Pages hold 50 tenders. Example: page 2 with UBound 51 (50 tender lines) gives
            ' "51-100/" followed by the page count.
            frmMainAuctions.lblTenderCounter.Text = ((TenderObjects.currentPage * 50) - 50 + 1).ToString + "-" + ((TenderObjects.currentPage * 50) - 50 + UBound(strArray) - 2 + 1).ToString + "/" + pageCount
        Finally
            frmWaitSplashScreen.Close()
        End Try
        ' A width of -2 makes each column fit both its header and its contents.
        For i As Integer = 0 To frmMainAuctions.lstTenders.Columns.Count - 1
            frmMainAuctions.lstTenders.Columns.Item(i).Width = -2
        Next
    End Sub

End Module
