Imports System.Data.SQLite
Imports System.Reflection
Imports System.Windows.Forms
Imports EasySell

''' <summary>The «Продажи» (Sales) window (frmMain): loading data from the server, exit, company and client cards, groups, search, flags.</summary>
<Collection("Client")>
Public Class CardsTests

    Private Shared Function Query(db As String, sql As String) As String
        Using cnn As New SQLiteConnection("Data Source=" & db & ";")
            cnn.Open()
            Using cmd As SQLiteCommand = cnn.CreateCommand()
                cmd.CommandText = sql
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>The server's database once the server has created it (version 30).</summary>
    Private Shared Function Db(session As ClientSession) As String
        Dim file As String = Path.Combine(session.Server.Dir, "sells.krm")
        Assert.True(WaitFor(Function() IO.File.Exists(file) AndAlso Query(file, "SELECT Version FROM Settings;") = "30"))
        Return file
    End Function

    ''' <summary>Administrator login and «Модули - Продажи» (Modules - Sales) in the admin window; frmMain's license check - demo mode.</summary>
    ''' <summary>
    ''' Under Mono a WCF reply that does not come at once is queued for the UI thread, while the UI thread waits for it in SendCommand:
    ''' without the WinForms synchronization context, server calls do not hang when the machine is loaded.
    ''' </summary>
    Private Shared Function OpenSales(session As ClientSession) As frmMain
        session.LogIn()
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        session.Forms.frmMainAdmin.ПродажиToolStripMenuItem.PerformClick()
        Return session.Forms.frmMain
    End Function

    ''' <summary>Answer «Да» (Yes) to every MsgBox message, keeping its text in UI.Messages.</summary>
    Private Shared Function AnswerYes() As Timer
        UI.Messages.Clear()
        Dim tmr As New Timer With {.Interval = 100}
        UI.Timers.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                         UI.Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                         f.DialogResult = DialogResult.Yes
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>When the file dialog dlg opens, choose the file fileName in it and press «Открыть» (Open).</summary>
    Private Shared Sub AnswerFileDialog(dlg As FileDialog, fileName As String)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 If Application.OpenForms.Cast(Of Form)().Any(Function(w) w.GetType().Name = "DialogForm" AndAlso w.Visible) Then
                                     tmr.Stop()
                                     Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
                                     CType(field("fileNameComboBox"), ComboBox).Text = fileName
                                     CType(field("openSaveButton"), Button).PerformClick()
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub SalesWindowLoadsDataFromServerAndQuitClosesProgram()
        Using session As New ClientSession()
            Dim file As String = Db(session)
            Query(file, "INSERT INTO Groups VALUES ('Опт');")
            Query(file, "INSERT INTO Types VALUES ('Бумага');")
            Query(file, "INSERT INTO Cards (ID, Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES (7, 'ООО Ромашка', 'Москва######', '', '', '4', 'Опт', 0);")
            Query(file, "INSERT INTO Cards (ID, Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES (8, 'PRIVATEPERSON', '######', '', '', '4', 'Опт', 0);")
            Query(file, "INSERT INTO Contacts (Surname, Name, OrganizationID) VALUES ('Петров', 'Иван', 8);")
            Query(file, "INSERT INTO Services (Name, Price, Time, Type, Store, Resources) VALUES ('Доставка', '100', '30', '', '', '');")
            Query(file, "INSERT INTO Discounts (ProductOrService, ProductOrServiceID, Discount, Amount, StartDate, EndDate, CardID) VALUES ('Services', 1, 5, 1, '01.01.2020', '01.01.2030', 0);")

            Dim f As frmMain = OpenSales(session)
            Assert.True(f.Visible, "frmMain")
            Assert.False(session.Forms.frmMainAdmin.Visible)
            Assert.Equal("ООО Ромашка", f.lstOrganizationCards.Items(0).SubItems(1).Text)
            Assert.Equal("Петров Иван ", f.lstPrivatePersonCards.Items(0).SubItems(1).Text)
            Assert.Equal("Опт", myGroups.Single().Name)
            Assert.Equal("Бумага", myTypes.Single().Name)
            Assert.Equal("Доставка", f.lstServices.Items(0).SubItems(1).Text)
            Assert.Equal(5D, myDiscounts.Single().Discount)

            '«Файл» - «Выход», «Да» (File - Exit, Yes): the application's main form frmStartUp closes
            Dim startUp As frmStartUp = session.Forms.frmStartUp
            Dim answers As Timer = AnswerYes()
            f.mnuQuit.PerformClick()
            answers.Stop()
            Assert.True(startUp.IsDisposed, String.Join("|", UI.Messages))
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationCardWithContactAndDocumentIsKeptOnServer()
        Using session As New ClientSession()
            Dim file As String = Db(session)
            Query(file, "INSERT INTO Groups VALUES ('Опт');")
            Query(file, "INSERT INTO Cards (ID, Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES (3, 'PRIVATEPERSON', '######', '', '', '4', '', 0);")
            Dim doc As String = Path.Combine(Path.GetTempPath(), "договор-" & Guid.NewGuid().ToString("N") & ".txt")
            IO.File.WriteAllText(doc, "Договор поставки")
            Dim answers As Timer = AnswerYes()
            Dim f As frmMain = OpenSales(session)

            'New card: only a saved one has contacts and documents
            Dim documentsInNewCard As Boolean = True
            UI.Answer(Of frmOrganizationCard)(Sub(c)
                                                  documentsInNewCard = c.ToolStrip1.Enabled
                                                  c.txtOrganization.Text = "ООО Ромашка"
                                                  c.txtCity.Text = "Москва"
                                                  c.cmbGroup.SelectedItem = "Опт"
                                                  c.btnOK.PerformClick()
                                              End Sub)
            f.btnNewCard.PerformClick()
            Assert.False(documentsInNewCard)
            Dim id As String = Query(file, "SELECT ID FROM Cards WHERE Organization='ООО Ромашка' AND Address='Москва######' AND GroupName='Опт';")
            Assert.Equal(id, f.lstOrganizationCards.Items(0).Text)

            'The user looked at the clients and went back to the companies
            f.TabControl1.SelectedIndex = 1
            f.lstPrivatePersonCards.SelectedItems.Clear()
            f.lstPrivatePersonCards.Items(0).Selected = True
            f.TabControl1.SelectedIndex = 0

            'Edit: a contact through frmContact, then editing it; a document is uploaded to the server and opened
            Dim skypeShown As String = ""
            UI.Answer(Of frmOrganizationCard)(Sub(c)
                                                  c.txtComments.Text = "VIP"
                                                  UI.Answer(Of frmContact)(Sub(k)
                                                                               k.txtSurname.Text = "Иванов"
                                                                               k.txtName.Text = "Пётр"
                                                                               k.txtSkype.Text = "ivanov"
                                                                               k.txtSite.Text = "romashka.example"
                                                                               k.btnOK.PerformClick()
                                                                           End Sub)
                                                  c.btnAddContact.PerformClick()
                                                  c.lstContacts.Items(0).Selected = True
                                                  UI.Answer(Of frmContact)(Sub(k)
                                                                               skypeShown = k.txtSkype.Text
                                                                               k.txtPhone.Text = "123"
                                                                               k.btnOK.PerformClick()
                                                                           End Sub)
                                                  c.btnEditContact.PerformClick()
                                                  AnswerFileDialog(c.OpenFileDialog1, doc)
                                                  c.btnAddDocument.PerformClick()
                                                  c.lstAttachments.Items(0).Selected = True
                                                  c.btnViewDocument.PerformClick()
                                                  'The same document again: the server refuses it, and the program goes on
                                                  AnswerFileDialog(c.OpenFileDialog1, doc)
                                                  c.btnAddDocument.PerformClick()
                                                  c.btnOK.PerformClick()
                                              End Sub)
            f.btnEditCard.PerformClick()
            Assert.Equal("ivanov", skypeShown)
            Assert.Contains("Во время загрузки файла на сервер произошла ошибка.", UI.Messages)
            Dim name As String = Path.GetFileName(doc)
            Assert.Equal("Договор поставки", IO.File.ReadAllText(Path.Combine(session.Server.Dir, "Files", "sells.krm", id & "_" & name)))
            Assert.Equal(IO.File.ReadAllBytes(doc), IO.File.ReadAllBytes(appPath & "\Files\" & id & "_" & name))
            Assert.Equal("VIP", Query(file, "SELECT Comment FROM Cards WHERE ID=" & id & ";"))
            Assert.EndsWith("#" & name & "#", Query(file, "SELECT Attachment FROM Cards WHERE ID=" & id & ";"))
            Assert.Equal("Иванов Пётр 123 ivanov romashka.example", Query(file, "SELECT Surname || ' ' || Name || ' ' || Phone || ' ' || Skype || ' ' || Site FROM Contacts WHERE OrganizationID=" & id & ";"))

            'Flag and delete
            f.lstOrganizationCards.Items(0).Selected = True
            f.btnRed.PerformClick()
            Assert.Equal("2", Query(file, "SELECT Flag FROM Cards WHERE ID=" & id & ";"))
            f.btnDelete.PerformClick()
            answers.Stop()
            Assert.Equal("0", Query(file, "SELECT COUNT(*) FROM Cards WHERE ID=" & id & ";"))
            Assert.Empty(f.lstOrganizationCards.Items)
        End Using
    End Sub

    <Fact>
    Public Sub PrivatePersonCardIsKeptOnServer()
        Using session As New ClientSession()
            Dim file As String = Db(session)
            Query(file, "INSERT INTO Groups VALUES ('Розница');")
            Query(file, "INSERT INTO Services (Name, Price, Time, Type, Store, Resources) VALUES ('Доставка', '100', '30', '', '', '');")
            Query(file, "INSERT INTO Discounts (ProductOrService, ProductOrServiceID, Discount, Amount, StartDate, EndDate, CardID) VALUES ('Services', 1, 5, 1, '01.01.2020', '01.01.2030', 0);")
            Dim answers As Timer = AnswerYes()
            Dim f As frmMain = OpenSales(session)
            f.TabControl1.SelectedIndex = 1

            UI.Answer(Of frmPrivatePersonCard)(Sub(c)
                                                   c.txtSurname.Text = "Петров"
                                                   c.txtName.Text = "Иван"
                                                   c.txtPhone.Text = "555"
                                                   c.cmbGroup.SelectedItem = "Розница"
                                                   c.btnOK.PerformClick()
                                               End Sub)
            f.btnNewPerson.PerformClick()
            Dim id As String = Query(file, "SELECT ID FROM Cards WHERE Organization='PRIVATEPERSON' AND GroupName='Розница';")
            Assert.Equal("Петров Иван 555", Query(file, "SELECT Surname || ' ' || Name || ' ' || Phone FROM Contacts WHERE OrganizationID=" & id & ";"))
            Assert.Equal("Петров Иван ", f.lstPrivatePersonCards.Items(0).SubItems(1).Text)
            'Data re-read after adding a card is not duplicated
            Assert.Equal(1, f.lstServices.Items.Count)
            Assert.Single(myDiscounts)

            f.lstPrivatePersonCards.Items(0).Selected = True
            UI.Answer(Of frmPrivatePersonCard)(Sub(c)
                                                   c.txtPhone.Text = "777"
                                                   c.txtComments.Text = "постоянный"
                                                   c.btnOK.PerformClick()
                                               End Sub)
            f.ToolStripButton3.PerformClick()
            Assert.Equal("постоянный 777", Query(file, "SELECT Comment || ' ' || Phone FROM Cards JOIN Contacts ON OrganizationID = Cards.ID WHERE Cards.ID=" & id & ";"))

            f.ToolStripButton16.PerformClick()
            Assert.Equal("2", Query(file, "SELECT Flag FROM Cards WHERE ID=" & id & ";"))
            f.ToolStripButton6.PerformClick()
            answers.Stop()
            Assert.Equal("0", Query(file, "SELECT COUNT(*) FROM Cards WHERE ID=" & id & ";"))
        End Using
    End Sub

    <Fact>
    Public Sub GroupsQuickSearchAndSearchOptions()
        Using session As New ClientSession()
            Dim file As String = Db(session)
            Query(file, "INSERT INTO Groups VALUES ('Опт');")
            Query(file, "INSERT INTO Cards (Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES ('ООО Ромашка', '######', '', '', '4', '', 0);")
            Query(file, "INSERT INTO Cards (Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES ('ЗАО Лютик', '######', '', '', '4', '', 0);")
            Query(file, "INSERT INTO Services (Name, Price, Time, Type, Store, Resources) VALUES ('Доставка', '100', '30', '', '', '');")
            Dim answers As Timer = AnswerYes()
            Dim f As frmMain = OpenSales(session)

            UI.Answer(Of frmGroups)(Sub(g)
                                        g.btnAddGroup.PerformClick()
                                        g.txtName.Text = "Розница"
                                        g.btnOK.PerformClick()
                                        g.btnAddGroup.PerformClick()
                                        g.txtName.Text = "Магазин 'Уют'"
                                        g.btnOK.PerformClick()
                                        g.lstGroups.Items(0).Selected = True
                                        g.btnDeleteGroup.PerformClick()
                                        g.btnOK.PerformClick()
                                    End Sub)
            f.btnGroups.PerformClick()
            answers.Stop()
            Assert.Equal("Розница,Магазин 'Уют'", Query(file, "SELECT group_concat(Name) FROM Groups;"))

            'Quick search selects the companies found
            f.ToolStripTextBox1.Text = "лют"
            GetType(ToolStripControlHost).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ToolStripTextBox1, {New KeyEventArgs(Keys.T)})
            Assert.Equal({"ЗАО Лютик"}, f.lstOrganizationCards.SelectedItems.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))

            'Search from the «Услуги» (Services) tab searches the services and stays on that tab
            session.Forms.frmSearchOptions.Dispose()
            f.TabControl1.SelectedIndex = 3
            Dim region As Integer = -1
            UI.Answer(Of frmSearchOptions)(Sub(o)
                                               region = o.cmbRegion.SelectedIndex
                                               o.txtSearch.Text = "достав"
                                               o.btnOK.PerformClick()
                                           End Sub)
            f.ToolStripButton25.PerformClick()
            Assert.Equal(4, region)
            Assert.Equal(3, f.TabControl1.SelectedIndex)
            Assert.True(f.lstServices.Items(0).Selected)

            'Search options: only the companies found remain in the company list
            UI.Answer(Of frmSearchOptions)(Sub(o)
                                               o.cmbRegion.SelectedIndex = 1
                                               o.txtSearch.Text = "ромашка"
                                               o.chkRemoveElse.Checked = True
                                               o.btnOK.PerformClick()
                                           End Sub)
            f.btnSearch.PerformClick()
            Assert.Equal(0, f.TabControl1.SelectedIndex)
            Assert.Equal({"ООО Ромашка"}, f.lstOrganizationCards.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
        End Using
    End Sub

    <Fact>
    Public Sub CardDeleteChecksTheRightOfItsTab()
        Using session As New ClientSession()
            Dim file As String = Db(session)
            'Sales manager: deletes companies but not clients
            Query(file, "INSERT INTO Rules VALUES ('o''neil', '', 'True', 'True', 'True', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'False', 'True', 'False', 'False', 'True', 'True', 'False', 'False', 'False');")
            Query(file, "INSERT INTO Cards (Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES ('ООО Ромашка', '######', '', '', '4', '', 0);")
            Query(file, "INSERT INTO Cards (Organization, Address, Comment, Attachment, Flag, GroupName, Discount) VALUES ('PRIVATEPERSON', '######', '', '', '4', '', 0);")
                Dim f As frmMain = CType(session.LogIn("o'neil"), frmMain)

            Dim answers As Timer = AnswerYes()
            f.btnDelete.PerformClick()
            f.TabControl1.SelectedIndex = 1
            f.ToolStripButton6.PerformClick()
            answers.Stop()
            Assert.Equal("PRIVATEPERSON", Query(file, "SELECT group_concat(Organization) FROM Cards;"))
            Assert.Equal({"Удалить выделенные контакты безвозвратно?", "Ваша учетная запись не позволяет выполнить это действие."}, UI.Messages)
        End Using
    End Sub

End Class
