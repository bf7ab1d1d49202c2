Imports System.Data.SQLite
Imports System.Windows.Forms
Imports EasySell

''' <summary>Jobs of the «Администрирование» (Administration) window (frmMainAdmin): menu and the lstPanel panel.</summary>
<Collection("Client")>
Public Class AdminTests

    ''' <summary>Double click on the lstPanel item with this text.</summary>
    Private Shared Sub OpenPanelItem(admin As frmMainAdmin, text As String)
        admin.lstPanel.SelectedItems.Clear()
        admin.lstPanel.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = text).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(admin.lstPanel, {EventArgs.Empty})
    End Sub

    ''' <summary>Values of the first column of a query to the server's database, joined by «|».</summary>
    Private Shared Function Query(server As ServerHost, sql As String) As String
        Using cnn As New SQLiteConnection("Data Source=" & Path.Combine(server.Dir, "sells.krm") & ";")
            cnn.Open()
            Using cmd As SQLiteCommand = cnn.CreateCommand()
                cmd.CommandText = sql
                Dim values As New List(Of String)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        values.Add(Convert.ToString(r(0)))
                    End While
                End Using
                Return String.Join("|", values)
            End Using
        End Using
    End Function

    <Fact>
    Public Sub BackUpRestoreNewDatabaseAndUpgrade()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            SendCommand("INSERT INTO Stores VALUES (NULL, 'До копии', '', '', '', '');")
            admin.mnuCreateBackUp.PerformClick()
            Assert.Equal("Операция выполнена успешно.", UI.Messages.Last())
            SendCommand("INSERT INTO Stores VALUES (NULL, 'После копии', '', '', '', '');")

            Dim backUps As String = ""
            UI.Answer(Of frmRestoreDataDase)(Sub(f)
                                                 backUps = String.Join("@", f.lstBackUpFiles.Items.Cast(Of String)())
                                                 f.btnOK.PerformClick()
                                             End Sub)
            admin.mnuRespawnDataBase.PerformClick()
            Assert.StartsWith("sells.krm_" & Date.Today.ToString("dd.MM.yyyy"), backUps)
            Assert.DoesNotContain("@", backUps)
            Assert.Equal("Операция выполнена успешно.", UI.Messages.Last())
            Assert.Equal("До копии", Query(session.Server, "SELECT Name FROM Stores;"))

            admin.mnuCreateNewDataBase.PerformClick()
            Assert.Equal("Операция создания новой базы данных выполнена успешно. Обязательно выполните обновление базы данных.", UI.Messages.Last())
            Assert.Equal("", Query(session.Server, "SELECT Name FROM Stores;"))
            OpenPanelItem(admin, "Обновить версию базы данных")
            Assert.Equal("Операция выполнена успешно.", UI.Messages.Last())
            Assert.Equal("30", Query(session.Server, "SELECT Version FROM Settings;"))
            Assert.Equal("admin", Query(session.Server, "SELECT Login FROM Rules;"))
        End Using
    End Sub

    ''' <summary>In the user list (frmUsersList), add a user (frmAddUser) with the default rights except the unchecked ones.</summary>
    Private Shared Sub AddUser(list As frmUsersList, userLogin As String, Optional chooseRights As Action(Of frmAddUser) = Nothing)
        UI.Answer(Of frmAddUser)(Sub(f)
                                     f.txtLogin.Text = userLogin
                                     f.txtPassword.Text = "1"
                                     f.txtPasswordRepeat.Text = "1"
                                     f.CheckBox1.Checked = True
                                     chooseRights?.Invoke(f)
                                     f.btnOK.PerformClick()
                                 End Sub)
        list.btnAddUser.PerformClick()
    End Sub

    <Fact>
    Public Sub FailedRestoreKeepsTheDatabase()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            SendCommand("INSERT INTO Stores VALUES (NULL, 'Текущий', '', '', '', '');")
            admin.mnuCreateBackUp.PerformClick()
            UI.Answer(Of frmRestoreDataDase)(Sub(f)
                                                 File.Delete(Path.Combine(session.Server.Dir, f.lstBackUpFiles.SelectedItem.ToString()))
                                                 f.btnOK.PerformClick()
                                             End Sub)
            admin.mnuRespawnDataBase.PerformClick()
            Assert.Equal("Не удалось выполнить операцию. Убедитесь, что база данных не занята сторонним приложением.", UI.Messages.Last())
            Assert.Equal("Текущий", Query(session.Server, "SELECT Name FROM Stores;"))
        End Using
    End Sub

    <Fact>
    Public Sub NewUserGetsOnlyChosenRightsAndUserIsDeleted()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            Dim users As String = ""
            UI.Answer(Of frmUsersList)(Sub(list)
                                           AddUser(list, "seller", Sub(f) f.chkGoodsAdd.Checked = False)
                                           AddUser(list, "temp")
                                           list.lstUsersList.Items(2).Selected = True
                                           list.btnDeleteUser.PerformClick()
                                           users = String.Join(",", list.lstUsersList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                           list.Close()
                                       End Sub)
            admin.mnuUsers.PerformClick()
            Assert.Equal("admin,seller", users)
            Assert.True(myRules.Administrator)

            admin.Dispose()
            Assert.IsType(Of frmMain)(session.LogIn("seller", "1"))
            Assert.True(myRules.OrganizationAdd)
            Assert.False(myRules.GoodsAdd)
            Assert.False(myRules.Administrator)
            session.Forms.frmMain.АдминистрированиеToolStripMenuItem.PerformClick()
            Assert.Equal("У Вас отсутствуют права, необходимые для запуска модуля.", UI.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeAddedWithStoreListedAndDeleted()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            AddStoreToDataBase(New store With {.Name = "Центральный"})
            Dim listed As String = "", saved As String = "", left As Integer = -1
            UI.Answer(Of frmStaff)(Sub(f)
                                       f.btnAddGroup.PerformClick()
                                       f.txtSurname.Text = "Петров"
                                       f.txtName.Text = "Иван"
                                       f.txtDepartment.Text = "Продажи"
                                       f.txtSkype.Text = "ivan.petrov"
                                       f.cmbStore.SelectedItem = "Центральный"
                                       f.btnOK.PerformClick()
                                       listed = String.Join("|", f.lstGroups.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(i) i.Text))
                                       saved = myStaff(0).Skype & "|" & myStaff(0).Store
                                       f.lstGroups.Items(0).Selected = True
                                       f.btnDeleteGroup.PerformClick()
                                       left = f.lstGroups.Items.Count
                                       f.Close()
                                   End Sub)
            OpenPanelItem(admin, "Сотрудники")
            Assert.Equal("Петров Иван |Продажи", listed)
            Assert.Equal("ivan.petrov|Центральный", saved)
            Assert.Equal(0, left)
        End Using
    End Sub

    <Fact>
    Public Sub StoresAddedAndDeletedAreTheStaffStoreChoices()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            Dim listed As String = ""
            UI.Answer(Of frmStores)(Sub(f)
                                        For Each name As String In {"Центральный", "Временный"}
                                            f.btnAddStore.PerformClick()
                                            f.txtName.Text = name
                                            f.txtAddress.Text = "ул. Ленина, 1"
                                            f.btnOK.PerformClick()
                                        Next
                                        f.lstStores.Items(1).Selected = True
                                        f.btnDeleteStore.PerformClick()
                                        listed = String.Join(",", f.lstStores.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(2).Text))
                                        f.Close()
                                    End Sub)
            OpenPanelItem(admin, "Филиалы")
            Assert.Equal("Центральный|ул. Ленина, 1", listed)

            Dim choices As String = ""
            UI.Answer(Of frmStaff)(Sub(f)
                                       choices = String.Join(",", f.cmbStore.Items.Cast(Of String)())
                                       f.Close()
                                   End Sub)
            OpenPanelItem(admin, "Сотрудники")
            Assert.Equal("Центральный", choices)
        End Using
    End Sub

    <Fact>
    Public Sub CompanyDetailsSavedAndReadAgain()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            UI.Answer(Of frmOrganizationCredits)(Sub(f)
                                                     f.txtOfficialName.Text = "ООО ""Ромашка"" (О'Нил)"
                                                     f.txtTradeName.Text = "Ромашка"
                                                     f.txtINN.Text = "7701234567"
                                                     f.txtNDS.Text = "18,5"
                                                     f.txtMoney.Text = "руб."
                                                     f.txtIBAN.Text = "RU0204452560040702810412345678901"
                                                     f.btnOK.PerformClick()
                                                 End Sub)
            OpenPanelItem(admin, "Реквизиты организации")

            'Reports, price tags and mail templates take the company details from myOrganizationCredits, which is read from the server
            myOrganizationCredits = New organizationCredits
            SendCommand("SELECT * FROM OrganizationCredits;")
            With myOrganizationCredits
                Assert.Equal("ООО ""Ромашка"" (О'Нил)|Ромашка|7701234567|18.5|руб.|RU0204452560040702810412345678901",
                             String.Join("|", .OfficialName, .TradeName, .INN, .NDS.ToString(Globalization.CultureInfo.InvariantCulture), .Money, .IBAN))
            End With

            Dim shown As String = ""
            UI.Answer(Of frmOrganizationCredits)(Sub(f)
                                                     shown = f.txtTradeName.Text & "|" & f.txtINN.Text
                                                     f.btnCancel.PerformClick()
                                                 End Sub)
            myOrganizationCredits = New organizationCredits
            OpenPanelItem(admin, "Реквизиты организации")
            Assert.Equal("Ромашка|7701234567", shown)
        End Using
    End Sub

    <Fact>
    Public Sub PriceListImportAddsGoodsWithDecimalNumbers()
        Using session As New ClientSession()
            Dim admin = CType(session.LogIn(), frmMainAdmin)
            UI.AnswerMessages()
            Dim priceList As String = Path.Combine(session.Server.Dir, "price.csv")
            File.WriteAllText(priceList, "Чай;12,50;15,75;3" & vbCrLf & "Кофе;100;120,5;2,5" & vbCrLf, Text.Encoding.GetEncoding("windows-1251"))
            Dim import As Action(Of frmImportPriceList) = Sub(f)
                                                              f.txtFileName.Text = priceList
                                                              For Each column As String In {"Название", "Цена", "Цена продажи", "Количество"}
                                                                  f.ListBox1.SelectedItem = column
                                                                  f.Button2.PerformClick()
                                                              Next
                                                              UI.Until(Function() f.btnOK.Enabled)
                                                              f.btnOK.PerformClick()
                                                          End Sub
            UI.Answer(import)
            OpenPanelItem(admin, "Импорт прайс-листа")
            Assert.Equal("Импорт успешно выполнен. Все товары были импортированы без привязки к филиалу.", UI.Messages.Last())
            Assert.Equal("Чай 12.5 15.75 3|Кофе 100 120.5 2.5", Query(session.Server, "SELECT Name || ' ' || Price || ' ' || SellPrice || ' ' || Quantity FROM Goods;"))

            'A line with fewer fields than chosen columns stops the import: the error is the last word, not a success
            File.WriteAllText(priceList, "Сахар;40" & vbCrLf, Text.Encoding.GetEncoding("windows-1251"))
            UI.Answer(import)
            OpenPanelItem(admin, "Импорт прайс-листа")
            Assert.Equal("Во время импорта данных произошла ошибка, возможно, некоторые данные все же были импортированы.", UI.Messages.Last())
        End Using
    End Sub

End Class
