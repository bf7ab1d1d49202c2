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

End Class
