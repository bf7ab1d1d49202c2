Imports System.Windows.Forms
Imports EasySell

''' <summary>Работа окна «Продажи» (frmMain) и его окон, как ее выполняет пользователь.</summary>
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
            Dim main As frmMain = s.Open()
            main.TabControl1.SelectedIndex = 2
            SellsUI.Answer(Of frmSell)(Sub(f)
                                           f.lstOrganizations.Items(0).Selected = True
                                           f.btnNext.PerformClick()
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "8")
                                           SellsUI.EnterQuantity(f, f.lstGoods, 0, "5")
                                           SellsUI.EnterQuantity(f, f.lstGoods, 1, "2")
                                           f.btnNext.PerformClick()
                                           f.btnNext.PerformClick()
                                       End Sub)
            main.btnNewSell.PerformClick()
            SellsUI.Check()
            Assert.Equal({"Чай", "Кофе"}, SellsUI.Column(main.lstSells, 3))
            Assert.Equal({"5", "2"}, SellsUI.Column(main.lstSells, 8))
            Assert.Equal(5.0, s.Stock("Чай"))
            Assert.Equal(3.0, s.Stock("Кофе"))

            main.lstSells.Items(0).Selected = True
            SellsUI.AnswerYes()
            main.btnDeleteSell.PerformClick()
            Assert.True(main.lstSells.Items.Count = 0, String.Join("|", UI.Messages))
            Assert.Equal(10.0, s.Stock("Чай"))
            Assert.Equal(5.0, s.Stock("Кофе"))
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

    ''' <summary>Скидка через frmDiscounts и frmAddDiscount на товар или услугу, для всех (cardItem 0) или для карточки.</summary>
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
                                                                                      r.txtQuantity.Text = "1"
                                                                                      r.btnOK.PerformClick()
                                                                                  End Sub)
                                                  f.btnAddResource.PerformClick()
                                                  f.btnOK.PerformClick()
                                              End Sub)
            main.ToolStripButton19.PerformClick()
            SellsUI.Check()
            Assert.Equal({"1200"}, SellsUI.Column(main.lstServices, 2))
            Assert.True(main.lstServices.Items(0).Selected)
            Assert.Equal("1<RESITEM>Чай<RESITEM>1<RESITEM>Товар<RESROW>2<RESITEM>Кофе<RESITEM>2<RESITEM>Товар<RESROW>", myServices(0).Resources)

            SellsUI.AnswerYes()
            main.ToolStripButton21.PerformClick()
            Assert.Empty(main.lstServices.Items)
        End Using
    End Sub

End Class
