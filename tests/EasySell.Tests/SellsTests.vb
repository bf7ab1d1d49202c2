Imports System.Windows.Forms
Imports EasySell

''' <summary>The «Продажи» (Sales) window (frmMain) and its windows at work, as a user works with them.</summary>
<Collection("Client")>
Public Class SellsTests

    Private Shared Sub SeedShop(s As SellsSession)
        s.Send("INSERT INTO Cards (Organization, Address, Flag, GroupName, Discount) VALUES ('ООО Ромашка', '', '4', '', '0');")
        s.Send("INSERT INTO Goods (Name, Price, SellPrice, Dimension, Type, Provider, Quantity, URL, Store, Artikel) VALUES ('Чай', '50', '100', 'шт.', '', '', '10', '', 'Центр', '');")
        s.Send("INSERT INTO Goods (Name, Price, SellPrice, Dimension, Type, Provider, Quantity, URL, Store, Artikel) VALUES ('Кофе', '120', '200', 'шт.', '', '', '5', '', 'Север', '');")
    End Sub

    <Fact>
    Public Sub GoodsSellLowersStockAndDeleteReturnsEachGood()
        Using s As New SellsSession()
            SeedShop(s)
            s.Send("UPDATE Goods SET Name = 'Кофе ''Арабика''' WHERE Name = 'Кофе';")
            Dim main As frmMain = s.Open()
            main.TabControl1.SelectedIndex = 2
            SellsUI.Answer(Of frmSell)(Sub(f)
                                           f.lstOrganizations.Items(0).Selected = True
                                           f.btnNext.PerformClick()
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "8")
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "5")
                                           'The search finds the other good by a text with a quote and keeps the line already entered
                                           Dim messages As Timer = UI.AnswerMessages()
                                           f.txtSearch.Text = "'Арабика'"
                                           messages.Stop()
                                           Assert.Empty(UI.Messages)
                                           Assert.Equal({"Чай", "Кофе 'Арабика'"}, SellsUI.Column(f.lstGoods, 1))
                                           SellsUI.EnterQuantity(f, f.lstGoods, 1, "2")
                                           f.btnNext.PerformClick()
                                           f.btnNext.PerformClick()
                                       End Sub)
            main.btnNewSell.PerformClick()
            SellsUI.Check()
            Assert.Equal({"Чай", "Кофе 'Арабика'"}, SellsUI.Column(main.lstSells, 3))
            Assert.Equal({"5", "2"}, SellsUI.Column(main.lstSells, 8))
            Assert.Equal(5.0, s.Stock("Чай"))
            Assert.Equal(3.0, s.Stock("Кофе 'Арабика'"))

            main.lstSells.Items(0).Selected = True
            SellsUI.AnswerYes()
            main.btnDeleteSell.PerformClick()
            Assert.True(main.lstSells.Items.Count = 0, String.Join("|", UI.Messages))
            Assert.Equal(10.0, s.Stock("Чай"))
            Assert.Equal(5.0, s.Stock("Кофе 'Арабика'"))
        End Using
    End Sub


    <Fact>
    Public Sub FractionalQuantitiesSellAndReturnWithTheirDecimals()
        Using s As New SellsSession()
            SeedShop(s)
            s.Send("UPDATE Goods SET Quantity = '40.25' WHERE Name = 'Чай';")
            s.Send("INSERT INTO Services VALUES (NULL, 'Развес', '100', '10', '', '', '1<RESITEM>Чай<RESITEM>0.5<RESITEM>Товар<RESROW>');")
            Dim main As frmMain = s.Open()
            main.TabControl1.SelectedIndex = 2
            Dim shown As String = Nothing
            SellsUI.Answer(Of frmSell)(Sub(f)
                                           f.lstOrganizations.Items(0).Selected = True
                                           f.btnNext.PerformClick()
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "1,5")
                                           shown = f.lstGoods.Items(0).SubItems(3).Text
                                           f.btnNext.PerformClick()
                                           f.btnNext.PerformClick()
                                       End Sub)
            main.btnNewSell.PerformClick()
            SellsUI.Check()
            Assert.Equal("38.75", shown)
            Assert.Equal(38.75, s.Stock("Чай"))
            'The sale number comes from the current time to the second
            Threading.Thread.Sleep(1100)

            main.TabControl1.SelectedIndex = 4
            SellsUI.Answer(Of frmServiceSell)(Sub(f)
                                                  f.lstOrganizations.Items(0).Selected = True
                                                  f.btnNext.PerformClick()
                                                  SellsUI.EnterQuantity(f, f.lstServices, 0, "1")
                                                  f.btnNext.PerformClick()
                                                  f.btnNext.PerformClick()
                                              End Sub)
            main.ToolStripButton24.PerformClick()
            SellsUI.Check()
            Assert.Equal(38.25, s.Stock("Чай"))

            SellsUI.AnswerYes()
            main.lstServiceSells.Items(0).Selected = True
            main.ToolStripButton28.PerformClick()
            Assert.Equal(38.75, s.Stock("Чай"))
            main.lstSells.Items(0).Selected = True
            main.btnDeleteSell.PerformClick()
            Assert.Equal(40.25, s.Stock("Чай"))
        End Using
    End Sub

    Private Shared Function Day(offset As Integer) As String
        Return Date.Today.AddDays(offset).ToShortDateString()
    End Function

    Private Shared Sub SeedSell(s As SellsSession, id As Integer, goodID As Integer, name As String, store As String, dayOffset As Integer)
        s.Send(String.Format("INSERT INTO Sells VALUES (1, {0}, {1}, '{2}', '100.00', 'шт.', '', '', '1', '', '{3}', '', '{4}', '');", id, goodID, name, Day(dayOffset), store))
    End Sub

    <Fact>
    Public Sub SellsListFollowsRangeAndStoreFilter()
        Using s As New SellsSession()
            SeedShop(s)
            s.Send("INSERT INTO Stores (Name) VALUES ('Центр');")
            s.Send("INSERT INTO Stores (Name) VALUES ('Север');")
            SeedSell(s, 101, 1, "Чай", "Центр", 0)
            SeedSell(s, 102, 2, "Кофе", "Север", -10)
            SeedSell(s, 103, 1, "Чай", "Центр", -40)
            Dim main As frmMain = s.Open()
            main.TabControl1.SelectedIndex = 2
            Assert.Equal({"101", "102"}, SellsUI.Column(main.lstSells, 0))

            SellsUI.Answer(Of frmRange)(Sub(f)
                                            f.dtpStart.Value = Date.Today.AddDays(-45)
                                            f.dtpEnd.Value = Date.Today.AddDays(-5)
                                            f.btnOK.PerformClick()
                                        End Sub)
            main.btnSelectRange.PerformClick()
            SellsUI.Check()
            Assert.Equal({"102", "103"}, SellsUI.Column(main.lstSells, 0))

            SellsUI.Answer(Of frmRange)(Sub(f)
                                            Assert.Equal(Date.Today.AddDays(-45), f.dtpStart.Value.Date)
                                            f.dtpStart.Value = Now
                                            f.dtpEnd.Value = Now
                                            f.btnOK.PerformClick()
                                        End Sub)
            main.btnSelectRange.PerformClick()
            SellsUI.Check()
            Assert.Equal({"101"}, SellsUI.Column(main.lstSells, 0))

            rangeStart = Date.Today.AddDays(-45)
            main.mnuStores.DropDownItems.Cast(Of ToolStripMenuItem)().First(Function(m) m.Text = "Север").PerformClick()
            main.ToolStripButton1.PerformClick()
            Assert.Equal({"102"}, SellsUI.Column(main.lstSells, 0))
        End Using
    End Sub

    ''' <summary>Discount through frmDiscounts and frmAddDiscount on a good or service, for everyone (cardItem 0) or for a card.</summary>
    Private Shared Sub AddDiscount(main As frmMain, services As Boolean, itemRow As Integer, cardItem As Integer, percent As String)
        SellsUI.Answer(Of frmDiscounts)(Sub(d)
                                            If services Then d.ToolStripButton4.PerformClick()
                                            SellsUI.Answer(Of frmAddDiscount)(Sub(a)
                                                                                  a.lstGoodsServices.Items(itemRow).Selected = True
                                                                                  a.cmbOrganizations.SelectedIndex = cardItem
                                                                                  a.EaTextBox1.Text = percent
                                                                                  a.EaTextBox2.Text = "1"
                                                                                  a.DateTimePicker1.Value = Date.Today
                                                                                  a.DateTimePicker2.Value = Date.Today.AddDays(7)
                                                                                  a.btnOK.PerformClick()
                                                                              End Sub)
                                            d.ToolStripButton1.PerformClick()
                                            Assert.Equal(1, d.ListView1.Items.Count)
                                            d.btnClose.PerformClick()
                                        End Sub)
        main.СкидкиToolStripMenuItem.PerformClick()
        SellsUI.Check()
    End Sub

    <Fact>
    Public Sub GoodsDiscountForAllAppliesInSell()
        Using s As New SellsSession()
            SeedShop(s)
            Dim main As frmMain = s.Open()
            AddDiscount(main, False, 0, 0, "10")
            main.TabControl1.SelectedIndex = 2
            SellsUI.Answer(Of frmSell)(Sub(f)
                                           f.lstOrganizations.Items(0).Selected = True
                                           f.btnNext.PerformClick()
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "2")
                                           f.btnNext.PerformClick()
                                           Assert.Equal("180", f.txtSummaryResult.Text)
                                           f.btnNext.PerformClick()
                                       End Sub)
            main.btnNewSell.PerformClick()
            SellsUI.Check()
            Assert.Equal({"90.00"}, SellsUI.Column(main.lstSells, 4))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceSellTakesCardDiscountsOnceAndDeleteReturnsGoods()
        Using s As New SellsSession()
            SeedShop(s)
            s.Send("UPDATE Cards SET Discount = '5';")
            s.Send("INSERT INTO Cards (Organization, Address, Flag, GroupName, Discount) VALUES ('ООО Лютик', '', '4', '', '0');")
            s.Send("INSERT INTO Services VALUES (NULL, 'Стрижка', '1000', '30', '', '', '1<RESITEM>Чай<RESITEM>1<RESITEM>Товар<RESROW>');")
            Dim main As frmMain = s.Open()
            AddDiscount(main, True, 0, 1, "10")
            main.TabControl1.SelectedIndex = 4
            For Each card As Integer In {0, 1}
                SellsUI.Answer(Of frmServiceSell)(Sub(f)
                                                      f.lstOrganizations.Items(card).Selected = True
                                                      f.btnNext.PerformClick()
                                                      SellsUI.EnterQuantity(f, f.lstServices, 0, "2")
                                                      f.btnNext.PerformClick()
                                                      f.btnNext.PerformClick()
                                                  End Sub)
                main.ToolStripButton24.PerformClick()
                SellsUI.Check()
                'The sale number comes from the current time to the second: the second sale goes in the next second
                Threading.Thread.Sleep(1100)
            Next
            Assert.Equal({"850.00", "1000.00"}, myServiceSells.Select(Function(x) x.Price).ToArray())
            Assert.Equal({"30", "30"}, myServiceSells.Select(Function(x) x.Time).ToArray())
            Assert.Equal(6.0, s.Stock("Чай"))

            SellsUI.Answer(Of frmServiceRange)(Sub(f)
                                                   f.dtpStart.Value = Date.Today.AddDays(-9)
                                                   f.dtpEnd.Value = Date.Today.AddDays(-1)
                                                   f.btnOK.PerformClick()
                                               End Sub)
            main.ToolStripButton29.PerformClick()
            SellsUI.Check()
            Assert.Empty(main.lstServiceSells.Items)
            SellsUI.Answer(Of frmServiceRange)(Sub(f)
                                                   f.dtpEnd.Value = Now
                                                   f.btnOK.PerformClick()
                                               End Sub)
            main.ToolStripButton29.PerformClick()
            SellsUI.Check()
            Assert.Equal(2, main.lstServiceSells.Items.Count)

            main.lstServiceSells.Items(0).Selected = True
            SellsUI.AnswerYes()
            main.ToolStripButton28.PerformClick()
            Assert.Equal(1, main.lstServiceSells.Items.Count)
            Assert.Equal(8.0, s.Stock("Чай"))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceWithResourcesIsAddedEditedAndDeleted()
        Using s As New SellsSession()
            SeedShop(s)
            Dim main As frmMain = s.Open()
            main.TabControl1.SelectedIndex = 3
            SellsUI.Answer(Of frmServiceTypes)(Sub(f)
                                                   f.btnAddGroup.PerformClick()
                                                   f.txtName.Text = "Уход"
                                                   f.btnOK.PerformClick()
                                                   f.btnOK.PerformClick()
                                               End Sub)
            main.ToolStripButton26.PerformClick()
            SellsUI.Check()

            SellsUI.Answer(Of frmServiceCard)(Sub(f)
                                                  f.txtName.Text = "Стрижка"
                                                  f.txtPrice.Text = "1000"
                                                  f.txtTime.Text = "30"
                                                  f.cmbServiceType.SelectedItem = "Уход"
                                                  SellsUI.Answer(Of frmResources)(Sub(r)
                                                                                      r.lstGoods.Items(1).Selected = True
                                                                                      r.txtQuantity.Text = "2"
                                                                                      r.btnOK.PerformClick()
                                                                                  End Sub)
                                                  f.btnAddResource.PerformClick()
                                                  f.btnOK.PerformClick()
                                              End Sub)
            main.ToolStripButton2.PerformClick()
            SellsUI.Check()
            Assert.Equal({"Стрижка"}, SellsUI.Column(main.lstServices, 1))
            Assert.Equal({"Уход"}, SellsUI.Column(main.lstServices, 4))

            main.lstServices.Items(0).Selected = True
            SellsUI.Answer(Of frmServiceCard)(Sub(f)
                                                  f.txtPrice.Text = "1200"
                                                  SellsUI.Answer(Of frmResources)(Sub(r)
                                                                                      Assert.Equal("2", r.lstGoods.Items(1).SubItems(2).Text)
                                                                                      r.lstGoods.Items(0).Selected = True
                                                                                      r.txtQuantity.Text = "0,5"
                                                                                      r.btnOK.PerformClick()
                                                                                  End Sub)
                                                  f.btnAddResource.PerformClick()
                                                  f.btnOK.PerformClick()
                                              End Sub)
            main.ToolStripButton19.PerformClick()
            SellsUI.Check()
            Assert.Equal({"1200"}, SellsUI.Column(main.lstServices, 2))
            Assert.True(main.lstServices.Items(0).Selected)
            Assert.Equal("1<RESITEM>Чай<RESITEM>0.5<RESITEM>Товар<RESROW>2<RESITEM>Кофе<RESITEM>2<RESITEM>Товар<RESROW>", myServices(0).Resources)

            Dim region As Integer = -1
            SellsUI.Answer(Of frmSearchOptions)(Sub(f)
                                                    region = f.cmbRegion.SelectedIndex
                                                    f.txtSearch.Text = "стриж"
                                                    f.btnOK.PerformClick()
                                                End Sub)
            main.lstServices.SelectedItems.Clear()
            main.ToolStripButton25.PerformClick()
            SellsUI.Check()
            Assert.Equal("Услуги", main.TabControl1.SelectedTab.Text)
            Assert.Equal(4, region)
            Assert.True(main.lstServices.Items(0).Selected)

            SellsUI.AnswerYes()
            main.ToolStripButton21.PerformClick()
            Assert.Empty(main.lstServices.Items)
        End Using
    End Sub

    Private Shared Sub AddTask(f As frmTasks, due As Date, text As String, rememberDays As Integer)
        f.dtpDate.Value = due
        f.dtpTime.Value = due
        f.txtTask.Text = text
        f.cmbType.Text = "Звонок"
        f.nudRemember.Value = rememberDays
        f.btnAdd.PerformClick()
    End Sub

    ''' <summary>Rows of the local task table: task, due time (the part before "#"), finished.</summary>
    Private Shared Function StoredTasks() As String()
        Dim table As New DataTable()
        Using adapter As New Data.SQLite.SQLiteDataAdapter("SELECT Task, DateTime, Finished FROM Tasks ORDER BY Task;", "Data Source=" & appPath & "\sells.krm;")
            adapter.Fill(table)
        End Using
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & " " & Split(r(1).ToString(), "#")(0) & " " & r(2).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub TasksAreAddedListedMovedFinishedAndDeleted()
        Using s As New SellsSession()
            SeedShop(s)
            Dim main As frmMain = s.Open()
            Assert.True(UI.Until(Function() main.btnTasks.Enabled, 10))
            Dim early As Date = Date.Today.AddMinutes(1)
            Dim later As Date = Date.Today.AddDays(2).AddMinutes(2)
            SellsUI.Answer(Of frmTasks)(Sub(f)
                                            AddTask(f, early, "Позвонить", 1)
                                            AddTask(f, later, "Встретиться", 3)
                                            AddTask(f, later.AddMinutes(1), "Лишняя", 3)
                                            f.lstTasks.Items(2).Selected = True
                                            SellsUI.AnswerYes()
                                            f.btnDelete.PerformClick()
                                            Assert.Equal({"Позвонить", "Встретиться"}, SellsUI.Column(f.lstTasks, 3))
                                            'The main window's reminders keep the remaining task
                                            Assert.Equal({"Встретиться"}, SellsUI.Column(main.lstTasks, 3))
                                            Assert.Equal({early.ToShortDateString(), later.ToShortDateString()}, SellsUI.Column(f.lstTasks, 1))
                                            f.btnClose.PerformClick()
                                        End Sub)
            main.btnTasks.PerformClick()
            SellsUI.Check()

            main.btnTodayTasks.PerformClick()
            Assert.Equal({"Позвонить"}, SellsUI.Column(main.lstTasks, 3))
            main.btnRemindedTasks.PerformClick()
            Assert.Equal({"Встретиться"}, SellsUI.Column(main.lstTasks, 3))

            Assert.True(UI.Until(Function() main.btnMoveTask.Enabled, 10))
            SellsUI.Answer(Of frmMoveTask)(Sub(f)
                                               Assert.Equal(later, f.dtpDate.Value.Date + f.dtpTime.Value.TimeOfDay)
                                               f.dtpDate.Value = Date.Today
                                               f.btnOK.PerformClick()
                                           End Sub)
            main.btnMoveTask.PerformClick()
            SellsUI.Check()
            Assert.Empty(main.lstTasks.Items)
            main.btnTodayTasks.PerformClick()
            Assert.Equal({"Позвонить", "Встретиться"}, SellsUI.Column(main.lstTasks, 3))

            main.lstTasks.SelectedItems.Clear()
            main.lstTasks.Items(0).Selected = True
            Assert.True(UI.Until(Function() main.btnTaskFinished.Enabled, 10))
            main.btnTaskFinished.PerformClick()
            Assert.Equal({"Встретиться"}, SellsUI.Column(main.lstTasks, 3))
            Assert.Equal({"Встретиться " & Date.Today.AddMinutes(2).ToString() & " False", "Позвонить " & early.ToString() & " True"}, StoredTasks())
            'The cards read anew (as after saving a card) keep the finished task out of today's tasks
            main.btnRefreshOrganizations.PerformClick()
            main.btnTodayTasks.PerformClick()
            main.btnTodayTasks.PerformClick()
            Assert.Equal({"Встретиться"}, SellsUI.Column(main.lstTasks, 3))
        End Using
    End Sub

    <Fact>
    Public Sub DueTaskRaisesReminderThatMarksItDone()
        Using s As New SellsSession()
            SeedShop(s)
            Dim main As frmMain = s.Open()
            Assert.True(UI.Until(Function() main.btnTasks.Enabled, 10))
            SellsUI.Answer(Of frmTasks)(Sub(f)
                                            AddTask(f, Now.AddSeconds(40), "Отправить счет", 0)
                                            f.btnClose.PerformClick()
                                        End Sub)
            main.btnTasks.PerformClick()
            main.btnTodayTasks.PerformClick()
            SellsUI.Check()

            Dim shown As String = Nothing
            SellsUI.Answer(Of frmRemind)(Sub(r)
                                             shown = r.lblTime.Text & " " & r.txtTask.Text & " " & r.lblSell.Text
                                             r.btnDone.PerformClick()
                                         End Sub)
            main.Timer2.Interval = 200
            Assert.True(UI.Until(Function() shown IsNot Nothing, 20))
            SellsUI.Check()
            Assert.Equal("Время настало. Отправить счет ООО Ромашка", shown)
            Assert.EndsWith(" True", StoredTasks().Single())
        End Using
    End Sub

    <Fact>
    Public Sub SettingsApplyAtOnceAndAboutShowsVersion()
        Using s As New SellsSession()
            SeedShop(s)
            Dim main As frmMain = s.Open()
            SellsUI.Answer(Of frmSettings)(Sub(f)
                                               Assert.Equal(180D, f.nudFirstRemind.Value)
                                               f.nudFirstRemind.Value = 45
                                               f.chkSecondOn.Checked = False
                                               f.chkLimitRows.Checked = True
                                               f.nudRowsAmount.Value = 1
                                               f.btnOK.PerformClick()
                                           End Sub)
            main.mnuSettings.PerformClick()
            SellsUI.Check()
            Assert.Equal(45, FirstRemind)
            Assert.False(SecondOn)

            Dim goods As Integer = -1
            SellsUI.Answer(Of frmSell)(Sub(f)
                                           goods = f.lstGoods.Items.Count
                                           f.btnClose.PerformClick()
                                       End Sub)
            main.TabControl1.SelectedIndex = 2
            main.btnNewSell.PerformClick()
            SellsUI.Check()
            Assert.Equal(1, goods)

            Dim about As String = Nothing
            SellsUI.Answer(Of frmAbout)(Sub(f)
                                            about = f.lblTitle.Text & " " & f.lblVersion.Text
                                            f.btnOK.PerformClick()
                                        End Sub)
            main.mnuAboutProgram.PerformClick()
            SellsUI.Check()
            Dim info = Global.EasySell.My.MyProject.Application.Info
            Assert.Equal(String.Format("{0} Версия {1}.{2:00}", info.Title, info.Version.Major, info.Version.Minor), about)
        End Using
    End Sub

    <Fact>
    Public Sub RssFeedFromThisMachineShowsItems()
        Dim site As String = "http://127.0.0.1:" & FreePort() & "/"
        Dim feed As String = "<?xml version=""1.0"" encoding=""utf-8""?><rss version=""2.0""><channel><title>Новости</title>" &
            "<item><title>Первая новость</title><link>" & site & "news/1</link><description>&lt;b&gt;Текст&lt;/b&gt; первой</description></item>" &
            "<item><title>Вторая новость</title><link>" & site & "news/2</link><description>Текст второй</description></item></channel></rss>"
        Dim served As Integer = 0
        Using listener As New Net.HttpListener(), s As New SellsSession()
            listener.Prefixes.Add(site)
            listener.Start()
            Dim server As New Threading.Thread(Sub()
                                                   Try
                                                       While True
                                                           Dim context As Net.HttpListenerContext = listener.GetContext()
                                                           Threading.Thread.Sleep(300)
                                                           served += 1
                                                           Dim body As Byte() = Text.Encoding.UTF8.GetBytes(feed)
                                                           context.Response.ContentType = "application/rss+xml"
                                                           context.Response.OutputStream.Write(body, 0, body.Length)
                                                           context.Response.Close()
                                                       End While
                                                   Catch
                                                   End Try
                                               End Sub) With {.IsBackground = True}
            server.Start()
            Try
                Dim main As frmMain = s.Open()
                main.TabControl1.SelectedIndex = 5
                SellsUI.Answer(Of frmRSS)(Sub(f)
                                              f.btnAddGroup.PerformClick()
                                              f.txtURL.Text = site & "news.rss"
                                              f.btnOK.PerformClick()
                                          End Sub)
                main.btnAddGroupRSS.PerformClick()
                SellsUI.Check()
                Assert.Equal(site & "news.rss" & vbNewLine, File.ReadAllText(appPath & "\rss"))

                'Refresh pressed twice: the second run waits for the first one, so no item is doubled
                main.btnRefreshRSS.PerformClick()
                main.btnRefreshRSS.PerformClick()
                main.Timer2.Interval = 200
                main.TabControl1.SelectedIndex = 0
                Assert.True(UI.Until(Function() main.lstRSS.Items.Count = 2 AndAlso served = 2, 20))
                Assert.False(UI.Until(Function() main.lstRSS.Items.Count <> 2, 2))
                main.TabControl1.SelectedIndex = 5
                Assert.Equal({"Первая новость", "Вторая новость"}, SellsUI.Column(main.lstRSS, 0))
                main.lstRSS.Items(0).Selected = True
                Assert.Equal("Текст первой", main.txtViewRSS.Text)
                Assert.Equal(site & "news/1", main.lstRSS.Items(0).Tag)

                SellsUI.ClickColumn(main.lstRSS, 0)
                main.lstRSS.SelectedItems.Clear()
                main.lstRSS.Items(0).Selected = True
                Assert.Equal("Вторая новость", main.lstRSS.Items(0).Text)
                Assert.Equal("Текст второй", main.txtViewRSS.Text)
            Finally
                listener.Stop()
            End Try
        End Using
    End Sub

    Private Shared Sub AssertSortsBothWays(main As frmMain, tab As Integer, list As ListView, column As Integer, key As Func(Of String, IComparable))
        main.TabControl1.SelectedIndex = tab
        SellsUI.ClickColumn(list, column)
        Dim first As IComparable() = SellsUI.Column(list, column).Select(key).ToArray()
        SellsUI.ClickColumn(list, column)
        Dim second As IComparable() = SellsUI.Column(list, column).Select(key).ToArray()
        Dim ascending As IComparable() = first.OrderBy(Function(x) x).ToArray()
        Assert.True(first.Distinct().Count() > 1)
        Assert.True((first.SequenceEqual(ascending) AndAlso second.SequenceEqual(ascending.Reverse())) OrElse
                    (second.SequenceEqual(ascending) AndAlso first.SequenceEqual(ascending.Reverse())),
                    list.Name & ": " & String.Join(", ", first.Select(Function(x) x.ToString())) & " / " & String.Join(", ", second.Select(Function(x) x.ToString())))
    End Sub

    <Fact>
    Public Sub ListsSortByAnyColumnBothWays()
        Using s As New SellsSession()
            SeedShop(s)
            s.Send("INSERT INTO Cards (Organization, Address, Flag, GroupName, Discount) VALUES ('АО Василек', '', '4', '', '0');")
            For Each person As String In {"Яковлев", "Андреев"}
                s.Send("INSERT INTO Cards (Organization, Address, Flag, GroupName, Discount) VALUES ('PRIVATEPERSON', '######', '4', '', '0');")
                s.Send("INSERT INTO Contacts (Surname, Name, MiddleName, OrganizationID) VALUES ('" & person & "', '', '', (SELECT MAX(ID) FROM Cards));")
            Next
            'Numbers whose text order is not their order: number, date, price (the time of a service), quantity
            For Each sell As String() In {New String() {"9", "05.03.2025", "12000.00", "1.5"}, New String() {"10", "20.01.2025", "80.00", "10"}, New String() {"201", "11.02.2024", "950.50", "2"}}
                s.Send("INSERT INTO Sells VALUES (1, " & sell(0) & ", 1, 'Чай', '" & sell(2) & "', 'шт.', '', '', '" & sell(3) & "', '', '" & sell(1) & "', '', '', '');")
                s.Send("INSERT INTO ServiceSells VALUES (1, " & sell(0) & ", 'Стрижка', '" & sell(2) & "', '30', '', '', '" & sell(3) & "', '" & sell(1) & "', '', '', '');")
                s.Send("INSERT INTO Services VALUES (NULL, 'Стрижка " & sell(0) & "', '" & sell(2) & "', '" & sell(0) & "', '', '', '');")
            Next
            Dim main As frmMain = s.Open()
            rangeStart = New Date(2024, 1, 1)
            main.TabControl1.SelectedIndex = 2
            main.ToolStripButton1.PerformClick()
            main.ToolStripButton27.PerformClick()

            AssertSortsBothWays(main, 0, main.lstOrganizationCards, 1, Function(t) t)
            AssertSortsBothWays(main, 1, main.lstPrivatePersonCards, 1, Function(t) t)
            AssertSortsBothWays(main, 2, main.lstSells, 2, Function(t) CDate(t))
            AssertSortsBothWays(main, 3, main.lstServices, 1, Function(t) t)
            AssertSortsBothWays(main, 4, main.lstServiceSells, 2, Function(t) CDate(t))
            For Each column As Integer In {0, 4, 8}
                AssertSortsBothWays(main, 2, main.lstSells, column, Function(t) Val(t))
            Next
            For Each column As Integer In {0, 2, 3}
                AssertSortsBothWays(main, 3, main.lstServices, column, Function(t) Val(t))
            Next
            For Each column As Integer In {0, 4, 6}
                AssertSortsBothWays(main, 4, main.lstServiceSells, column, Function(t) Val(t))
            Next
        End Using
    End Sub

End Class
