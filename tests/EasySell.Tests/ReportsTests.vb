Imports System.Net
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Reports: choice in frmSelectReportToPrint, preview and printing, the wizard, the editor and template installation.
''' List rows come the same way as from the server: through ParseDataSet.
''' </summary>
<Collection("Client")>
Public Class ReportsTests

    Private Shared ReadOnly AppDir As String = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)

    Public Sub New()
        ' Templates are beside the program (My.Application.Info.DirectoryPath), while the entry point in the test is testhost
        Dim info = GetType(ApplicationServices.ApplicationBase).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(f) f.FieldType Is GetType(ApplicationServices.AssemblyInfo))
        info.SetValue(Global.EasySell.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(frmMain).Assembly))
    End Sub

    ''' <summary>Windows that the test filled without showing them do not carry over into the next tests.</summary>
    Private Shared Sub Forget(session As ClientSession)
        For Each f As Form In {session.Forms.frmMain, session.Forms.frmMainStore, session.Forms.frmMainFinances, session.Forms.frmSelectReportToPrint}
            f.Dispose()
        Next
    End Sub

    ''' <summary>Run the action, closing MsgBox messages (their texts go to UI.Messages).</summary>
    Private Shared Sub Answering(action As Action)
        Dim answers As Timer = UI.AnswerMessages()
        Try
            action()
        Finally
            answers.Stop()
        End Try
    End Sub

    ''' <summary>The server's reply to a SELECT: the table, then rows of values (the window's list is cleared as in Refresh*List).</summary>
    Private Shared Sub Feed(table As String, ParamArray rows()() As String)
        ParseDataSet(table & "<TNS>" & String.Concat(rows.Select(Function(r) String.Concat(r.Select(Function(v) v & "<IS>")) & "<RS>")))
    End Sub

    Private Shared Sub FeedCompany()
        Feed("OrganizationCredits", {"ООО Продавец", "Продавец", "Банк", "КПП", "БИК", "РС", "КС", "7700000001", "Москва", "123-45-67", "shop@example.ru", "", "20", "", "", ""})
    End Sub

    ''' <summary>Press the window's button, choose the report in the choice window and return the preview window's text.</summary>
    Private Shared Function Preview(click As Action, reportFile As String) As String
        Dim shown As String = Nothing
        UI.Answer(Of frmSelectReportToPrint)(Sub(f)
                                                 f.lstReports.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = reportFile).Selected = True
                                                 UI.Answer(Of FastReport.PreviewForm)(Sub(p)
                                                                                          shown = p.Report.PreparedText
                                                                                          p.Close()
                                                                                      End Sub)
                                                 f.btnOK.PerformClick()
                                             End Sub)
        Answering(click)
        Return shown
    End Function

    ''' <summary>The window's list as on screen: Mono does not count a selection in a list without a window (Handle).</summary>
    Private Shared Function OnScreen(list As ListView) As ListView
        list.CreateControl()
        Dim handle As IntPtr = list.Handle
        Return list
    End Function

    ''' <summary>Double click on an item of the administrator panel.</summary>
    Private Shared Sub AdminPanel(session As ClientSession, text As String)
        Dim panel As ListView = session.Forms.frmMainAdmin.lstPanel
        panel.SelectedItems.Clear()
        panel.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = text).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub OrganizationListPreviewShowsTheSelectedCards()
        Using session As New ClientSession()
            session.LogIn()
            Feed("Cards", {"1", "ООО Ромашка", "Москва#Ленина#1#2#101000#МО#Россия", "", "", "4", "", "0", "", "", "", "", "", "", "", "", ""},
                          {"2", "ООО Лютик", "Тула#Мира#3#4#300000#ТО#Россия", "", "", "4", "", "0", "", "", "", "", "", "", "", "", ""})
            Dim list As ListView = OnScreen(session.Forms.frmMain.lstOrganizationCards)
            list.Items(0).Selected = False
            list.Items(1).Selected = True

            Dim shown As String = Preview(Sub() session.Forms.frmMain.btnPreviewOrganizations.PerformClick(), "OrganizationList.frx")

            Assert.Empty(UI.Messages)
            Assert.Contains("№" & vbTab & "Наименование организации", shown)
            Assert.Contains("2" & vbTab & "ООО Лютик" & vbTab & "Тула Мира 3 4 300000 ТО Россия", shown)
            Assert.DoesNotContain("Ромашка", shown)
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub ReportListFollowsTheCallersListOnEveryShow()
        Using session As New ClientSession()
            session.LogIn()
            Dim dialog As frmSelectReportToPrint = session.Forms.frmSelectReportToPrint
            Dim files As New List(Of String)
            For Each tag As String In {"Tasks", "Cards"}
                UI.Answer(Of frmSelectReportToPrint)(Sub(f)
                                                         files.Add(String.Join(",", f.lstReports.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text)))
                                                         f.btnCancel.PerformClick()
                                                     End Sub)
                dialog.lstReports.Tag = tag
                dialog.ShowDialog()
            Next
            Assert.Equal({"TasksList.frx", "OrganizationList.frx,OrganizationCard.frx"}, files)
            Forget(session)
        End Using
    End Sub

    ''' <summary>Goods on the server, which the reports read right after the start (no window has loaded them).</summary>
    Private Shared Sub GoodsOnServer(session As ClientSession)
        session.Server.Query("INSERT INTO Goods (ID, Name, Price, SellPrice, Dimension, Type, Provider, Quantity, URL, Store, Artikel) VALUES (5, 'Чайник', '60', '100', 'шт', '', '', '10', '', '', '');")
        session.Server.Query("INSERT INTO Goods (ID, Name, Price, SellPrice, Dimension, Type, Provider, Quantity, URL, Store, Artikel) VALUES (6, 'Кружка', '30', '50', 'шт', '', '', '10', '', '', '');")
    End Sub

    <Fact>
    Public Sub SellsProfitTakesEachGoodsCost()
        Using session As New ClientSession()
            GoodsOnServer(session)
            session.LogIn()
            Feed("Sells", {"1", "776", "5", "Чайник", "100", "шт", "", "", "3", "", Today.ToShortDateString, "", "", "1"},
                          {"1", "776", "6", "Кружка", "50", "шт", "", "", "2", "", Today.ToShortDateString, "", "", "1"})
            OnScreen(session.Forms.frmMain.lstSells)

            Dim shown As String = Preview(Sub() session.Forms.frmMain.btnPreviewDiagram.PerformClick(), "SellsListProfit.frx")

            Assert.Contains("776" & vbTab & "Чайник" & vbTab & "100" & vbTab & "3" & vbTab & "300" & vbTab & "120", shown)
            Assert.Contains("776" & vbTab & "Кружка" & vbTab & "50" & vbTab & "2" & vbTab & "100" & vbTab & "40", shown)
            Assert.Contains("400" & vbTab & "160", shown)
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub GoodsDocShowsTheWholeSaleWithCompanyDetailsAndVatPerLine()
        Using session As New ClientSession()
            GoodsOnServer(session)
            session.LogIn()
            rangeStart = Today.AddDays(-30) : rangeEnd = Today.AddDays(1)
            FeedCompany()
            Feed("Cards", {"1", "ООО Покупатель", "Тула#Мира#3#4#300000#ТО#Россия", "", "", "4", "", "0", "", "", "", "", "", "", "", "", ""})
            Feed("Sells", {"1", "777", "5", "Чайник", "100", "шт", "", "", "3", "", Today.ToShortDateString, "", "", "1"},
                          {"1", "777", "6", "Кружка", "50", "шт", "", "", "2", "", Today.ToShortDateString, "", "", "1"})
            Dim list As ListView = OnScreen(session.Forms.frmMain.lstSells)
            list.Items(0).Selected = True

            Dim shown As String = Preview(Sub() session.Forms.frmMain.btnPreviewDiagram.PerformClick(), "GoodsDoc.frx")

            Assert.Contains("Поставщик: ООО Продавец", shown)
            Assert.Contains("Адрес: Москва Тел.:123-45-67 ИНН: 7700000001", shown)
            Assert.Contains("Покупатель: ООО Покупатель", shown)
            Assert.Contains("5" & vbTab & "Чайник" & vbTab & "шт" & vbTab & "3" & vbTab & "100" & vbTab & "300" & vbTab & "20" & vbTab & "60" & vbTab & "360", shown)
            Assert.Contains("6" & vbTab & "Кружка" & vbTab & "шт" & vbTab & "2" & vbTab & "50" & vbTab & "100" & vbTab & "20" & vbTab & "20" & vbTab & "120", shown)
            Assert.Contains("Всего отпущено 5 ед. на сумму 400, НДС 80, с НДС 480", shown)
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub GoodsTicketCarriesKopecksIntoRoubles()
        Using session As New ClientSession()
            session.LogIn()
            rangeStart = Today.AddDays(-30) : rangeEnd = Today.AddDays(1)
            FeedCompany()
            Feed("Sells", {"1", "778", "5", "Чайник", "150.50", "шт", "", "", "3", "", Today.ToShortDateString, "", "", "1"})
            OnScreen(session.Forms.frmMain.lstSells).Items(0).Selected = True

            Dim shown As String = Preview(Sub() session.Forms.frmMain.btnPreviewDiagram.PerformClick(), "GoodsTicket.frx")

            Assert.Contains("1. Чайник" & vbTab & "3" & vbTab & "150 руб. 50 коп." & vbTab & "451 руб. 50 коп.", shown)
            Assert.Contains("Итого: 451 руб. 50 коп.", shown)
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub ServicesListPrintsToTheDefaultPrinter()
        Dim home As String = File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Dim pdfDir As String = Path.Combine(home, "PDF")
        Directory.CreateDirectory(pdfDir)
        Dim before As Integer = Directory.GetFiles(pdfDir).Length
        Using session As New ClientSession()
            session.LogIn()
            session.Forms.frmMain.lstServices.Items.Clear()
            Feed("Services", {"1", "Стрижка", "500", "30", "Парикмахерская", "", "", ""})
            OnScreen(session.Forms.frmMain.lstServices)
            UI.Answer(Of frmSelectReportToPrint)(Sub(f) f.btnOK.PerformClick())
            Answering(Sub() session.Forms.frmMain.ToolStripButton22.PerformClick())
            Assert.Empty(UI.Messages)
            Forget(session)
        End Using
        Assert.True(WaitFor(Function() Directory.GetFiles(pdfDir).Length > before, 30))
    End Sub

    <Fact>
    Public Sub IncomingGoodsDocumentForTheSelectedGoods()
        Using session As New ClientSession()
            session.LogIn()
            FeedCompany()
            session.Forms.frmMainStore.lstGoods.Items.Clear()
            Feed("Goods", {"1", "Чайник", "100", "150", "шт", "Посуда", "ООО Завод", "4", "", "Склад", "", "", ""},
                          {"2", "Кружка", "50", "80", "шт", "Посуда", "ООО Завод", "10", "", "Склад", "", "", ""},
                          {"3", "Ложка", "10", "20", "шт", "Посуда", "ООО Завод", "7", "", "Склад", "", "", ""})
            Dim list As ListView = OnScreen(session.Forms.frmMainStore.lstGoods)
            list.Items(0).Selected = True
            list.Items(1).Selected = True

            Dim shown As String = Preview(Sub()
                                              isPrintNeeded = False
                                              session.Forms.frmSelectReportToPrint.lstReports.Tag = "Goods"
                                              session.Forms.frmSelectReportToPrint.ShowDialog()
                                          End Sub, "IncommingGoodsList.frx")

            Assert.Contains("Организация: ООО Продавец Склад", shown)
            Assert.Contains("1" & vbTab & "Чайник" & vbTab & "100" & vbTab & "4" & vbTab & "шт" & vbTab & "400", shown)
            Assert.Contains("2" & vbTab & "Кружка" & vbTab & "50" & vbTab & "10" & vbTab & "шт" & vbTab & "500", shown)
            Assert.DoesNotContain("Ложка", shown)
            Assert.Contains("Итого с НДС: 1080", shown)
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub WizardReportIsListedAndPrintedWithTheGoods()
        Dim name As String = "Товары " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Using session As New ClientSession()
            session.LogIn()
            Try
                UI.Answer(Of frmReportWizard)(Sub(w)
                                                  w.RadioButton3.Checked = True
                                                  w.btnNext.PerformClick()
                                                  w.EaTextBox1.Text = name
                                                  w.EaTextBox2.Text = "Цены с НДС"
                                                  UI.Answer(Of FastReport.DesignerForm)(Sub(d) d.Close())
                                                  w.btnNext.PerformClick()
                                              End Sub)
                Answering(Sub() AdminPanel(session, "Новый отчет"))
                Assert.Equal("Good", File.ReadAllText(Path.Combine(AppDir, "MyReports", name & ".type")))

                FeedCompany()
                session.Forms.frmMainStore.lstGoods.Items.Clear()
            Feed("Goods", {"1", "Чайник", "100", "150", "шт", "Посуда", "ООО Завод", "4", "", "Склад", "", "", ""})
                OnScreen(session.Forms.frmMainStore.lstGoods).Items(0).Selected = True
                Dim shown As String = Preview(Sub()
                                                  isPrintNeeded = False
                                                  session.Forms.frmSelectReportToPrint.lstReports.Tag = "Goods"
                                                  session.Forms.frmSelectReportToPrint.ShowDialog()
                                              End Sub, name & ".frx")

                Assert.Contains("ООО Продавец", shown)
                Assert.Contains("1" & vbTab & "Чайник" & vbTab & "150" & vbTab & "180" & vbTab & "4" & vbTab & "шт" & vbTab & "Склад", shown)
            Finally
                For Each f As String In Directory.GetFiles(Path.Combine(AppDir, "MyReports"), name & ".*")
                    File.Delete(f)
                Next
            End Try
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub EditedReportTemplateIsSaved()
        Dim template As String = Path.Combine(AppDir, "Reports", "TasksList.frx")
        Dim original As String = File.ReadAllText(template)
        Using session As New ClientSession()
            session.LogIn()
            Try
                UI.Answer(Of frmEditReports)(Sub(f)
                                                 f.lstReports.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "TasksList.frx").Selected = True
                                                 UI.Answer(Of FastReport.DesignerForm)(Sub(d)
                                                                                           d.txtTemplate.Text = d.txtTemplate.Text.Replace(">Список задач<", ">Задачи на неделю<")
                                                                                           d.btnSave.PerformClick()
                                                                                           d.Close()
                                                                                       End Sub)
                                                 f.btnOK.PerformClick()
                                             End Sub)
                Answering(Sub() AdminPanel(session, "Редактировать отчеты"))
                Assert.Contains(">Задачи на неделю<", File.ReadAllText(template))
            Finally
                File.WriteAllText(template, original)
            End Try
            Forget(session)
        End Using
    End Sub

    <Fact>
    Public Sub NewReportsAreInstalledFromTheReportsServer()
        Dim port As Integer = FreePort()
        Dim site As String = "http://127.0.0.1:" & port
        Dim installed As String = Path.Combine(AppDir, "Reports", "InstalledList.frx")
        Dim content As String = "<Report Title=""Установленный отчет""><Text>Новый</Text></Report>"
        Using listener As New HttpListener()
            listener.Prefixes.Add(site & "/")
            listener.Start()
            Dim serve = Threading.Tasks.Task.Run(Sub()
                                                     While listener.IsListening
                                                         Dim ctx As HttpListenerContext
                                                         Try
                                                             ctx = listener.GetContext()
                                                         Catch
                                                             Exit While
                                                         End Try
                                                         Dim body As Byte() = Text.Encoding.UTF8.GetBytes(If(ctx.Request.Url.AbsolutePath.EndsWith("reports.upd"), site & "/Reports/InstalledList.frx#1.0", content))
                                                         ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                         ctx.Response.Close()
                                                     End While
                                                 End Sub)
            Using session As New ClientSession()
                session.LogIn()
                Global.EasySell.My.MySettings.Default("ReportsServer") = site
                Try
                    UI.Answer(Of frmDownloadReports)(Sub(f)
                                                         UI.Until(Function() f.lstReports.Items.Count > 0)
                                                         f.btnOK.PerformClick()
                                                     End Sub)
                    Answering(Sub() AdminPanel(session, "Установить новые отчеты"))
                    Assert.Equal({"Установка отчетов успешно завершена."}, UI.Messages)
                    Assert.Equal(content, File.ReadAllText(installed))
                Finally
                    If File.Exists(installed) Then File.Delete(installed)
                End Try
                Forget(session)
            End Using
            listener.Stop()
        End Using
    End Sub

    <Fact>
    Public Sub RewardListShowsTheEmployeesRewardsForThePeriod()
        Using session As New ClientSession()
            session.LogIn()
            rangeStart = New Date(2026, 11, 1) : rangeEnd = New Date(2026, 11, 30)
            session.Forms.frmMainFinances.ListView2.Items.Clear()
            Dim item As ListViewItem = session.Forms.frmMainFinances.ListView2.Items.Add("3")
            item.SubItems.AddRange({"Иванов Иван", "1000", "500", "120.5", "80"})
            Dim shown As String = Nothing
            UI.Answer(Of FastReport.PreviewForm)(Sub(p)
                                                     shown = p.Report.PreparedText
                                                     p.Close()
                                                 End Sub)
            isPrintNeeded = False
            Answering(Sub() GenerateReport("RewardList.frx"))

            Assert.Contains("За период с 01.11.2026 по 30.11.2026", shown)
            Assert.Contains("3" & vbTab & "Иванов Иван" & vbTab & "1000" & vbTab & "500" & vbTab & "200.5", shown)
            Forget(session)
        End Using
    End Sub

End Class
