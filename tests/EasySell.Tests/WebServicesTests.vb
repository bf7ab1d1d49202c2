Imports System.Net
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Stand-in for the external web services (stubs/WebServices) on 127.0.0.1 and a free port; support answers are written to its console.
''' </summary>
Public Class WebServicesHost
    Implements IDisposable

    ''' <summary>Folder of the built stand-in (stubs/WebServices/bin/Debug) with tenders.txt and Pictures.</summary>
    Public Shared ReadOnly Dir As String = Path.GetFullPath(Path.Combine(BinDir, "..", "..", "..", "..", "stubs", "WebServices", "bin", "Debug"))
    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly Proc As Process

    Public Sub New()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Dir, "WebServices.exe") & """ " & Port)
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

    ''' <summary>Run action when cond becomes true (checked by a timer, without stopping other window loops).</summary>
    Private Shared Sub WhenReady(cond As Func(Of Boolean), action As Action)
        Dim tmr As New Timer With {.Interval = 100}
        UI.Timers.Add(tmr)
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

            ' The support server can't be reached: the ticks leave the conversation on screen
            Dim shown As String = support.txtCorrespondence.Text
            URL = "http://127.0.0.1:" & FreePort()
            UI.Until(Function() False, 2)
            Assert.Equal(shown, support.txtCorrespondence.Text)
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

            Dim tenders() As String = File.ReadAllLines(Path.Combine(WebServicesHost.Dir, "tenders.txt"))
            Dim expected As Integer = tenders.Where(Function(t) t.ToLower().Contains("офисной мебели")).Count()
            auctions.txtFilter.Text = "офисной МЕБЕЛИ"
            auctions.btnSearch.PerformClick()
            Assert.Equal("1-" & expected & "/1", auctions.lblTenderCounter.Text)
            Assert.All(auctions.lstTenders.Items.Cast(Of ListViewItem)(), Sub(row) Assert.Equal("Поставка офисной мебели", row.SubItems(4).Text))
        End Using
    End Sub

    ''' <summary>The "Склад" (Store) module from the admin window (it asks about activation again).</summary>
    Private Shared Function OpenStore(session As ClientSession) As frmMainStore
        session.LogIn()
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        session.Forms.frmMainAdmin.СкладToolStripMenuItem.PerformClick()
        Return session.Forms.frmMainStore
    End Function

    ''' <summary>A new good through the module's button; returns its number.</summary>
    Private Shared Function AddGood(store As frmMainStore, name As String) As Integer
        UI.Answer(Of frmGood)(Sub(good)
                                  good.txtName.Text = name
                                  good.txtPrice.Text = "100"
                                  good.txtSellPrice.Text = "150"
                                  good.txtQuantity.Text = "3"
                                  good.btnOK.PerformClick()
                              End Sub)
        store.btnNewGood.PerformClick()
        Return CInt(store.lstGoods.Items.Cast(Of ListViewItem)().Single(Function(row) row.SubItems(1).Text = name).Text)
    End Function

    ''' <summary>The good's attachment picture, downloaded from the server again.</summary>
    Private Shared Function ServerPicture(id As Integer) As Byte()
        Dim name As String = Split(myGoods.Single(Function(g) g.ID = id).Attachment, "#")(1)
        Dim local As String = appPath & "\Images\" & id & "_" & name
        If File.Exists(local) Then File.Delete(local)
        Assert.True(FileTransferProcedures.DownloadImage(id, name))
        Return File.ReadAllBytes(local)
    End Function

    <Fact>
    Public Sub GoodGetsPictureFromWebSearch()
        Using session As New ClientSession(), services As New WebServicesHost()
            Global.EasySell.My.MySettings.Default("ImageSearchServer") = services.Url
            Dim store As frmMainStore = OpenStore(session)
            Dim id As Integer = AddGood(store, "Молоток слесарный")

            store.lstGoods.Items(0).Selected = True
            UI.Answer(Of frmGood)(Sub(good)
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
            store.btnEditGood.PerformClick()
            Assert.Equal(File.ReadAllBytes(Path.Combine(WebServicesHost.Dir, "Pictures", "молоток.png")), ServerPicture(id))

            store.lstGoods.Items(0).Selected = True
            Dim shown As Boolean = False
            UI.Answer(Of frmGood)(Sub(good)
                                      good.TabControl1.SelectedIndex = 1
                                      shown = UI.Until(Function() good.PictureBox1.Image IsNot Nothing)
                                      good.btnClose.PerformClick()
                                  End Sub)
            store.btnEditGood.PerformClick()
            Assert.True(shown)
        End Using
    End Sub

    ''' <summary>Search pictures for the store's goods with these IDs and save them once every row has its answer, or after 30 s.</summary>
    Private Shared Sub SearchImages(session As ClientSession, store As frmMainStore, ParamArray ids() As Integer)
        For Each row As ListViewItem In store.lstGoods.Items
            row.Selected = ids.Contains(CInt(row.Text))
        Next
        Dim till As Date = Date.Now.AddSeconds(30)
        WhenReady(Function() Date.Now > till OrElse session.Forms.frmSearchImages.Visible AndAlso Not Application.OpenForms.OfType(Of frmProgress)().Any(Function(p) p.Visible) _
                             AndAlso session.Forms.frmSearchImages.lstGoods.Items.Cast(Of ListViewItem)().All(Function(row) Not String.IsNullOrEmpty(row.Tag)),
                  Sub()
                      For Each p As frmProgress In Application.OpenForms.OfType(Of frmProgress)().ToList()
                          p.Close()
                      Next
                      session.Forms.frmSearchImages.Button2.PerformClick()
                  End Sub)
        store.btnSearchImages.PerformClick()
    End Sub

    <Fact>
    Public Sub SearchImagesSavesPicturesOfSelectedGoods()
        Using session As New ClientSession(), services As New WebServicesHost()
            Global.EasySell.My.MySettings.Default("ImageSearchServer") = services.Url
            Dim store As frmMainStore = OpenStore(session)
            Dim drill As Integer = AddGood(store, "Дрель ударная")
            Dim mug As Integer = AddGood(store, "Кружка")
            Dim kettle As Integer = AddGood(store, "Чайник")
            SearchImages(session, store, drill, mug)
            RefreshGoodList()
            Assert.Equal(File.ReadAllBytes(Path.Combine(WebServicesHost.Dir, "Pictures", "дрель ударная.png")), ServerPicture(drill))
            Assert.Equal(File.ReadAllBytes(Path.Combine(WebServicesHost.Dir, "Pictures", "кружка.png")), ServerPicture(mug))
            Assert.Equal("", myGoods.Single(Function(g) g.ID = kettle).Attachment)

            'A second search in the same session
            SearchImages(session, store, kettle)
            RefreshGoodList()
            Assert.Equal(File.ReadAllBytes(Path.Combine(WebServicesHost.Dir, "Pictures", "чайник.png")), ServerPicture(kettle))
        End Using
    End Sub

End Class
