Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports EasySell

''' <summary>
''' The "Склад", "Финансы" and "Статистика" (Store, Finances, Statistic) modules: a user with only the module's right logs in through frmStartUp
''' and works in its window. Data that other modules enter (sales, cards) is written as SQL through the server.
''' </summary>
<Collection("Client")>
Public Class ModuleTests
    Implements IDisposable

    Private ReadOnly session As New ClientSession()
    Private ReadOnly today As String = Date.Today.ToString("dd.MM.yyyy")

    Public Sub New()
        'The program is running (windows on the test thread); other modules' data is written through the same server
        session.Forms.frmStartUp.Show()
        serverIP = "127.0.0.1" : port = session.Server.Port.ToString() : serverName = "EasySellWCFService"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SaveSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        SaveSetting("EasySell - ObvoRia", "Limitation", "RowsAmount", "500")
        session.Dispose()
    End Sub

    ''' <summary>SQL through the server (ExecuteSQLTransation), as the client sends it.</summary>
    Private Sub Sql(text As String)
        Dim errors As Timer = UI.AnswerMessages()
        SendCommand(text)
        errors.Stop()
        Assert.Empty(UI.Messages)
    End Sub

    ''' <summary>A user with an empty password and only these rights (Rules columns in order).</summary>
    Private Sub AddUser(userLogin As String, ParamArray rights() As String)
        Dim columns() As String = {"OrganizationAdd", "OrganizationEdit", "OrganizationDelete", "GoodsAdd", "GoodsEdit", "GoodsDelete", "SellsAdd", "SellsEdit", "SellsDelete", "Administrator", "ServicesAdd", "ServicesEdit", "ServicesDelete", "ServicesSellsAdd", "ServicesSellsEdit", "ServicesSellsDelete", "DiscountsAdd", "DiscountsEdit", "DiscountsDelete", "Sells", "Statistic", "Finances", "PrivatePersonAdd", "PrivatePersonEdit", "PrivatePersonDelete", "Store", "Auctions"}
        Sql("INSERT INTO Rules VALUES ('" & userLogin & "', ''" & String.Concat(columns.Select(Function(c) ", '" & rights.Contains(c).ToString() & "'")) & ");")
    End Sub

    Private Sub AddSell(orgID As Integer, id As Long, goodID As Integer, name As String, price As String, quantity As String, day As String, store As String, employee As String)
        Sql(String.Format("INSERT INTO Sells VALUES ({0}, {1}, {2}, '{3}', '{4}', 'шт', '', '', '{5}', '', '{6}', '', '{7}', '{8}');", orgID, id, goodID, name, price, quantity, day, store, employee))
    End Sub

    Private Sub AddServiceSell(orgID As Integer, id As Long, name As String, price As String, quantity As String, day As String, store As String, employee As String)
        Sql(String.Format("INSERT INTO ServiceSells VALUES ({0}, {1}, '{2}', '{3}', '60', '', '', '{4}', '{5}', '', '{6}', '{7}');", orgID, id, name, price, quantity, day, store, employee))
    End Sub

    Private Shared Sub ClickMenu(item As ToolStripMenuItem)
        item.PerformClick()
    End Sub

    Private Shared Sub AnswerActivation()
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
    End Sub

    ''' <summary>
    ''' A picture from a file in the good's card. Mono's file dialog loads GTK and crashes the test process
    ''' on exit, so the file is handed to the same frmGood handler as the image search's "Сохранить" (Save) button.
    ''' </summary>
    Private Shared Sub AddPicture(g As frmGood, path As String)
        Dim handler As [Delegate] = CType(GetType(EAGoogleImage).GetField("SaveButton_ClickedEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g.EaGoogleImage1), [Delegate])
        handler.DynamicInvoke(path)
    End Sub

    ''' <summary>Answer "Да" (Yes) to the next MsgBox message.</summary>
    Private Shared Sub AnswerYes()
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                         tmr.Stop()
                                         f.DialogResult = DialogResult.Yes
                                         f.Close()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    Private Shared Function Row(list As ListView, name As String) As String()
        Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.SubItems(1).Text = name)
        If item Is Nothing Then Return Nothing
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    Private Shared Function Points(chart As Chart) As String
        Return String.Join("; ", chart.Series.Select(Function(s) s.Name & "=" & String.Join("/", s.Points.Select(Function(p) p.YValues(0).ToString(CultureInfo.InvariantCulture)))))
    End Function

    <Fact>
    Public Sub StoreUserAddsEditsAndDeletesGoodWithGroupStoreAndPicture()
        AddUser("store", "Store", "GoodsAdd", "GoodsEdit", "GoodsDelete")
        Sql("INSERT INTO Stores VALUES (NULL, 'Центральный', '', '', '', '');")
        Dim store As frmMainStore = Assert.IsType(Of frmMainStore)(session.LogIn("store"))

        UI.Answer(Of frmTypes)(Sub(t)
                                   t.btnAddGroup.PerformClick()
                                   t.txtName.Text = "Инструмент"
                                   t.btnOK.PerformClick()
                                   t.btnOK.PerformClick()
                               End Sub)
        store.btnGoodGroups.PerformClick()

        UI.Answer(Of frmGood)(Sub(g)
                                  g.txtName.Text = "Молоток" : g.txtPrice.Text = "100" : g.txtSellPrice.Text = "150"
                                  g.txtQuantity.Text = "10" : g.txtDimension.Text = "шт"
                                  g.cmbGroup.SelectedItem = "Инструмент" : g.cmbStore.SelectedItem = "Центральный"
                                  g.btnOK.PerformClick()
                              End Sub)
        store.btnNewGood.PerformClick()
        Dim added() As String = Row(store.lstGoods, "Молоток")
        Assert.Equal({"Молоток", "100", "150", "10", "шт", "Инструмент", "", "", "Центральный", ""}, added.Skip(1).ToArray())

        Dim picture As String = Path.Combine(Path.GetTempPath(), "hammer-" & Guid.NewGuid().ToString("N") & ".png")
        File.WriteAllBytes(picture, {137, 80, 78, 71})
        store.lstGoods.Items(0).Selected = True
        UI.Answer(Of frmGood)(Sub(g)
                                  Assert.Equal("Молоток", g.txtName.Text)
                                  Assert.Equal("Инструмент", g.cmbGroup.SelectedItem)
                                  AddPicture(g, picture)
                                  g.txtSellPrice.Text = "170"
                                  g.btnOK.PerformClick()
                              End Sub)
        store.btnEditGood.PerformClick()
        Assert.Equal("170", Row(store.lstGoods, "Молоток")(3))
        Assert.Contains("#" & Path.GetFileName(picture) & "#", myGoods.Single().Attachment)
        Assert.True(File.Exists(Path.Combine(session.Server.Dir, "Images", "sells.krm", added(0) & "_" & Path.GetFileName(picture))))

        store.lstGoods.Items(0).Selected = True
        AnswerYes()
        store.btnDeleteGood.PerformClick()
        Assert.Empty(store.lstGoods.Items)
        store.btnRefersh.PerformClick()
        Assert.Empty(store.lstGoods.Items)
    End Sub

    <Fact>
    Public Sub StoreListHonoursStoreFilterAndRowLimitAndQuickSearchSelects()
        SaveSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "Центральный#")
        SaveSetting("EasySell - ObvoRia", "Limitation", "RowsAmount", "2")
        AddUser("store", "Store")
        For Each good As String In {"'Пила', 'Северный'", "'Гвоздь', 'Центральный'", "'Гайка', 'Центральный'", "'Болт', 'Центральный'"}
            Dim parts() As String = good.Split(","c)
            Sql("INSERT INTO Goods VALUES (NULL, " & parts(0) & ", '1', '2', 'шт', '', '', '5', '', " & parts(1) & ", '', '', '');")
        Next
        Dim store As frmMainStore = Assert.IsType(Of frmMainStore)(session.LogIn("store"))
        Assert.Equal({"Гвоздь", "Гайка"}, store.lstGoods.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray())

        store.ToolStripTextBox1.Text = "гай"
        GetType(ToolStripControlHost).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(store.ToolStripTextBox1, {New KeyEventArgs(Keys.Y)})
        Assert.Equal({"Гайка"}, store.lstGoods.SelectedItems.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray())

    End Sub

    <Fact>
    Public Sub FinancesShowTakingsByStoreAndRewardsByEmployeeForTheRange()
        AddUser("fin", "Finances")
        Sql("INSERT INTO Stores VALUES (NULL, 'Центральный', '', '', '', '');INSERT INTO Stores VALUES (NULL, 'Северный', '', '', '', '');")
        Sql("INSERT INTO Staff VALUES (NULL, 'Иванов', 'Иван', 'Иванович', '', '', '', '', '', '', '', 'Центральный');INSERT INTO Staff VALUES (NULL, 'Петров', 'Петр', 'Петрович', '', '', '', '', '', '', '', 'Северный');")
        Sql("INSERT INTO Services VALUES (NULL, 'Доставка', '300', '60', '', 'Центральный', '');")
        'Ivanov gets 10% of good 1 and 50 for each delivery
        Sql("INSERT INTO StaffReward VALUES (NULL, '1', '0', '10', '0', '0', '1', 'Good');INSERT INTO StaffReward VALUES (NULL, '1', '0', '0', '50', '0', '1', 'Service');")
        AddSell(0, 1, 1, "Молоток", "150", "2", today, "Центральный", "1")
        AddSell(0, 1, 2, "Гвоздь", "5", "10", today, "Центральный", "1")
        AddSell(0, 2, 2, "Гвоздь", "5", "4", today, "Северный", "2")
        AddSell(0, 3, 1, "Молоток", "150", "1", Date.Today.AddDays(-40).ToString("dd.MM.yyyy"), "Центральный", "1")
        AddServiceSell(0, 4, "Доставка", "300", "2", today, "Центральный", "1")
        Dim finances As frmMainFinances = Assert.IsType(Of frmMainFinances)(session.LogIn("fin"))

        UI.Answer(Of frmRangeFinance)(Sub(r) r.btnOK.PerformClick())
        finances.btnRangeFinance.PerformClick()
        Dim takings = finances.ListView3.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
        Assert.Equal({"1|Центральный|350|600", "2|Северный|20|0", "|ИТОГО|370|600"}, takings)

        UI.Answer(Of frmRangeReward)(Sub(r) r.btnOK.PerformClick())
        finances.btnRangeReward.PerformClick()
        Assert.Equal({"1", "Иванов Иван Иванович", "350", "600", "30", "100"}, Row(finances.ListView2, "Иванов Иван Иванович"))
        Assert.Equal({"2", "Петров Петр Петрович", "20", "0", "0", "0"}, Row(finances.ListView2, "Петров Петр Петрович"))
    End Sub

    <Fact>
    Public Sub StatisticChartsShowSeriesFromDataAndNewRangeRecomputes()
        AddUser("stat", "Statistic")
        Sql("INSERT INTO Cards VALUES (1, 'ООО Ромашка', '', '', '', '4', 'Опт', '0', '', '', '', '', '', '', '', '', '');INSERT INTO Cards VALUES (2, 'PRIVATEPERSON', '', '', '', '4', 'Розница', '0', '', '', '', '', '', '', '', '', '');")
        Sql("INSERT INTO Contacts VALUES (NULL, 'Сидоров', 'Сидор', 'Сидорович', '', '', '', '', '', '', '', '', 2);")
        Sql("INSERT INTO Goods VALUES (NULL, 'Молоток', '100', '150', 'шт', 'Инструмент', '', '7', '', '', '', '', '');INSERT INTO Goods VALUES (NULL, 'Гвоздь', '1', '5', 'шт', 'Крепеж', '', '300', '', '', '', '', '');")
        Sql("INSERT INTO Services VALUES (NULL, 'Доставка', '300', '60', 'Логистика', '', '');")
        'A group or type of spaces only counts as empty ("Пусто")
        Sql("INSERT INTO Cards VALUES (3, 'ООО Пробел', '', '', '', '4', ' ', '0', '', '', '', '', '', '', '', '', '');INSERT INTO Cards VALUES (4, 'PRIVATEPERSON', '', '', '', '4', ' ', '0', '', '', '', '', '', '', '', '', '');")
        Sql("INSERT INTO Goods VALUES (NULL, 'Шуруп', '1', '3', 'шт', ' ', '', '50', '', '', '', '', '');INSERT INTO Services VALUES (NULL, 'Сборка', '500', '60', ' ', '', '');")
        Dim old As String = Date.Today.AddDays(-45).ToString("dd.MM.yyyy")
        AddSell(1, 10, 1, "Молоток", "150", "2", today, "", "")
        AddSell(1, 10, 2, "Гвоздь", "5", "10", today, "", "")
        AddSell(2, 11, 1, "Молоток", "150", "1", today, "", "")
        AddSell(1, 12, 1, "Молоток", "150", "3", old, "", "")
        AddServiceSell(2, 13, "Доставка", "300", "1", today, "", "")
        AddServiceSell(2, 14, "Доставка", "300", "2", old, "", "")
        Dim stat As frmMainStatistic = Assert.IsType(Of frmMainStatistic)(session.LogIn("stat"))

        Assert.Equal("Пусто=1; Опт=1", Points(stat.chrOrganizationsByGroups))
        Assert.Equal("ООО Ромашка=2/350", Points(stat.chrOrganizationsBySells))
        Assert.Equal("Пусто=1; Розница=1", Points(stat.chrClientsByGroups))
        Assert.Equal("Сидоров Сидор Сидорович=1/150", Points(stat.chrClientsBySells))
        Assert.Equal("Пусто=1; Инструмент=1; Крепеж=1", Points(stat.chrGoodsByGroups))
        Assert.Equal("Молоток=3; Гвоздь=10", Points(stat.chrGoodsBySells))
        Assert.Equal("Молоток=7; Гвоздь=300; Шуруп=50", Points(stat.chrGoodsByCount))
        Assert.Equal("Пусто=1; Логистика=1", Points(stat.chrServicesByGroups))
        Assert.Equal("Доставка=1", Points(stat.chrServicesBySells))

        stat.dtpStart.Value = Date.Today.AddDays(-60)
        stat.btnRefresh.PerformClick()
        Assert.Equal("ООО Ромашка=3/800", Points(stat.chrOrganizationsBySells))
        Assert.Equal("Молоток=6; Гвоздь=10", Points(stat.chrGoodsBySells))
        Assert.Equal("Доставка=3", Points(stat.chrServicesBySells))
    End Sub

    <Fact>
    Public Sub ModulesSwitchToEachOtherByRightsAndQuitEndsTheProgram()
        AddUser("boss", "Store", "Finances", "Statistic")
        Assert.IsType(Of frmMainStore)(session.LogIn("boss"))
        Dim f = session.Forms

        AnswerActivation()
        ClickMenu(f.frmMainStore.ФинансыToolStripMenuItem)
        Assert.True(f.frmMainFinances.Visible)
        Assert.False(f.frmMainStore.Visible)
        AnswerActivation()
        ClickMenu(f.frmMainFinances.СтатистикаToolStripMenuItem)
        Assert.True(f.frmMainStatistic.Visible)
        Assert.False(f.frmMainFinances.Visible)
        AnswerActivation()
        ClickMenu(f.frmMainStatistic.СкладToolStripMenuItem)
        Assert.True(f.frmMainStore.Visible)
        Assert.False(f.frmMainStatistic.Visible)
        AnswerActivation()
        ClickMenu(f.frmMainStore.СтатистикаToolStripMenuItem)
        AnswerActivation()
        ClickMenu(f.frmMainStatistic.ФинансыToolStripMenuItem)
        AnswerActivation()
        ClickMenu(f.frmMainFinances.СкладToolStripMenuItem)
        Assert.True(f.frmMainStore.Visible)

        'Without the module right the window stays
        Dim refused As Timer = UI.AnswerMessages()
        ClickMenu(f.frmMainStore.АдминистрированиеToolStripMenuItem)
        refused.Stop()
        Assert.Equal({"У Вас отсутствуют права, необходимые для запуска модуля."}, UI.Messages)
        Assert.True(f.frmMainStore.Visible)

        'Exit from each window closes frmStartUp, and the application with it
        For Each moduleForm As Form In {CType(f.frmMainStore, Form), f.frmMainFinances, f.frmMainStatistic}
            Dim startUp As frmStartUp = f.frmStartUp
            startUp.Show() : startUp.Hide()
            moduleForm.Show()
            Dim answers As Timer = UI.AnswerMessages()
            CType(moduleForm.GetType().GetProperty("mnuQuit", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(moduleForm), ToolStripMenuItem).PerformClick()
            answers.Stop()
            Assert.Equal({"Вы действительно хотите закрыть приложение?"}, UI.Messages)
            Assert.True(startUp.IsDisposed)
            Assert.False(moduleForm.Visible)
        Next
    End Sub

End Class
