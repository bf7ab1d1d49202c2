Imports System.Net
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Заглушка внешних веб-служб (stubs/WebServices) на 127.0.0.1 и свободном порту; ответы поддержки пишутся в ее консоль.
''' </summary>
Public Class WebServicesHost
    Implements IDisposable

    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly Proc As Process

    Public Sub New()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(BinDir, "WebServices.exe") & """ " & Port)
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        psi.EnvironmentVariables("LANG") = "ru_RU.UTF-8"
        Proc = Process.Start(psi)
        Proc.BeginOutputReadLine()
        If Not WaitFor(Function() New WebClient().DownloadString(Url & "/service/gettenders.ashx?page=1").Length > 0) Then
            Throw New Exception("Заглушка веб-служб не запустилась")
        End If
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProcess(Proc)
    End Sub

End Class

<Collection("Client")>
Public Class WebServicesTests

    ''' <summary>Выполнить action, когда cond станет истинным (проверка по таймеру, не останавливая чужие циклы окон).</summary>
    Private Shared Sub WhenReady(cond As Func(Of Boolean), action As Action)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 If cond() Then
                                     tmr.Stop()
                                     action()
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub SupportSendsProblemAndTimerBringsAnswer()
        Using session As New ClientSession(), services As New WebServicesHost()
            session.LogIn()
            URL = services.Url
            session.Forms.frmMainAdmin.СлужбаТехническойПоддержкиToolStripMenuItem.PerformClick()
            Dim support As frmSupport = session.Forms.frmSupport
            support.txtNickName.Text = "Иван"
            support.cmbTitle.Text = "Печать & отчеты"
            support.txtProblem.Text = "Не печатается чек #5"
            support.Button2.PerformClick()
            Assert.Equal("Я: Не печатается чек #5", support.txtCorrespondence.Text)
            Assert.Equal("", support.txtProblem.Text)
            support.txtProblem.Text = "Принтер: 58+80 мм"
            support.Button2.PerformClick()

            services.Proc.StandardInput.WriteLine("Иван|Печать & отчеты|Обновите принтер")
            support.Timer1.Interval = 200
            Assert.True(UI.Until(Function() support.txtCorrespondence.Text.EndsWith("Техническая поддержка: Обновите принтер")))
            Assert.StartsWith("Я: Не печатается чек #5" & vbCrLf & "Я: Принтер: 58+80 мм" & vbCrLf, support.txtCorrespondence.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AuctionsShowFilterAndPageTenders()
        Using session As New ClientSession(), services As New WebServicesHost()
            TenderObjects.ServerURL = services.Url
            session.LogIn()
            session.Forms.frmMainAdmin.АукционыToolStripMenuItem.PerformClick()
            Dim auctions As frmMainAuctions = session.Forms.frmMainAuctions
            Assert.True(UI.Until(Function() auctions.lstTenders.Items.Count = 50 AndAlso auctions.lstTenders.Visible))
            Assert.Equal("1-50/3", auctions.lblTenderCounter.Text)
            Assert.Equal("Сбербанк-АСТ", auctions.lstTenders.Items(0).SubItems(2).Text)

            auctions.btnNext.PerformClick()
            auctions.btnNext.PerformClick()
            auctions.btnNext.PerformClick()
            Assert.Equal("101-130/3", auctions.lblTenderCounter.Text)
            Assert.Equal("101", auctions.lstTenders.Items(0).Text)
            auctions.btnPrev.PerformClick()
            Assert.Equal("51-100/3", auctions.lblTenderCounter.Text)

            Dim tenders() As String = File.ReadAllLines(Path.Combine(BinDir, "tenders.txt"))
            Dim expected As Integer = tenders.Where(Function(t) t.ToLower().Contains("офисной мебели")).Count()
            auctions.txtFilter.Text = "офисной МЕБЕЛИ"
            auctions.btnSearch.PerformClick()
            Assert.Equal("1-" & expected & "/1", auctions.lblTenderCounter.Text)
            Assert.All(auctions.lstTenders.Items.Cast(Of ListViewItem)(), Sub(row) Assert.Equal("Поставка офисной мебели", row.SubItems(4).Text))
        End Using
    End Sub

    ''' <summary>Новый товар через frmGood (как его добавляет пользователь); возвращает его №.</summary>
    Private Shared Function AddGood(session As ClientSession, name As String) As Integer
        session.Forms.frmGood.Dispose()
        session.Forms.frmGood.Text = "Новый товар"
        UI.Answer(Of frmGood)(Sub(good)
                                  good.txtName.Text = name
                                  good.txtPrice.Text = "100"
                                  good.txtSellPrice.Text = "150"
                                  good.txtQuantity.Text = "3"
                                  good.btnOK.PerformClick()
                              End Sub)
        session.Forms.frmGood.ShowDialog()
        Return myGoods.Last(Function(g) g.Name = name).ID
    End Function

    ''' <summary>Товар открывается на редактирование, как из модуля "Склад"; answer выполняется в открытом окне.</summary>
    Private Shared Sub EditGood(session As ClientSession, id As Integer, answer As Action(Of frmGood))
        Dim stored As good = myGoods.First(Function(g) g.ID = id)
        selectedGoodID = id
        session.Forms.frmGood.Dispose()
        Dim good As frmGood = session.Forms.frmGood
        good.Text = "Редактирование товара"
        good.txtName.Text = stored.Name
        good.txtPrice.Text = stored.Price
        good.txtSellPrice.Text = stored.SellPrice
        good.txtQuantity.Text = stored.Quantity
        Dim parts() As String = Split(stored.Attachment, "#")
        For i As Integer = 0 To UBound(parts) - 1 Step 2
            good.lstAttachments.Items.Add(parts(i)).SubItems.Add(parts(i + 1))
        Next
        UI.Answer(Of frmGood)(answer)
        good.ShowDialog()
    End Sub

    ''' <summary>Картинка вложения товара, загруженная с сервера (как ее показывает frmGood).</summary>
    Private Shared Function ServerPicture(id As Integer, name As String) As Byte()
        Dim local As String = appPath & "\Images\" & id & "_" & name
        If File.Exists(local) Then File.Delete(local)
        Assert.True(FileTransferProcedures.DownloadImage(id, name))
        Return File.ReadAllBytes(local)
    End Function

    <Fact>
    Public Sub GoodGetsPictureFromWebSearch()
        Using session As New ClientSession(), services As New WebServicesHost()
            Global.EasySell.My.MySettings.Default("ImageSearchServer") = services.Url
            session.LogIn()
            Dim id As Integer = AddGood(session, "Молоток слесарный")

            EditGood(session, id, Sub(good)
                                      good.TabControl1.SelectedIndex = 1
                                      good.TabControl2.SelectedIndex = 1
                                      Assert.Equal("1/2", good.EaGoogleImage1.Label3.Text)
                                      good.EaGoogleImage1.Button2.PerformClick()
                                      Assert.Equal("2/2", good.EaGoogleImage1.Label3.Text)
                                      Assert.NotNull(good.EaGoogleImage1.PictureBox1.Image)
                                      good.EaGoogleImage1.Button1.PerformClick()
                                      Assert.Equal(1, good.lstAttachments.Items.Count)
                                      good.btnOK.PerformClick()
                                  End Sub)
            RefreshGoodList()
            Dim attachment() As String = Split(myGoods.First(Function(g) g.ID = id).Attachment, "#")
            Assert.Equal(File.ReadAllBytes(Path.Combine(BinDir, "Pictures", "молоток.png")), ServerPicture(id, attachment(1)))

            EditGood(session, id, Sub(good)
                                      good.TabControl1.SelectedIndex = 1
                                      Assert.True(UI.Until(Function() good.PictureBox1.Image IsNot Nothing))
                                      good.btnClose.PerformClick()
                                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SearchImagesSavesPicturesOfSelectedGoods()
        Using session As New ClientSession(), services As New WebServicesHost()
            Global.EasySell.My.MySettings.Default("ImageSearchServer") = services.Url
            session.LogIn()
            Dim drill As Integer = AddGood(session, "Дрель ударная")
            Dim nails As Integer = AddGood(session, "Гвозди")
            ' Как кнопка поиска изображений модуля "Склад": выделенные товары переносятся в frmSearchImages
            session.Forms.frmSearchImages.Dispose()
            Dim search As frmSearchImages = session.Forms.frmSearchImages
            For Each row As ListViewItem In session.Forms.frmMainStore.lstGoods.Items
                search.lstGoods.Items.Add(CType(row.Clone(), ListViewItem))
            Next
            WhenReady(Function() search.Visible AndAlso Not Application.OpenForms.OfType(Of frmProgress)().Any(Function(p) p.Visible) _
                                 AndAlso search.lstGoods.Items.Cast(Of ListViewItem)().All(Function(row) Not String.IsNullOrEmpty(row.Tag)),
                      Sub() search.Button2.PerformClick())
            search.ShowDialog()

            RefreshGoodList()
            Dim attachment() As String = Split(myGoods.First(Function(g) g.ID = drill).Attachment, "#")
            Assert.Equal(File.ReadAllBytes(Path.Combine(BinDir, "Pictures", "дрель ударная.png")), ServerPicture(drill, attachment(1)))
            Assert.Equal("", myGoods.First(Function(g) g.ID = nails).Attachment)
        End Using
    End Sub

End Class
