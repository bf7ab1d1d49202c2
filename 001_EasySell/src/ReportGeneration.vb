''' <summary>
''' Both entry points build one table named "DataSet", whose first row holds column captions, plus
''' parallel arrays of field names and values for the report printer.
''' </summary>
Module ReportGeneration
    ''' <summary>
    ''' Builds the data for a user-defined report from MyReports. It fills 19 company and connection
    ''' fields, then one table named "DataSet" for the data kind read from the ".type" file, and
    ''' hands both to PrintMyReport.
    ''' </summary>
    Public Sub GenerateMyReport(ByVal selectedReport As String)
        ' The report's data kind comes from a ".type" file next to the ".frx" in MyReports; every
        ' ".frx" in the name is replaced. ReadAllText throws if that file is missing. The text
        ' must equal one of the type names below. Any other text, including one ending in a line
        ' break, matches no branch, and an empty DataSet with no tables is printed.
        Dim myType As String = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\MyReports\" & selectedReport.Replace(".frx", ".type"))

        ' The arrays are parallel: the name at index n pairs with the value at index n. Both have
        ' bound 18, i.e. 19 entries, so a new field needs both arrays enlarged.
        Dim fieldsToText(18) As String, fieldsText(18) As String

        ' Indices 0 to 12 copy the company's own details from myOrganizationCredits as they stand
        ' when the report is built. The arrays are paired by index, so writing a name at one index
        ' and its value at another attaches that value to the wrong name, and no error is raised.
        fieldsToText(0) = "CompanyOfficialName"
        fieldsText(0) = myOrganizationCredits.OfficialName
        fieldsToText(1) = "CompanyTradeName"
        fieldsText(1) = myOrganizationCredits.TradeName
        fieldsToText(2) = "CompanyBankName"
        fieldsText(2) = myOrganizationCredits.Bank
        fieldsToText(3) = "CompanyBankKPP"
        fieldsText(3) = myOrganizationCredits.BankKPP
        fieldsToText(4) = "CompanyBankBIK"
        fieldsText(4) = myOrganizationCredits.BankBIK
        fieldsToText(5) = "CompanyBankRS"
        fieldsText(5) = myOrganizationCredits.BankRS
        fieldsToText(6) = "CompanyBankKS"
        fieldsText(6) = myOrganizationCredits.BankKS
        fieldsToText(7) = "CompanyINN"
        fieldsText(7) = myOrganizationCredits.INN
        fieldsToText(8) = "CompanyAddress"
        fieldsText(8) = myOrganizationCredits.Address
        fieldsToText(9) = "CompanyPhone"
        fieldsText(9) = myOrganizationCredits.Phone
        fieldsToText(10) = "CompanyEmail"
        fieldsText(10) = myOrganizationCredits.Email
        fieldsToText(11) = "CompanySite"
        fieldsText(11) = myOrganizationCredits.Site
        fieldsToText(12) = "CompanyNDS"
        fieldsText(12) = myOrganizationCredits.NDS
        ' Indices 13 to 16 carry the login and the server address, port and name. This sub reads
        ' these variables but never sets them, so the printed values are the ones in effect at the
        ' moment of the call.
        fieldsToText(13) = "Login"
        fieldsText(13) = login
        fieldsToText(14) = "ServerIP"
        fieldsText(14) = serverIP
        fieldsToText(15) = "ServerPort"
        fieldsText(15) = port
        fieldsToText(16) = "ServerName"
        fieldsText(16) = serverName
        ' SWIFT and IBAN come after the connection fields rather than with the other bank fields,
        ' so the index order is not grouped by topic. Only the name-to-value pairing matters. A
        ' new field belongs at index 19 once both arrays are enlarged.
        fieldsToText(17) = "CompanyBankSWIFT"
        fieldsText(17) = myOrganizationCredits.SWIFT
        fieldsToText(18) = "CompanyBankIBAN"
        fieldsText(18) = myOrganizationCredits.IBAN

        ' Starts as an empty DataSet so the call at the end always receives one, even when no
        ' branch runs.
        Dim myTable As New DataSet

        ' Each branch below builds the same shape: a fresh DataSet with one table named "DataSet",
        ' a caption row, then data rows. Only the branch whose name equals myType runs. The table
        ' name must stay "DataSet", because every later line in the branch looks the table up by
        ' that name.
        If myType = "Organization" Then

            ' The new DataSet replaces the empty one from the declaration. Nothing was stored in
            ' that one, so replacing it loses no data.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            ' The caption row and the data rows are filled by these column names. A name used in a
            ' row assignment must be spelled exactly as it is here, or that assignment throws
            ' ArgumentException for a column that does not belong to the table.
            myTable.Tables("DataSet").Columns.Add("OrganizationID")
            myTable.Tables("DataSet").Columns.Add("OrganizationName")
            myTable.Tables("DataSet").Columns.Add("OrganizationAddress")
            myTable.Tables("DataSet").Columns.Add("OrganizationComment")
            myTable.Tables("DataSet").Columns.Add("OrganizationAttachment")
            myTable.Tables("DataSet").Columns.Add("OrganizationFlag")
            myTable.Tables("DataSet").Columns.Add("OrganizationGroup")
            myTable.Tables("DataSet").Columns.Add("OrganizationDiscount")
            myTable.Tables("DataSet").Columns.Add("OrganizationINN")
            myTable.Tables("DataSet").Columns.Add("OrganizationBank")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankKPP")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankBIK")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankRS")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankKS")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankSWIFT")
            myTable.Tables("DataSet").Columns.Add("OrganizationBankIBAN")
            myTable.Tables("DataSet").Columns.Add("OrganizationCode")

            Dim newRow As DataRow
            ' The first row holds Russian column captions, not data. Every column is added by name
            ' only, so all cells hold strings.
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("OrganizationID") = "№"
            newRow("OrganizationName") = "Наименование организации"
            newRow("OrganizationAddress") = "Адрес"
            newRow("OrganizationComment") = "Комментарий"
            newRow("OrganizationAttachment") = "Документы"
            newRow("OrganizationFlag") = "Тип"
            newRow("OrganizationGroup") = "Группа"
            newRow("OrganizationDiscount") = "Скидка"
            newRow("OrganizationINN") = "ИНН"
            newRow("OrganizationBank") = "Банк"
            newRow("OrganizationBankKPP") = "КПП"
            newRow("OrganizationBankBIK") = "БИК"
            newRow("OrganizationBankRS") = "Р/с"
            newRow("OrganizationBankKS") = "К/с"
            newRow("OrganizationBankSWIFT") = "SWIFT"
            newRow("OrganizationBankIBAN") = "IBAN"
            newRow("OrganizationCode") = "Код"

            ' The caption row is added before the loop, so it is row 0 in every case. When nothing
            ' is selected it is the only row.
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' One row is added per selected item even when no card matches its ID; its fields then
            ' stay empty. If several cards share the ID, the last one in myCards fills the row.
            For Each i In frmMain.lstOrganizationCards.SelectedIndices

                ' NewRow creates a detached row with this table's columns, all empty. The row
                ' joins the table only at Rows.Add after the search, which is why an unmatched
                ' selection still appears as a blank row.
                newRow = myTable.Tables("DataSet").NewRow()

                Dim ii As Integer

                For ii = 0 To myCards.Count - 1

                    ' The match is on text. The card's ID is turned into a string and compared
                    ' exactly with column 0 of the list, so an ID of 7 matches "7" but not "07" or
                    ' "7 ". Every card is checked, even after a match.
                    If myCards(ii).ID.ToString = frmMain.lstOrganizationCards.Items(i).SubItems(0).Text Then

                        newRow("OrganizationID") = myCards(ii).ID.ToString
                        newRow("OrganizationName") = myCards(ii).Organization
                        ' The stored address parts are separated by '#'; here they are shown with
                        ' spaces.
                        newRow("OrganizationAddress") = myCards(ii).Address.Replace("#", " ")
                        newRow("OrganizationComment") = myCards(ii).Comment
                        newRow("OrganizationAttachment") = myCards(ii).Attachment
                        newRow("OrganizationFlag") = myCards(ii).Flag
                        newRow("OrganizationGroup") = myCards(ii).Group
                        newRow("OrganizationDiscount") = myCards(ii).Discount.ToString
                        newRow("OrganizationINN") = myCards(ii).INN
                        newRow("OrganizationBank") = myCards(ii).Bank
                        newRow("OrganizationBankKPP") = myCards(ii).BankKPP
                        newRow("OrganizationBankBIK") = myCards(ii).BankBIK
                        newRow("OrganizationBankRS") = myCards(ii).BankRS
                        newRow("OrganizationBankKS") = myCards(ii).BankKS
                        newRow("OrganizationBankSWIFT") = myCards(ii).SWIFT
                        newRow("OrganizationBankIBAN") = myCards(ii).IBAN
                        newRow("OrganizationCode") = myCards(ii).Code

                    End If

                Next
                ' Rows.Add sits outside the search loop, so each selected item adds exactly one
                ' row, however many cards matched.
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        ElseIf myType = "Contact" Then
            ' This branch has the same shape as the organization branch: a fresh DataSet, a
            ' caption row at row 0, then one row per selected organization. Here the rows are
            ' filled from myContacts instead of myCards.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ContactID")
            myTable.Tables("DataSet").Columns.Add("ContactName")
            myTable.Tables("DataSet").Columns.Add("ContactMiddleName")
            myTable.Tables("DataSet").Columns.Add("ContactSurname")
            myTable.Tables("DataSet").Columns.Add("ContactRank")
            myTable.Tables("DataSet").Columns.Add("ContactDepartment")
            myTable.Tables("DataSet").Columns.Add("ContactPhone")
            myTable.Tables("DataSet").Columns.Add("ContactEmail")
            myTable.Tables("DataSet").Columns.Add("ContactICQ")
            myTable.Tables("DataSet").Columns.Add("ContactSkype")
            myTable.Tables("DataSet").Columns.Add("ContactJabber")
            myTable.Tables("DataSet").Columns.Add("ContactSite")
            myTable.Tables("DataSet").Columns.Add("ContactOrganizationID")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ContactID") = "№"
            newRow("ContactName") = "Имя"
            newRow("ContactMiddleName") = "Отчество"
            newRow("ContactSurname") = "Фамилия"
            newRow("ContactRank") = "Должность"
            newRow("ContactDepartment") = "Отдел"
            newRow("ContactPhone") = "Телефон"
            newRow("ContactEmail") = "E-mail"
            newRow("ContactICQ") = "ICQ"
            newRow("ContactSkype") = "Skype"
            newRow("ContactJabber") = "Jabber"
            newRow("ContactSite") = "Сайт"
            newRow("ContactOrganizationID") = "№ организации"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Contacts are listed per selected organization, matched by OrganizationID, with one
            ' row per organization. With several contacts, each overwrites the previous one, so
            ' the row holds the last match in myContacts. With none, the row is empty.
            For Each i In frmMain.lstOrganizationCards.SelectedIndices
                Dim ii As Integer

                newRow = myTable.Tables("DataSet").NewRow()

                For ii = 0 To myContacts.Count - 1
                    ' Both sides are text: the contact's OrganizationID through ToString, and
                    ' column 0 of the organization list. A match therefore needs identical
                    ' strings.
                    If myContacts(ii).OrganizationID.ToString = frmMain.lstOrganizationCards.Items(i).SubItems(0).Text Then
                        newRow("ContactID") = myContacts(ii).ID.ToString
                        newRow("ContactName") = myContacts(ii).Name
                        newRow("ContactMiddleName") = myContacts(ii).MiddleName
                        newRow("ContactSurname") = myContacts(ii).Surname
                        newRow("ContactRank") = myContacts(ii).Rank
                        newRow("ContactDepartment") = myContacts(ii).Department
                        newRow("ContactPhone") = myContacts(ii).Phone
                        newRow("ContactEmail") = myContacts(ii).Email
                        newRow("ContactICQ") = myContacts(ii).ICQ
                        newRow("ContactSkype") = myContacts(ii).Skype
                        newRow("ContactJabber") = myContacts(ii).Jabber
                        newRow("ContactSite") = myContacts(ii).Site
                        ' OrganizationID is assigned without ToString, unlike ContactID. The
                        ' column is a string column, so the row holds the value's text form either
                        ' way.
                        newRow("ContactOrganizationID") = myContacts(ii).OrganizationID
                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        ElseIf myType = "PrivatePerson" Then

            ' This branch builds the same column layout as the contact branch under PrivatePerson
            ' names. A template for this type therefore reads contact fields through these names.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonID")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonName")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonMiddleName")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonSurname")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonRank")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonDepartment")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonPhone")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonEmail")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonICQ")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonSkype")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonJabber")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonSite")
            myTable.Tables("DataSet").Columns.Add("PrivatePersonOrganizationID")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("PrivatePersonID") = "№"
            newRow("PrivatePersonName") = "Имя"
            newRow("PrivatePersonMiddleName") = "Отчество"
            newRow("PrivatePersonSurname") = "Фамилия"
            newRow("PrivatePersonRank") = "Должность"
            newRow("PrivatePersonDepartment") = "Отдел"
            newRow("PrivatePersonPhone") = "Телефон"
            newRow("PrivatePersonEmail") = "E-mail"
            newRow("PrivatePersonICQ") = "ICQ"
            newRow("PrivatePersonSkype") = "Skype"
            newRow("PrivatePersonJabber") = "Jabber"
            newRow("PrivatePersonSite") = "Сайт"
            newRow("PrivatePersonOrganizationID") = "№ организации"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Private persons are selected in their own list but matched against contacts by
            ' OrganizationID. The same one-row-per-selection rule applies.
            For Each i In frmMain.lstPrivatePersonCards.SelectedIndices
                Dim ii As Integer

                newRow = myTable.Tables("DataSet").NewRow()

                For ii = 0 To myContacts.Count - 1
                    ' The list here is lstPrivatePersonCards, but the value compared is still the
                    ' contact's OrganizationID text, not the contact's own ID.
                    If myContacts(ii).OrganizationID.ToString = frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text Then
                        newRow("PrivatePersonID") = myContacts(ii).ID.ToString
                        newRow("PrivatePersonName") = myContacts(ii).Name
                        newRow("PrivatePersonMiddleName") = myContacts(ii).MiddleName
                        newRow("PrivatePersonSurname") = myContacts(ii).Surname
                        newRow("PrivatePersonRank") = myContacts(ii).Rank
                        newRow("PrivatePersonDepartment") = myContacts(ii).Department
                        newRow("PrivatePersonPhone") = myContacts(ii).Phone
                        newRow("PrivatePersonEmail") = myContacts(ii).Email
                        newRow("PrivatePersonICQ") = myContacts(ii).ICQ
                        newRow("PrivatePersonSkype") = myContacts(ii).Skype
                        newRow("PrivatePersonJabber") = myContacts(ii).Jabber
                        newRow("PrivatePersonSite") = myContacts(ii).Site
                        newRow("PrivatePersonOrganizationID") = myContacts(ii).OrganizationID
                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        ElseIf myType = "Good" Then
            ' The Good branch lists the selected goods with their cost price and sale price. Each
            ' price is also shown with VAT added at the company rate in myOrganizationCredits.NDS.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("GoodID")
            myTable.Tables("DataSet").Columns.Add("GoodName")
            myTable.Tables("DataSet").Columns.Add("GoodPrice")
            myTable.Tables("DataSet").Columns.Add("GoodPriceWithNDS")
            myTable.Tables("DataSet").Columns.Add("GoodSellPrice")
            myTable.Tables("DataSet").Columns.Add("GoodSellPriceWithNDS")
            myTable.Tables("DataSet").Columns.Add("GoodDimension")
            myTable.Tables("DataSet").Columns.Add("GoodType")
            myTable.Tables("DataSet").Columns.Add("GoodProvider")
            myTable.Tables("DataSet").Columns.Add("GoodQuantity")
            myTable.Tables("DataSet").Columns.Add("GoodURL")
            myTable.Tables("DataSet").Columns.Add("GoodStore")
            myTable.Tables("DataSet").Columns.Add("GoodArtikel")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("GoodID") = "№"
            newRow("GoodName") = "Наименование"
            newRow("GoodPrice") = "Себестоимость"
            newRow("GoodPriceWithNDS") = "Себестоимость с НДС"
            newRow("GoodSellPrice") = "Цена продажи"
            newRow("GoodSellPriceWithNDS") = "Цена продажи с НДС"
            newRow("GoodDimension") = "Размерность"
            newRow("GoodType") = "Группа"
            newRow("GoodProvider") = "Поставщик"
            newRow("GoodQuantity") = "Количество"
            newRow("GoodURL") = "URL"
            newRow("GoodStore") = "Филиал"
            newRow("GoodArtikel") = "Артикул"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Goods are selected in frmMainStore, not frmMain.
            For Each i In frmMainStore.lstGoods.SelectedIndices

                newRow = myTable.Tables("DataSet").NewRow()

                Dim ii As Integer

                For ii = 0 To myGoods.Count - 1

                    ' The good is found by comparing its ID text with column 0 of lstGoods, and
                    ' every good is checked. A duplicate ID leaves the last good's values in the
                    ' row, and no match leaves the row blank.
                    If myGoods(ii).ID.ToString = frmMainStore.lstGoods.Items(i).SubItems(0).Text Then

                        newRow("GoodID") = myGoods(ii).ID.ToString
                        newRow("GoodName") = myGoods(ii).Name
                        ' Price and SellPrice are copied as stored, while the two WithNDS columns
                        ' are recomputed from them. The plain price and the VAT price can
                        ' therefore differ in form, for example "100.00" next to "120".
                        newRow("GoodPrice") = myGoods(ii).Price
                        ' Price with VAT = price + price × NDS / 100. Example: Price "100", NDS 20
                        ' → 120. Val reads only "." as the decimal separator and stops at the
                        ' first character it cannot read, so "99,90" counts as 99. ToString
                        ' formats the result with the current culture.
                        newRow("GoodPriceWithNDS") = (Val(myGoods(ii).Price) + Val(myGoods(ii).Price) * myOrganizationCredits.NDS / 100).ToString
                        newRow("GoodSellPrice") = myGoods(ii).SellPrice
                        ' Same rule as the cost price. Example: SellPrice "150", NDS 20 → 180.
                        newRow("GoodSellPriceWithNDS") = (Val(myGoods(ii).SellPrice) + Val(myGoods(ii).SellPrice) * myOrganizationCredits.NDS / 100).ToString
                        newRow("GoodDimension") = myGoods(ii).Dimension
                        newRow("GoodType") = myGoods(ii).Type
                        newRow("GoodProvider") = myGoods(ii).Provider
                        newRow("GoodQuantity") = myGoods(ii).Quantity
                        newRow("GoodURL") = myGoods(ii).URL
                        newRow("GoodStore") = myGoods(ii).Store
                        newRow("GoodArtikel") = myGoods(ii).Artikel

                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        ElseIf myType = "Service" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ServiceID")
            myTable.Tables("DataSet").Columns.Add("ServiceName")
            myTable.Tables("DataSet").Columns.Add("ServicePrice")
            myTable.Tables("DataSet").Columns.Add("ServiceTime")
            myTable.Tables("DataSet").Columns.Add("ServiceType")
            myTable.Tables("DataSet").Columns.Add("ServiceStore")
            myTable.Tables("DataSet").Columns.Add("ServiceResources")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ServiceID") = "№"
            newRow("ServiceName") = "Наименование"
            newRow("ServicePrice") = "Цена продажи"
            newRow("ServiceTime") = "Время (мин.)"
            newRow("ServiceType") = "Группа"
            newRow("ServiceStore") = "Филиал"
            newRow("ServiceResources") = "Ресурсы"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            For Each i In frmMain.lstServices.SelectedIndices

                newRow = myTable.Tables("DataSet").NewRow()

                Dim ii As Integer

                For ii = 0 To myServices.Count - 1

                    If myServices(ii).ID.ToString = frmMain.lstServices.Items(i).SubItems(0).Text Then
                        newRow("ServiceID") = myServices(ii).ID.ToString
                        newRow("ServiceName") = myServices(ii).Name
                        newRow("ServicePrice") = myServices(ii).Price
                        newRow("ServiceTime") = myServices(ii).Time
                        newRow("ServiceType") = myServices(ii).Type
                        newRow("ServiceStore") = myServices(ii).Store
                        newRow("ServiceResources") = myServices(ii).Resources
                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        ElseIf myType = "GoodSell" Then
            ' The GoodSell branch joins each selected sale line with the employee who made it. It
            ' has 13 sale columns followed by 13 employee columns.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("GoodSellOrganizationID")
            myTable.Tables("DataSet").Columns.Add("GoodSellID")
            myTable.Tables("DataSet").Columns.Add("GoodSellGoodID")
            myTable.Tables("DataSet").Columns.Add("GoodSellName")
            myTable.Tables("DataSet").Columns.Add("GoodSellPrice")
            myTable.Tables("DataSet").Columns.Add("GoodSellDimension")
            myTable.Tables("DataSet").Columns.Add("GoodSellType")
            myTable.Tables("DataSet").Columns.Add("GoodSellProvider")
            myTable.Tables("DataSet").Columns.Add("GoodSellQuantity")
            myTable.Tables("DataSet").Columns.Add("GoodSellURL")
            myTable.Tables("DataSet").Columns.Add("GoodSellDateTime")
            myTable.Tables("DataSet").Columns.Add("GoodSellComment")
            myTable.Tables("DataSet").Columns.Add("GoodSellStore")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeID")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeName")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeMiddleName")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeSurname")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeDepartment")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeePost")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeePhone")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeEmail")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeICQ")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeSkype")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeJabber")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeComment")
            myTable.Tables("DataSet").Columns.Add("GoodSellEmployeeStore")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("GoodSellOrganizationID") = "№ организации"
            newRow("GoodSellID") = "№ продажи"
            newRow("GoodSellGoodID") = "№ товара"
            newRow("GoodSellName") = "Наименование"
            newRow("GoodSellPrice") = "Цена продажи"
            newRow("GoodSellDimension") = "Размерность"
            newRow("GoodSellType") = "Группа"
            newRow("GoodSellProvider") = "Поставщик"
            newRow("GoodSellQuantity") = "Количество"
            newRow("GoodSellURL") = "URL"
            newRow("GoodSellDateTime") = "Дата и время"
            newRow("GoodSellComment") = "Комментарий"
            newRow("GoodSellStore") = "Филиал"
            newRow("GoodSellEmployeeID") = "№ сотрудника"
            newRow("GoodSellEmployeeName") = "Имя"
            newRow("GoodSellEmployeeMiddleName") = "Отчество"
            newRow("GoodSellEmployeeSurname") = "Фамилия"
            newRow("GoodSellEmployeeDepartment") = "Филиал"
            newRow("GoodSellEmployeePost") = "Должность"
            newRow("GoodSellEmployeePhone") = "Телефон"
            newRow("GoodSellEmployeeEmail") = "E-mail"
            newRow("GoodSellEmployeeICQ") = "ICQ"
            newRow("GoodSellEmployeeSkype") = "Skype"
            newRow("GoodSellEmployeeJabber") = "Jabber"
            newRow("GoodSellEmployeeComment") = "Комментарий"
            newRow("GoodSellEmployeeStore") = "Филиал"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            For Each i In frmMain.lstSells.SelectedIndices

                newRow = myTable.Tables("DataSet").NewRow()

                Dim ii As Integer

                For ii = 0 To mySells.Count - 1

                    ' A sale ID is shared by all goods of that sale, so the name in column 3 is
                    ' also compared to pick out the one line that was selected.
                    If mySells(ii).ID.ToString = frmMain.lstSells.Items(i).SubItems(0).Text And mySells(ii).Name = frmMain.lstSells.Items(i).SubItems(3).Text Then

                        ' Once a sale line matches, its values are written. The employee search
                        ' below runs only inside this match, so employee columns are filled only
                        ' for a matched sale line.
                        newRow("GoodSellOrganizationID") = mySells(ii).OrganizationID.ToString
                        newRow("GoodSellID") = mySells(ii).ID.ToString
                        newRow("GoodSellGoodID") = mySells(ii).GoodID.ToString
                        newRow("GoodSellName") = mySells(ii).Name
                        newRow("GoodSellPrice") = mySells(ii).Price
                        newRow("GoodSellDimension") = mySells(ii).Dimension
                        newRow("GoodSellType") = mySells(ii).Type
                        newRow("GoodSellProvider") = mySells(ii).Provider
                        newRow("GoodSellQuantity") = mySells(ii).Quantity
                        newRow("GoodSellURL") = mySells(ii).URL
                        newRow("GoodSellDateTime") = mySells(ii).DateTime
                        newRow("GoodSellComment") = mySells(ii).Comment
                        newRow("GoodSellStore") = mySells(ii).Store

                        Dim iii As Integer
                        ' The employee is looked up by ID text. When no staff record matches, the
                        ' employee columns stay empty; when several match, the last one fills
                        ' them.
                        For iii = 0 To myStaff.Count - 1

                            ' Both IDs are compared as text through ToString, so two numeric IDs
                            ' of equal value match.
                            If myStaff(iii).ID.ToString = mySells(ii).EmployeeID.ToString Then
                                ' The staff ID is assigned without ToString, and the string column
                                ' holds its text form.
                                newRow("GoodSellEmployeeID") = myStaff(iii).ID
                                newRow("GoodSellEmployeeName") = myStaff(iii).Name
                                newRow("GoodSellEmployeeMiddleName") = myStaff(iii).MiddleName
                                newRow("GoodSellEmployeeSurname") = myStaff(iii).Surname
                                newRow("GoodSellEmployeeDepartment") = myStaff(iii).Department
                                newRow("GoodSellEmployeePost") = myStaff(iii).Post
                                newRow("GoodSellEmployeePhone") = myStaff(iii).Phone
                                newRow("GoodSellEmployeeEmail") = myStaff(iii).Email
                                newRow("GoodSellEmployeeICQ") = myStaff(iii).ICQ
                                newRow("GoodSellEmployeeSkype") = myStaff(iii).Skype
                                newRow("GoodSellEmployeeJabber") = myStaff(iii).Jabber
                                newRow("GoodSellEmployeeComment") = myStaff(iii).Comment
                                newRow("GoodSellEmployeeStore") = myStaff(iii).Store
                            End If
                        Next iii

                    End If
                Next
                ' One row per selected sale line is added here. This happens even when no sale
                ' line matched and all 26 columns are empty.
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
        End If


        ' These are separate If blocks, but myType holds one value, so at most one of them builds
        ' the table.
        If myType = "ServiceSell" Then

            ' The ServiceSell branch mirrors GoodSell: 10 sale columns, then the same 13 employee
            ' columns, filled from myServiceSells and myStaff.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ServiceSellOrganizationID")
            myTable.Tables("DataSet").Columns.Add("ServiceSellID")
            myTable.Tables("DataSet").Columns.Add("ServiceSellName")
            myTable.Tables("DataSet").Columns.Add("ServiceSellPrice")
            myTable.Tables("DataSet").Columns.Add("ServiceSellType")
            myTable.Tables("DataSet").Columns.Add("ServiceSellResources")
            myTable.Tables("DataSet").Columns.Add("ServiceSellQuantity")
            myTable.Tables("DataSet").Columns.Add("ServiceSellDateTime")
            myTable.Tables("DataSet").Columns.Add("ServiceSellComment")
            myTable.Tables("DataSet").Columns.Add("ServiceSellStore")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeID")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeName")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeMiddleName")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeSurname")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeDepartment")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeePost")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeePhone")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeEmail")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeICQ")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeSkype")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeJabber")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeComment")
            myTable.Tables("DataSet").Columns.Add("ServiceSellEmployeeStore")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ServiceSellOrganizationID") = "№ организации"
            newRow("ServiceSellID") = "№ продажи"
            newRow("ServiceSellName") = "Наименование"
            newRow("ServiceSellPrice") = "Цена продажи"
            newRow("ServiceSellType") = "Группа"
            newRow("ServiceSellResources") = "Ресурсы"
            newRow("ServiceSellQuantity") = "Количество"
            newRow("ServiceSellDateTime") = "Дата и время"
            newRow("ServiceSellComment") = "Комментарий"
            newRow("ServiceSellStore") = "Филиал"
            newRow("ServiceSellEmployeeID") = "№ сотрудника"
            newRow("ServiceSellEmployeeName") = "Имя"
            newRow("ServiceSellEmployeeMiddleName") = "Отчество"
            newRow("ServiceSellEmployeeSurname") = "Фамилия"
            newRow("ServiceSellEmployeeDepartment") = "Филиал"
            newRow("ServiceSellEmployeePost") = "Должность"
            newRow("ServiceSellEmployeePhone") = "Телефон"
            newRow("ServiceSellEmployeeEmail") = "E-mail"
            newRow("ServiceSellEmployeeICQ") = "ICQ"
            newRow("ServiceSellEmployeeSkype") = "Skype"
            newRow("ServiceSellEmployeeJabber") = "Jabber"
            newRow("ServiceSellEmployeeComment") = "Комментарий"
            newRow("ServiceSellEmployeeStore") = "Филиал"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Selections come from lstServiceSells. As for goods sales, each one is matched by
            ' sale ID in column 0 and service name in column 3, because one ID covers several
            ' services.
            For Each i In frmMain.lstServiceSells.SelectedIndices

                newRow = myTable.Tables("DataSet").NewRow()

                Dim ii As Integer

                For ii = 0 To myServiceSells.Count - 1

                    If myServiceSells(ii).ID.ToString = frmMain.lstServiceSells.Items(i).SubItems(0).Text And myServiceSells(ii).Name = frmMain.lstServiceSells.Items(i).SubItems(3).Text Then

                        newRow("ServiceSellOrganizationID") = myServiceSells(ii).OrganizationID.ToString
                        newRow("ServiceSellID") = myServiceSells(ii).ID.ToString
                        newRow("ServiceSellName") = myServiceSells(ii).Name
                        newRow("ServiceSellPrice") = myServiceSells(ii).Price
                        newRow("ServiceSellType") = myServiceSells(ii).Type
                        newRow("ServiceSellResources") = myServiceSells(ii).Resources
                        newRow("ServiceSellQuantity") = myServiceSells(ii).Quantity
                        newRow("ServiceSellDateTime") = myServiceSells(ii).DateTime
                        newRow("ServiceSellComment") = myServiceSells(ii).Comment
                        newRow("ServiceSellStore") = myServiceSells(ii).Store

                        Dim iii As Integer
                        ' The employee lookup works as in the goods-sale branch. IDs are compared
                        ' as text, the loop does not exit early so the last match wins, and the
                        ' columns stay empty when nothing matches.
                        For iii = 0 To myStaff.Count - 1

                            If myStaff(iii).ID.ToString = myServiceSells(ii).EmployeeID.ToString Then

                                newRow("ServiceSellEmployeeID") = myStaff(iii).ID
                                newRow("ServiceSellEmployeeName") = myStaff(iii).Name
                                newRow("ServiceSellEmployeeMiddleName") = myStaff(iii).MiddleName
                                newRow("ServiceSellEmployeeSurname") = myStaff(iii).Surname
                                newRow("ServiceSellEmployeeDepartment") = myStaff(iii).Department
                                newRow("ServiceSellEmployeePost") = myStaff(iii).Post
                                newRow("ServiceSellEmployeePhone") = myStaff(iii).Phone
                                newRow("ServiceSellEmployeeEmail") = myStaff(iii).Email
                                newRow("ServiceSellEmployeeICQ") = myStaff(iii).ICQ
                                newRow("ServiceSellEmployeeSkype") = myStaff(iii).Skype
                                newRow("ServiceSellEmployeeJabber") = myStaff(iii).Jabber
                                newRow("ServiceSellEmployeeComment") = myStaff(iii).Comment
                                newRow("ServiceSellEmployeeStore") = myStaff(iii).Store

                            End If
                        Next
                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next


        End If

        ' The Staff branch prints every employee together with that employee's reward settings.
        ' The caption row also labels four reward columns: fixed and percent rewards, for goods
        ' and for services.
        If myType = "Staff" Then
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("StaffID")
            myTable.Tables("DataSet").Columns.Add("StaffSurname")
            myTable.Tables("DataSet").Columns.Add("StaffName")
            myTable.Tables("DataSet").Columns.Add("StaffMiddleName")
            myTable.Tables("DataSet").Columns.Add("StaffDepartment")
            myTable.Tables("DataSet").Columns.Add("StaffPost")
            myTable.Tables("DataSet").Columns.Add("StaffPhone")
            myTable.Tables("DataSet").Columns.Add("StaffEmail")
            myTable.Tables("DataSet").Columns.Add("StaffICQ")
            myTable.Tables("DataSet").Columns.Add("StaffSkype")
            myTable.Tables("DataSet").Columns.Add("StaffJabber")
            myTable.Tables("DataSet").Columns.Add("StaffComment")
            myTable.Tables("DataSet").Columns.Add("StaffStore")

            ' The four reward columns are filled from myStaffReward, a separate list, by employee
            ' ID. They are not part of the staff record itself.
            myTable.Tables("DataSet").Columns.Add("StaffGoodsFixedReward")
            myTable.Tables("DataSet").Columns.Add("StaffGoodsPercentReward")

            myTable.Tables("DataSet").Columns.Add("StaffServicesFixedReward")
            myTable.Tables("DataSet").Columns.Add("StaffServicesPercentReward")


            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("StaffID") = "№ сотрудника"
            newRow("StaffSurname") = "Фамилия"
            newRow("StaffName") = "Имя"
            newRow("StaffMiddleName") = "Отчество"
            newRow("StaffDepartment") = "Филиал"
            newRow("StaffPost") = "Должность"
            newRow("StaffPhone") = "Телефон"
            newRow("StaffEmail") = "E-mail"
            newRow("StaffICQ") = "ICQ"
            newRow("StaffSkype") = "Skype"
            newRow("StaffJabber") = "Jabber"
            newRow("StaffComment") = "Комментарий"
            newRow("StaffStore") = "Филиал"
            newRow("StaffGoodsFixedReward") = "Фиксированное вознаграждение за продажу товара"
            newRow("StaffGoodsPercentReward") = "Процентное вознаграждение за продажу товара"
            newRow("StaffServicesFixedReward") = "Фиксированное вознаграждение за продажу услуги"
            newRow("StaffServicesPercentReward") = "Процентное вознаграждение за продажу услуги"



            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim ii As Integer
            ' This report ignores the selection and lists every employee.
            For ii = 0 To myStaff.Count - 1
                ' Values are assigned by column name, so the assignments below need not follow the
                ' column order above, where surname comes before name.
                newRow = myTable.Tables("DataSet").NewRow()

                newRow("StaffID") = myStaff(ii).ID
                newRow("StaffName") = myStaff(ii).Name
                newRow("StaffMiddleName") = myStaff(ii).MiddleName
                newRow("StaffSurname") = myStaff(ii).Surname
                newRow("StaffDepartment") = myStaff(ii).Department
                newRow("StaffPost") = myStaff(ii).Post
                newRow("StaffPhone") = myStaff(ii).Phone
                newRow("StaffEmail") = myStaff(ii).Email
                newRow("StaffICQ") = myStaff(ii).ICQ
                newRow("StaffSkype") = myStaff(ii).Skype
                newRow("StaffJabber") = myStaff(ii).Jabber
                newRow("StaffComment") = myStaff(ii).Comment
                newRow("StaffStore") = myStaff(ii).Store

                Dim iii As Integer
                ' The reward columns stay empty for an employee without a reward record. With
                ' several records, the last one fills them.
                For iii = 0 To myStaffReward.Count - 1
                    ' Unlike the sales lookups, this compares the two IDs directly rather than as
                    ' text.
                    If myStaffReward(iii).EmployeeID = myStaff(ii).ID Then

                        newRow("StaffGoodsFixedReward") = myStaffReward(iii).GoodsFixedReward
                        newRow("StaffGoodsPercentReward") = myStaffReward(iii).GoodsPercentReward
                        newRow("StaffServicesFixedReward") = myStaffReward(iii).ServicesFixedReward
                        newRow("StaffServicesPercentReward") = myStaffReward(iii).ServicesPercentReward

                    End If
                Next
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next ii

        End If

        ' The Discount branch lists every discount with the name of the good or service it applies
        ' to, looked up by ID.
        If myType = "Discount" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("DiscountID")
            myTable.Tables("DataSet").Columns.Add("DiscountGoodOrService")
            myTable.Tables("DataSet").Columns.Add("DiscountGoodOrServiceID")
            myTable.Tables("DataSet").Columns.Add("DiscountValue")
            myTable.Tables("DataSet").Columns.Add("DiscountAmount")
            myTable.Tables("DataSet").Columns.Add("DiscountStartDate")
            myTable.Tables("DataSet").Columns.Add("DiscountEndDate")
            myTable.Tables("DataSet").Columns.Add("DiscountGoodOrServiceName")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("DiscountID") = "№"
            newRow("DiscountGoodOrService") = "Тип"
            newRow("DiscountGoodOrServiceID") = "№ товара или услуги"
            newRow("DiscountValue") = "Значение"
            newRow("DiscountAmount") = "Количество"
            newRow("DiscountStartDate") = "Начало"
            newRow("DiscountEndDate") = "Конец"
            newRow("DiscountGoodOrServiceName") = "Наименование"

            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim ii As Integer
            ' Every discount is listed, not a selection.
            For ii = 0 To myDiscounts.Count - 1
                newRow = myTable.Tables("DataSet").NewRow()

                ' ID, type, target ID, value, amount and both dates are copied as stored. The
                ' dates are not reformatted here.
                newRow("DiscountID") = myDiscounts(ii).ID
                newRow("DiscountGoodOrService") = myDiscounts(ii).ProductOrService
                newRow("DiscountGoodOrServiceID") = myDiscounts(ii).ProductOrServiceID
                newRow("DiscountValue") = myDiscounts(ii).Discount
                newRow("DiscountAmount") = myDiscounts(ii).Amount
                newRow("DiscountStartDate") = myDiscounts(ii).StartDate
                newRow("DiscountEndDate") = myDiscounts(ii).EndDate

                ' "Goods" looks the name up among goods; any other value looks it up among
                ' services. The first ID match wins, and no match leaves the name empty.
                If myDiscounts(ii).ProductOrService = "Goods" Then
                    Dim iii As Integer
                    For iii = 0 To myGoods.Count - 1

                        ' The two IDs are compared directly, not as text.
                        If myDiscounts(ii).ProductOrServiceID = myGoods(iii).ID Then
                            newRow("DiscountGoodOrServiceName") = myGoods(iii).Name
                            Exit For
                        End If

                    Next iii
                Else
                    Dim iii As Integer
                    For iii = 0 To myServices.Count - 1

                        If myDiscounts(ii).ProductOrServiceID = myServices(iii).ID Then
                            newRow("DiscountGoodOrServiceName") = myServices(iii).Name
                            Exit For
                        End If

                    Next iii
                End If
                ' Each discount adds one row, whether or not its name was found.
                myTable.Tables("DataSet").Rows.Add(newRow)

            Next
        End If

        ' PrintMyReport receives the DataSet, both arrays, and Not isPrintNeeded, the negation of
        ' a flag this sub reads but does not set. selectedReport is passed on unchanged, ".frx"
        ' ending included.
        PrintMyReport(myTable, fieldsToText, fieldsText, Not isPrintNeeded, selectedReport)
    End Sub

    ''' <summary>
    ''' Builds the data for the built-in reports, chosen by exact file name. Blocks that need header
    ''' fields enlarge the pair arrays with ReDim Preserve. A name not listed prints an empty
    ''' DataSet with one unset field pair.
    ''' </summary>
    Public Sub GenerateReport(ByVal selectedReport As String)
        ' One entry each. Blocks with no header fields set both to "" so the pair is blank rather
        ' than unset.
        Dim fieldsToText(0) As String, fieldsText(0) As String
        ' If the report name matches no block below, this empty DataSet is what PrintReport
        ' receives.
        Dim myTable As New DataSet

        ' Each block below tests selectedReport on its own. Only one name can match, so at most
        ' one block builds the table, and that block decides the field pairs.
        If selectedReport = "OrganizationList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("OrganizationName")
            myTable.Tables("DataSet").Columns.Add("Address")
            myTable.Tables("DataSet").Columns.Add("Comment")
            myTable.Tables("DataSet").Columns.Add("Group")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("OrganizationName") = "Наименование организации"
            newRow("Address") = "Адрес"
            newRow("Comment") = "Комментарий"
            newRow("Group") = "Группа"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' This list is built from the text the list view shows, not from myCards. The printed
            ' values are therefore exactly as displayed.
            For Each i In frmMain.lstOrganizationCards.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                ' Subitems 0 to 3 are read without a guard. An item with fewer than four subitems
                ' throws here, unlike subitem 4 below.
                newRow("ID") = frmMain.lstOrganizationCards.Items(i).SubItems(0).Text
                newRow("OrganizationName") = frmMain.lstOrganizationCards.Items(i).SubItems(1).Text
                newRow("Address") = frmMain.lstOrganizationCards.Items(i).SubItems(2).Text
                newRow("Comment") = frmMain.lstOrganizationCards.Items(i).SubItems(3).Text

                ' The item may have fewer than five subitems. The out-of-range exception is
                ' swallowed, and Group stays empty for that row.
                Try
                    newRow("Group") = frmMain.lstOrganizationCards.Items(i).SubItems(4).Text
                Catch ex As Exception
                End Try

                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            ' Setting the single pair to empty strings gives PrintReport one pair with empty text
            ' instead of a Nothing entry.
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' Here the column named OrganizationName holds the full name from column 1, as its caption
        ' "Ф.И.О." shows. The column name is shared with the organization list.
        If selectedReport = "PrivatePersonList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("OrganizationName")
            myTable.Tables("DataSet").Columns.Add("Phone")
            myTable.Tables("DataSet").Columns.Add("Comment")
            myTable.Tables("DataSet").Columns.Add("Group")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("OrganizationName") = "Ф.И.О."
            newRow("Phone") = "Телефон"
            newRow("Comment") = "Комментарий"
            newRow("Group") = "Группа"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            For Each i In frmMain.lstPrivatePersonCards.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstPrivatePersonCards.Items(i).SubItems(0).Text
                newRow("OrganizationName") = frmMain.lstPrivatePersonCards.Items(i).SubItems(1).Text
                newRow("Phone") = frmMain.lstPrivatePersonCards.Items(i).SubItems(2).Text
                newRow("Comment") = frmMain.lstPrivatePersonCards.Items(i).SubItems(3).Text

                ' As in the organization list, a missing fifth subitem leaves Group empty instead
                ' of failing.
                Try
                    newRow("Group") = frmMain.lstPrivatePersonCards.Items(i).SubItems(4).Text
                Catch ex As Exception
                End Try

                myTable.Tables("DataSet").Rows.Add(newRow)

            Next
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' Table rows are the contacts of each selected organization. The card's own details go
        ' into the field pairs instead.
        If selectedReport = "OrganizationCard.frx" Then

            ' The table holds one row per contact of the selected organizations: ID, full name,
            ' rank, department and six contact columns.
            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("FIO")
            myTable.Tables("DataSet").Columns.Add("Rank")
            myTable.Tables("DataSet").Columns.Add("Department")
            myTable.Tables("DataSet").Columns.Add("Phone")
            myTable.Tables("DataSet").Columns.Add("Email")
            myTable.Tables("DataSet").Columns.Add("ICQ")
            myTable.Tables("DataSet").Columns.Add("Skype")
            myTable.Tables("DataSet").Columns.Add("Jabber")
            myTable.Tables("DataSet").Columns.Add("Site")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("FIO") = "Ф.И.О."
            newRow("Rank") = "Должность"
            newRow("Department") = "Отдел"
            newRow("Phone") = "Контакты"
            newRow("Email") = ""
            newRow("ICQ") = ""
            newRow("Skype") = ""
            newRow("Jabber") = ""
            newRow("Site") = ""
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Each selected organization adds its contacts to the table. If a card matches, it
            ' also puts its details into the field pairs.
            For Each i In frmMain.lstOrganizationCards.SelectedIndices
                Dim iii As Integer
                Dim contactOrgID As Integer
                ' Val reads the leading number of the ID text. Text that does not start with a
                ' digit gives 0, which then matches only contacts and cards whose ID is 0.
                contactOrgID = Val(frmMain.lstOrganizationCards.Items(i).SubItems(0).Text)

                Dim ii As Integer
                ' Here every matching contact gets its own row, unlike GenerateMyReport, where
                ' several contacts overwrite one row. An organization with no contacts adds no
                ' rows.
                For ii = 0 To myContacts.Count - 1
                    If contactOrgID = myContacts.Item(ii).OrganizationID Then

                        newRow = myTable.Tables("DataSet").NewRow()

                        With myContacts.Item(ii)
                            ' ID is assigned as stored, and the string column holds its text form.
                            newRow("ID") = .ID
                            ' The full name is built surname first: surname, name, middle name,
                            ' separated by spaces.
                            newRow("FIO") = .Surname + " " + .Name + " " + .MiddleName
                            newRow("Rank") = .Rank
                            newRow("Department") = .Department
                            ' Every contact field except the site ends with a line break, so the
                            ' six values stack into one block under the single "Контакты" header
                            ' cell. The other header cells stay blank.
                            newRow("Phone") = "Тел.: " + .Phone + vbNewLine
                            newRow("Email") = "E-mail: " + .Email + vbNewLine
                            newRow("ICQ") = "ICQ: " + .ICQ + vbNewLine
                            newRow("Skype") = "Skype: " + .Skype + vbNewLine
                            newRow("Jabber") = "Jabber: " + .Jabber + vbNewLine
                            newRow("Site") = "Сайт: " + .Site
                            myTable.Tables("DataSet").Rows.Add(newRow)
                        End With
                    End If
                Next ii

                ' The card search runs after the contact search. It compares the numeric
                ' contactOrgID with each card's ID and does not stop at the first match.
                For iii = 0 To myCards.Count - 1
                    If contactOrgID = myCards.Item(iii).ID Then
                        ' The field pairs grow to 20 entries only when a card matches. With
                        ' several organizations selected, the contacts of all of them go into the
                        ' table. These fields are overwritten, though, and end with the last
                        ' matched organization.
                        ReDim Preserve fieldsToText(19), fieldsText(19)
                        With myCards.Item(iii)

                            Dim addressArr() As String
                            ' The stored address is '#'-separated. The assignments below read at
                            ' least seven parts in the order city, street, house, office, index,
                            ' region, state. An address with fewer parts throws
                            ' IndexOutOfRangeException.
                            addressArr = Split(.Address, "#")

                            fieldsToText(0) = "Address"
                            ' The full address line turns each '#' into ", " and then trims
                            ' trailing commas and spaces. Example: "City#Street#5####" becomes
                            ' "City, Street, 5, , , , " and then "City, Street, 5". Empty middle
                            ' parts are kept, so "City##5" becomes "City, , 5".
                            fieldsText(0) = .Address.Replace("#", ", ").TrimEnd(","c, " "c)
                            fieldsToText(1) = "Address.Address_City"
                            fieldsText(1) = addressArr(0)
                            ' The pair order is not the array order. House reads part 2 and Street
                            ' reads part 1, and below State reads part 6 while Region reads part
                            ' 5. The names, not the index positions, tell the template which value
                            ' is which.
                            fieldsToText(2) = "Address.Address_House"
                            fieldsText(2) = addressArr(2)
                            fieldsToText(3) = "Address.Address_Street"
                            fieldsText(3) = addressArr(1)
                            fieldsToText(4) = "Address.Address_Office"
                            fieldsText(4) = addressArr(3)
                            fieldsToText(5) = "Address.Address_Index"
                            fieldsText(5) = addressArr(4)
                            fieldsToText(6) = "Address.Address_State"
                            fieldsText(6) = addressArr(6)
                            fieldsToText(7) = "Address.Address_Region"
                            fieldsText(7) = addressArr(5)
                            fieldsToText(8) = "Comment"
                            fieldsText(8) = .Comment
                            fieldsToText(9) = "Group"
                            fieldsText(9) = .Group
                            fieldsToText(10) = "Discount"
                            ' The arrays are String arrays, so a non-string Discount is converted
                            ' to text with the current culture.
                            fieldsText(10) = .Discount
                            fieldsToText(11) = "OrganizationName"
                            fieldsText(11) = .Organization
                            fieldsToText(12) = "Bank"
                            ' The "Bank" pair has an empty value. The "Bank."-prefixed pairs that
                            ' follow carry the actual bank details.
                            fieldsText(12) = ""
                            fieldsToText(13) = "Bank.BankName"
                            fieldsText(13) = .Bank
                            fieldsToText(14) = "Bank.BankBIK"
                            fieldsText(14) = .BankBIK
                            fieldsToText(15) = "Bank.BankKPP"
                            fieldsText(15) = .BankKPP
                            fieldsToText(16) = "Bank.BankRS"
                            fieldsText(16) = .BankRS
                            fieldsToText(17) = "Bank.BankKS"
                            fieldsText(17) = .BankKS
                            fieldsToText(18) = "Bank.SWIFT"
                            fieldsText(18) = .SWIFT
                            fieldsToText(19) = "Bank.IBAN"
                            fieldsText(19) = .IBAN
                        End With
                    End If
                Next iii
            Next

        End If

        ' GoodsList prints the selected goods straight from the lstGoods text, one row per
        ' selection, and leaves the single field pair blank.
        If selectedReport = "GoodsList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("Name")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("SellPrice")
            myTable.Tables("DataSet").Columns.Add("Quantity")
            myTable.Tables("DataSet").Columns.Add("Dimension")
            myTable.Tables("DataSet").Columns.Add("Group")
            myTable.Tables("DataSet").Columns.Add("Provider")
            myTable.Tables("DataSet").Columns.Add("Store")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("Name") = "Наименование товара"
            newRow("Price") = "Стоимость"
            newRow("SellPrice") = "Цена продажи"
            newRow("Quantity") = "Количество"
            newRow("Dimension") = "Размерность"
            newRow("Group") = "Группа"
            newRow("Provider") = "Поставщик"
            newRow("Store") = "Филиал"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' lstGoods columns as read here: 0 ID, 1 name, 2 price, 3 sell price, 4 quantity, 5
            ' dimension, 6 group, 7 provider, 9 store. Column 8 is not printed.
            For Each i In frmMainStore.lstGoods.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMainStore.lstGoods.Items(i).SubItems(0).Text
                newRow("Name") = frmMainStore.lstGoods.Items(i).SubItems(1).Text
                newRow("Price") = frmMainStore.lstGoods.Items(i).SubItems(2).Text
                newRow("SellPrice") = frmMainStore.lstGoods.Items(i).SubItems(3).Text
                newRow("Quantity") = frmMainStore.lstGoods.Items(i).SubItems(4).Text
                newRow("Dimension") = frmMainStore.lstGoods.Items(i).SubItems(5).Text
                newRow("Group") = frmMainStore.lstGoods.Items(i).SubItems(6).Text
                newRow("Provider") = frmMainStore.lstGoods.Items(i).SubItems(7).Text
                newRow("Store") = frmMainStore.lstGoods.Items(i).SubItems(9).Text
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' The four goods-movement documents share one layout: a per-line total plus VAT summary
        ' fields.
        If selectedReport = "IncommingGoodsList.frx" Or selectedReport = "OutcommingGoodsList.frx" Or selectedReport = "MoveGoodsList.frx" Or selectedReport = "DiscardGoodsList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("Name")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("Quantity")
            myTable.Tables("DataSet").Columns.Add("Dimension")
            myTable.Tables("DataSet").Columns.Add("Total")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("Name") = "Наименование товара"
            newRow("Price") = "Цена"
            newRow("Quantity") = "Количество"
            newRow("Dimension") = "Размерность"
            newRow("Total") = "Сумма"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer
            ' Total is a Decimal. Each Val product is a Double and is converted when it is added.
            Dim Total As Decimal
            Dim Group As String
            Dim Store As String

            ' The accumulators start empty. With nothing selected, the totals are 0, Supplier is
            ' "", and Organization is the official name followed by a space.
            Total = 0
            Group = ""
            Store = ""
            ' Lines come from the lstGoods text, not from myGoods: ID from column 0, name from 1,
            ' price from 2, quantity from 4 and dimension from 5.
            For Each i In frmMainStore.lstGoods.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMainStore.lstGoods.Items(i).SubItems(0).Text
                newRow("Name") = frmMainStore.lstGoods.Items(i).SubItems(1).Text
                newRow("Price") = frmMainStore.lstGoods.Items(i).SubItems(2).Text
                newRow("Quantity") = frmMainStore.lstGoods.Items(i).SubItems(4).Text
                newRow("Dimension") = frmMainStore.lstGoods.Items(i).SubItems(5).Text
                ' The line total is price (column 2) × quantity (column 4), both read with Val.
                ' Example: "12.5" × "4" → 50.
                newRow("Total") = Val(frmMainStore.lstGoods.Items(i).SubItems(2).Text) * Val(frmMainStore.lstGoods.Items(i).SubItems(4).Text)
                ' The running total repeats the line's product, so Total before VAT equals the sum
                ' of the Total cells.
                Total = Total + Val(frmMainStore.lstGoods.Items(i).SubItems(2).Text) * Val(frmMainStore.lstGoods.Items(i).SubItems(4).Text)
                ' Only the last selected item's column 7 and column 9 survive the loop. Supplier
                ' and the store in Organization therefore come from that item. Column 7 is the
                ' column GoodsList prints as Provider.
                Group = frmMainStore.lstGoods.Items(i).SubItems(7).Text
                Store = frmMainStore.lstGoods.Items(i).SubItems(9).Text

                myTable.Tables("DataSet").Rows.Add(newRow)
            Next

            ' Seven field pairs, indices 0 to 6.
            ReDim Preserve fieldsToText(6), fieldsText(6)
            fieldsToText(0) = "CurrentDate"
            ' The date is today's, formatted with the current culture's short date pattern when
            ' the report is built. It does not come from any good or sale.
            fieldsText(0) = Date.Now.ToShortDateString
            fieldsToText(1) = "Supplier"
            fieldsText(1) = Group
            fieldsToText(2) = "Organization"
            fieldsText(2) = myOrganizationCredits.OfficialName & " " & Store
            fieldsToText(3) = "TotalSum"
            ' TotalSum is the net total plus the VAT rounded to 2 places, so it equals the net
            ' total plus the NDSSum printed next to it. Example: net 50, NDS 20 → NDSSum 10,
            ' TotalSum 60. Math.Round here rounds midpoints to even.
            fieldsText(3) = Total + Math.Round(Total * myOrganizationCredits.NDS / 100, 2)
            fieldsToText(4) = "NDS"
            ' NDS is the company's VAT rate as text in the current culture, for example "20".
            fieldsText(4) = myOrganizationCredits.NDS.ToString
            fieldsToText(5) = "NDSSum"
            fieldsText(5) = Math.Round(Total * myOrganizationCredits.NDS / 100, 2)
            fieldsToText(6) = "CountGoods"
            ' CountGoods counts selected list lines, not units. Three lines of 10 units each give
            ' 3.
            fieldsText(6) = frmMainStore.lstGoods.SelectedIndices.Count

        End If

        ' ServicesList copies the selected rows of lstServices as displayed, one row each, and
        ' leaves the single field pair blank.
        If selectedReport = "ServicesList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("Name")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("Time")
            myTable.Tables("DataSet").Columns.Add("Group")
            myTable.Tables("DataSet").Columns.Add("Store")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("Name") = "Наименование услуги"
            newRow("Price") = "Стоимость"
            newRow("Time") = "Время"
            newRow("Group") = "Группа"
            newRow("Store") = "Филиал"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' lstServices columns: 0 ID, 1 name, 2 price, 3 time, 4 group, 5 store.
            For Each i In frmMain.lstServices.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstServices.Items(i).SubItems(0).Text
                newRow("Name") = frmMain.lstServices.Items(i).SubItems(1).Text
                newRow("Price") = frmMain.lstServices.Items(i).SubItems(2).Text
                newRow("Time") = frmMain.lstServices.Items(i).SubItems(3).Text
                newRow("Group") = frmMain.lstServices.Items(i).SubItems(4).Text
                newRow("Store") = frmMain.lstServices.Items(i).SubItems(5).Text

                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' SellsList copies the selected rows of lstSells as displayed, one row each, and leaves
        ' the single field pair blank.
        If selectedReport = "SellsList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("OrganizationName")
            myTable.Tables("DataSet").Columns.Add("Date")
            myTable.Tables("DataSet").Columns.Add("GoodsName")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("SellPrice")
            myTable.Tables("DataSet").Columns.Add("Dimension")
            myTable.Tables("DataSet").Columns.Add("Group")
            myTable.Tables("DataSet").Columns.Add("Provider")
            myTable.Tables("DataSet").Columns.Add("Quantity")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("OrganizationName") = "Наименование организации"
            newRow("Date") = "Дата продажи"
            newRow("GoodsName") = "Наименование товара"
            newRow("Price") = "Стоимость"
            newRow("Dimension") = "Размерность"
            newRow("Group") = "Группа"
            newRow("Provider") = "Поставщик"
            newRow("Quantity") = "Количество"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' lstSells columns as read here: 0 sale ID, 1 organization, 2 date, 3 goods name, 4
            ' price, 5 dimension, 6 group, 7 provider, 8 quantity.
            For Each i In frmMain.lstSells.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstSells.Items(i).SubItems(0).Text
                newRow("OrganizationName") = frmMain.lstSells.Items(i).SubItems(1).Text
                newRow("Date") = frmMain.lstSells.Items(i).SubItems(2).Text
                newRow("GoodsName") = frmMain.lstSells.Items(i).SubItems(3).Text
                newRow("Price") = frmMain.lstSells.Items(i).SubItems(4).Text
                newRow("Dimension") = frmMain.lstSells.Items(i).SubItems(5).Text
                newRow("Group") = frmMain.lstSells.Items(i).SubItems(6).Text
                newRow("Provider") = frmMain.lstSells.Items(i).SubItems(7).Text
                newRow("Quantity") = frmMain.lstSells.Items(i).SubItems(8).Text

                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' One row per selected sale line, then one totals row.
        If selectedReport = "SellsListProfit.frx" Then
            ' OrElse checks for Nothing first, so Count is never read on a missing list.
            ' RefreshGoodList runs only when there are no goods to match, because the profit
            ' lookup below needs each good's cost price.
            If myGoods Is Nothing OrElse myGoods.Count = 0 Then RefreshGoodList()

            ' totalSum and totalProfit are Decimal. The Double products from Val are converted as
            ' they are added.
            Dim totalSum, totalProfit As Decimal
            totalSum = 0
            totalProfit = 0

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("GoodsName")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("Quantity")
            myTable.Tables("DataSet").Columns.Add("Total")
            myTable.Tables("DataSet").Columns.Add("Profit")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("GoodsName") = "Наименование товара"
            newRow("Price") = "Стоимость"
            newRow("Quantity") = "Количество"
            newRow("Total") = "Итого"
            newRow("Profit") = "Выручка"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' Each selected line of lstSells gets one row: ID from column 0, name from column 3,
            ' price from column 4 and quantity from column 8.
            For Each i In frmMain.lstSells.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstSells.Items(i).SubItems(0).Text
                newRow("GoodsName") = frmMain.lstSells.Items(i).SubItems(3).Text
                newRow("Price") = frmMain.lstSells.Items(i).SubItems(4).Text
                newRow("Quantity") = frmMain.lstSells.Items(i).SubItems(8).Text
                ' ToString formats with the current culture, which may use a comma. Replacing ","
                ' with "." keeps the printed number in dot form. Example: 3 × 12.25 = 36.75 may
                ' format as "36,75" and is printed as "36.75".
                newRow("Total") = (Val(frmMain.lstSells.Items(i).SubItems(4).Text) * Val(frmMain.lstSells.Items(i).SubItems(8).Text)).ToString.Replace(",", ".")
                ' totalSum adds the same price × quantity as the Total cell, so the Total of the
                ' totals row equals the sum of all line totals.
                totalSum = totalSum + Val(frmMain.lstSells.Items(i).SubItems(4).Text) * Val(frmMain.lstSells.Items(i).SubItems(8).Text)
                Dim Profit As String
                ' This placeholder is what the Profit cell shows when the line's good cannot be
                ' found.
                Profit = "Неизвестно"

                Dim ii, iii As Integer

                For ii = 0 To mySells.Count - 1
                    ' Here the sale ID is compared as a number, because Val reads column 0. "07"
                    ' and "7" both match ID 7, unlike the text comparisons in GenerateMyReport.
                    If mySells(ii).ID = Val(frmMain.lstSells.Items(i).SubItems(0).Text) Then
                        For iii = 0 To myGoods.Count - 1
                            ' The good must match the sale line's GoodID and the line's name must
                            ' match column 3. One sale ID covers several lines, so the ID alone
                            ' would not identify the line.
                            If myGoods(iii).ID = mySells(ii).GoodID And mySells(ii).Name = frmMain.lstSells.Items(i).SubItems(3).Text Then
                                Dim price, quantity As Decimal
                                ' price and quantity are the sale line's own sell price (column 4)
                                ' and quantity (column 8), converted to Decimal.
                                price = Val(frmMain.lstSells.Items(i).SubItems(4).Text)
                                quantity = Val(frmMain.lstSells.Items(i).SubItems(8).Text)
                                ' Profit is (sell price − cost) × quantity, with cost taken from
                                ' the good's Price. Example: sold at 150, quantity 2, cost 100 →
                                ' 300 − 200 = 100. Profit is a String, so the result is stored as
                                ' current-culture text and converted back to a number when added
                                ' to totalProfit.
                                Profit = price * quantity - quantity * Val(myGoods(iii).Price)

                                If Profit < 0 Then
                                    Dim errorGoods = ""
                                    errorGoods = frmMain.lstSells.Items(i).SubItems(0).Text

                                End If
                                totalProfit = totalProfit + Profit
                                ' GoTo 2 leaves both loops at the first match, so each selected
                                ' line adds to totalProfit at most once. When nothing matches,
                                ' control falls through to label 2 with Profit still "Неизвестно",
                                ' and that line adds nothing to the total.
                                GoTo 2
                            End If
                        Next
                    End If
                Next
2:              newRow("Profit") = Profit.ToString.Replace(",", ".")
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next

            ' The totals row is added after all selected lines, with empty ID, name, price and
            ' quantity, so it is always the last row of the table.
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = ""
            newRow("GoodsName") = ""
            newRow("Price") = ""
            newRow("Quantity") = ""
            ' The totals are formatted with the current culture and then given dot decimals, the
            ' same as the line cells.
            newRow("Total") = totalSum.ToString.Replace(",", ".")
            newRow("Profit") = totalProfit.ToString.Replace(",", ".")
            myTable.Tables("DataSet").Rows.Add(newRow)

            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If

        ' ServicesSellsList copies the selected rows of lstServiceSells as displayed, one row
        ' each, and leaves the single field pair blank.
        If selectedReport = "ServicesSellsList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("OrganizationName")
            myTable.Tables("DataSet").Columns.Add("Date")
            myTable.Tables("DataSet").Columns.Add("ServicesName")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("Group")
            myTable.Tables("DataSet").Columns.Add("Quantity")


            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("OrganizationName") = "Наименование организации"
            newRow("Date") = "Дата продажи"
            newRow("ServicesName") = "Наименование услуги"
            newRow("Price") = "Стоимость"
            newRow("Group") = "Группа"
            newRow("Quantity") = "Количество"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' lstServiceSells columns: 0 ID, 1 organization, 2 date, 3 service name, 4 price, 5
            ' group, 6 quantity.
            For Each i In frmMain.lstServiceSells.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstServiceSells.Items(i).SubItems(0).Text
                newRow("OrganizationName") = frmMain.lstServiceSells.Items(i).SubItems(1).Text
                newRow("Date") = frmMain.lstServiceSells.Items(i).SubItems(2).Text
                newRow("ServicesName") = frmMain.lstServiceSells.Items(i).SubItems(3).Text
                newRow("Price") = frmMain.lstServiceSells.Items(i).SubItems(4).Text
                newRow("Group") = frmMain.lstServiceSells.Items(i).SubItems(5).Text
                newRow("Quantity") = frmMain.lstServiceSells.Items(i).SubItems(6).Text

                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            fieldsToText(0) = ""
            fieldsText(0) = ""
        End If


        ' TasksList copies the selected rows of lstTasks, then names one organization in the
        ' single field pair.
        If selectedReport = "TasksList.frx" Then

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("Date")
            myTable.Tables("DataSet").Columns.Add("Time")
            myTable.Tables("DataSet").Columns.Add("Task")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("Date") = "Дата"
            newRow("Time") = "Время"
            newRow("Task") = "Задача"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim i As Integer

            ' lstTasks columns: 0 ID, 1 date, 2 time, 3 task.
            For Each i In frmMain.lstTasks.SelectedIndices
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMain.lstTasks.Items(i).SubItems(0).Text
                newRow("Date") = frmMain.lstTasks.Items(i).SubItems(1).Text
                newRow("Time") = frmMain.lstTasks.Items(i).SubItems(2).Text
                newRow("Task") = frmMain.lstTasks.Items(i).SubItems(3).Text
                myTable.Tables("DataSet").Rows.Add(newRow)

            Next

            ' With several organizations selected, the last one's name is used. With none,
            ' fieldsText(0) stays unset while the name "OrganizationName" is still passed.
            fieldsToText(0) = "OrganizationName"
            For Each i In frmMain.lstOrganizationCards.SelectedIndices
                ' The organization name is read from column 1 of the organization list.
                fieldsText(0) = frmMain.lstOrganizationCards.Items(i).SubItems(1).Text
            Next
        End If

        ' GoodsTicket prints every line of one sale, with unit and line prices split into rubles
        ' and kopecks. Seven field pairs carry the totals, date, ticket number and company name.
        If selectedReport = "GoodsTicket.frx" Then

            ' More than one selected sale is refused with a message, and nothing is printed. One
            ' selection, or none, carries on.
            If frmMain.lstSells.SelectedIndices.Count > 1 Then
                MsgBox("Выберите только одну продажу перед формированием этого документа.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            ' PriceRUB and PriceKOP hold the unit price. PriceRUBTotal and PriceKOPTotal hold
            ' price × quantity, split the same way.
            myTable.Tables("DataSet").Columns.Add("GoodsName")
            myTable.Tables("DataSet").Columns.Add("PriceRUB")
            myTable.Tables("DataSet").Columns.Add("PriceKOP")
            myTable.Tables("DataSet").Columns.Add("PriceRUBTotal")
            myTable.Tables("DataSet").Columns.Add("PriceKOPTotal")
            myTable.Tables("DataSet").Columns.Add("Quantity")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()

            ' totalRUB and totalKOP are Integer. index numbers the printed lines "1. ", "2. " and
            ' so on across the whole sale.
            Dim totalRUB As Integer = 0, totalKOP As Integer = 0, index As Integer = 0, I As Integer = 0

            For Each I In frmMain.lstSells.SelectedIndices
                ' One sale ID spans several list rows, one per good. Every row whose column 0
                ' equals the selected row's ID is printed, so selecting any line of a sale yields
                ' the whole sale.
                For II = 0 To frmMain.lstSells.Items.Count - 1
                    ' The selected row matches itself, so it is always printed. Other rows of the
                    ' same sale follow in list order.
                    If frmMain.lstSells.Items(I).SubItems(0).Text = frmMain.lstSells.Items(II).SubItems(0).Text Then

                        index += 1
                        newRow = myTable.Tables("DataSet").NewRow()
                        ' index is increased before use, so lines are numbered from 1. Each name
                        ' gets a prefix such as "1. " before the text from column 3.
                        newRow("GoodsName") = index.ToString + ". " + frmMain.lstSells.Items(II).SubItems(3).Text
                        Dim price() As String
                        ' The price is split on "." only. Example: "150.25" gives 150 rubles and
                        ' "25" kopecks.
                        price = Split(frmMain.lstSells.Items(II).SubItems(4).Text, ".")

                        ' ReDim Preserve guarantees a second element. "150" becomes {"150",
                        ' Nothing}, whose kopecks turn into "00" below. "150.5" gives "5", padded
                        ' to "50".
                        ReDim Preserve price(1)
                        ' IsNullOrWhiteSpace covers both Nothing from ReDim and "" from a trailing
                        ' dot, so "150." also gives "00".
                        If String.IsNullOrWhiteSpace(price(1)) Then
                            price(1) = "00"
                        End If
                        ' PriceRUB is the text before the first dot, as written. A price with no
                        ' dot keeps all of its text here.
                        newRow("PriceRUB") = price(0)
                        If price(1).Length = 1 Then
                            price(1) = price(1) + "0"
                        End If
                        newRow("PriceKOP") = price(1)
                        ' Whole rubles of the kopecks are carried into rubles. Example: 150.50 × 3
                        ' gives PriceRUBTotal 451 and PriceKOPTotal 50.
                        Dim kop As Integer = Val(price(1)) * Val(frmMain.lstSells.Items(II).SubItems(8).Text)
                        newRow("PriceRUBTotal") = (Val(price(0)) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) + kop \ 100).ToString.Replace(",", ".")
                        ' totalRUB takes only whole rubles × quantity, and the kopecks go to
                        ' totalKOP. The carry between the two happens once, in the fields after
                        ' the loop.
                        totalRUB += Val(price(0)) * Val(frmMain.lstSells.Items(II).SubItems(8).Text)
                        newRow("PriceKOPTotal") = (kop Mod 100).ToString
                        ' totalKOP keeps the raw kopecks rather than the remainder, so nothing is
                        ' lost before the final carry.
                        totalKOP += kop
                        newRow("Quantity") = frmMain.lstSells.Items(II).SubItems(8).Text
                        myTable.Tables("DataSet").Rows.Add(newRow)

                    End If
                Next II
            Next

            Dim mydate() As String
            ' The sale date in column 2 must be day.month.year separated by dots, with at least
            ' three parts. The month number is read with Val, so "03" gives 3. Its name comes from
            ' the current culture and is lowercased.
            mydate = Split(frmMain.lstSells.Items(I).SubItems(2).Text, ".")

            ' Seven pairs, indices 0 to 6. They are filled after the loop, so they describe the
            ' sale at the last selected index.
            ReDim Preserve fieldsToText(6), fieldsText(6)
            fieldsToText(0) = "TotalRUB"
            ' The ruble total adds the whole rubles contained in the kopeck sum, and the kopeck
            ' field keeps the rest. Example: totalRUB 451 and totalKOP 150 give TotalRUB 452 and
            ' TotalKOP 50.
            fieldsText(0) = (totalRUB + totalKOP \ 100).ToString
            fieldsToText(1) = "TotalKOP"
            fieldsText(1) = (totalKOP Mod 100).ToString
            fieldsToText(2) = "Day"
            ' Day and Year are copied as written, leading zeros included.
            fieldsText(2) = mydate(0)
            fieldsToText(3) = "Month"
            ' GetMonthName accepts 1 to 13. A month part that Val reads as 0 or as more than 13
            ' makes it throw ArgumentOutOfRangeException.
            fieldsText(3) = LCase(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(Val(mydate(1))))
            fieldsToText(4) = "Year"
            fieldsText(4) = mydate(2)
            fieldsToText(5) = "TicketNumber"
            ' The ticket number is the sale ID from column 0 of the row at I.
            fieldsText(5) = frmMain.lstSells.Items(I).SubItems(0).Text
            fieldsToText(6) = "EasySellOrganization"
            fieldsText(6) = myOrganizationCredits.OfficialName
        End If


        ' GoodsDoc prints every line of the selected sales with line numbers, sums and VAT. Its
        ' twelve field pairs carry the client, date, ticket number, totals, and the company's
        ' address and bank details.
        If selectedReport = "GoodsDoc.frx" Then
            ' As in the profit report, goods are loaded only when the list is missing or empty,
            ' because the GoodID lookup needs them.
            If myGoods Is Nothing OrElse myGoods.Count = 0 Then RefreshGoodList()

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("Index")
            myTable.Tables("DataSet").Columns.Add("GoodID")
            myTable.Tables("DataSet").Columns.Add("GoodsName")
            myTable.Tables("DataSet").Columns.Add("Dimension")
            myTable.Tables("DataSet").Columns.Add("Price")
            myTable.Tables("DataSet").Columns.Add("Sum")
            myTable.Tables("DataSet").Columns.Add("SumWithNDS")
            myTable.Tables("DataSet").Columns.Add("NDS")
            myTable.Tables("DataSet").Columns.Add("NDSSum")
            myTable.Tables("DataSet").Columns.Add("Quantity")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()

            Dim Index As Integer = 0, I As Integer = 0
            ' The arrays are enlarged before the loop because ClientOrganization at index 0 is
            ' written inside it.
            ReDim Preserve fieldsToText(11), fieldsText(11)

            ' All four accumulators are Decimal and start at 0. Each Val product is converted as
            ' it is added.
            Dim Count As Decimal = 0
            Dim TotalSum As Decimal = 0
            Dim TotalSumWithNDS As Decimal = 0
            Dim TotalNDSSum As Decimal = 0

            ' The inner loop runs once per selection. Selecting two lines of one sale therefore
            ' prints that sale's lines twice, numbered on from the first pass, and adds them to
            ' every total twice.
            For Each I In frmMain.lstSells.SelectedIndices
                For II = 0 To frmMain.lstSells.Items.Count - 1
                    If frmMain.lstSells.Items(I).SubItems(0).Text = frmMain.lstSells.Items(II).SubItems(0).Text Then

                        Index += 1
                        newRow = myTable.Tables("DataSet").NewRow()
                        newRow("Index") = Index.ToString

                        ' GoodID stays "Неизвестно" when no sale line with this ID and name points
                        ' to a known good. GoTo 1 leaves both loops at the first match.
                        Dim GoodID As String = "Неизвестно"
                        For iii = 0 To myGoods.Count - 1
                            For iv = 0 To mySells.Count - 1
                                ' The loops run over goods outside and sales inside. A sale line
                                ' qualifies when its ID equals Val of column 0 and its name equals
                                ' column 3. The first good whose ID equals that line's GoodID ends
                                ' the search.
                                If Val(frmMain.lstSells.Items(II).SubItems(0).Text) = mySells.Item(iv).ID And frmMain.lstSells.Items(II).SubItems(3).Text = mySells.Item(iv).Name Then
                                    If mySells.Item(iv).GoodID = myGoods.Item(iii).ID Then
                                        GoodID = myGoods.Item(iii).ID.ToString
                                        GoTo 1
                                    End If
                                End If
                            Next iv
                        Next iii

1:                      newRow("GoodID") = GoodID
                        newRow("Dimension") = frmMain.lstSells.Items(II).SubItems(5).Text
                        newRow("GoodsName") = frmMain.lstSells.Items(II).SubItems(3).Text
                        newRow("Price") = frmMain.lstSells.Items(II).SubItems(4).Text
                        ' Sum is price (column 4) × quantity (column 8), written with dot
                        ' decimals. Example: "12.5" × "2" gives 25.
                        newRow("Sum") = (Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text)).ToString.Replace(",", ".")
                        TotalSum += Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text)
                        ' Sum with VAT = sum + sum × NDS / 100. Example: price 100, quantity 3,
                        ' NDS 20 → Sum 300, SumWithNDS 360.
                        newRow("SumWithNDS") = ((Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text)) + Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) * myOrganizationCredits.NDS / 100).ToString.Replace(",", ".")
                        TotalSumWithNDS += (Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) + Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) * myOrganizationCredits.NDS / 100)
                        ' Every row gets the same rate, the company's NDS.
                        newRow("NDS") = myOrganizationCredits.NDS.ToString.Replace(",", ".")
                        ' NDSSum is sum × NDS / 100, without rounding. Example: a sum of 33.33 at
                        ' 20 gives 6.666.
                        newRow("NDSSum") = (Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) * myOrganizationCredits.NDS / 100).ToString.Replace(",", ".")
                        TotalNDSSum += Val(frmMain.lstSells.Items(II).SubItems(4).Text) * Val(frmMain.lstSells.Items(II).SubItems(8).Text) * myOrganizationCredits.NDS / 100
                        newRow("Quantity") = frmMain.lstSells.Items(II).SubItems(8).Text
                        ' Count sums quantities, unlike CountGoods in the movement documents.
                        ' Lines of 2 and 3 units give 5.
                        Count += Val(frmMain.lstSells.Items(II).SubItems(8).Text)
                        myTable.Tables("DataSet").Rows.Add(newRow)

                        fieldsToText(0) = "ClientOrganization"
                        ' This is overwritten on each matched row, so the client is the
                        ' organization in column 1 of the last printed line.
                        fieldsText(0) = frmMain.lstSells.Items(II).SubItems(1).Text

                    End If

                Next II
            Next
            Dim mydate() As String
            ' The date and ticket number come from the row at I, the last selected index, split
            ' into day, month and year as in the sales ticket.
            mydate = Split(frmMain.lstSells.Items(I).SubItems(2).Text, ".")

            fieldsToText(1) = "Day"
            fieldsText(1) = mydate(0)
            fieldsToText(2) = "Month"
            fieldsText(2) = LCase(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(Val(mydate(1))))
            fieldsToText(3) = "Year"
            fieldsText(3) = mydate(2)
            fieldsToText(4) = "TicketNumber"
            fieldsText(4) = frmMain.lstSells.Items(I).SubItems(0).Text
            fieldsToText(5) = "EasySellOrganization"
            fieldsText(5) = myOrganizationCredits.OfficialName

            fieldsToText(6) = "TotalCount"
            fieldsText(6) = Count.ToString
            fieldsToText(7) = "TotalSum"
            ' The three money totals are formatted with the current culture and then given dot
            ' decimals. TotalSumWithNDS is built line by line from the same price × quantity as
            ' the other two totals.
            fieldsText(7) = TotalSum.ToString.Replace(",", ".")
            fieldsToText(8) = "TotalNDSSum"
            fieldsText(8) = TotalNDSSum.ToString.Replace(",", ".")
            fieldsToText(9) = "TotalSumWithNDS"
            fieldsText(9) = TotalSumWithNDS.ToString.Replace(",", ".")

            fieldsToText(10) = "EasySellOrganizationAddress"
            ' Address, phone and tax number are joined into one printed line. The bank details
            ' below are joined the same way.
            fieldsText(10) = "Адрес: " + myOrganizationCredits.Address + " Тел.:" + myOrganizationCredits.Phone + " ИНН: " + myOrganizationCredits.INN
            fieldsToText(11) = "EasySellOrganizationBank"
            fieldsText(11) = "Банк: " + myOrganizationCredits.Bank + " БИК: " + myOrganizationCredits.BankBIK + " КПП: " + myOrganizationCredits.BankKPP + " к/с: " + myOrganizationCredits.BankKS + " р/с: " + myOrganizationCredits.BankRS

        End If

        ' RewardList prints every row of ListView2 on frmMainFinances with the goods and services
        ' sums and the reward. Two field pairs carry the start and end of the period.
        If selectedReport = "RewardList.frx" Then

            ' Two field pairs: the start and end of the period.
            ReDim Preserve fieldsToText(1), fieldsText(1)

            myTable = New DataSet()
            myTable.Tables.Add("DataSet")
            myTable.Tables("DataSet").Columns.Add("ID")
            myTable.Tables("DataSet").Columns.Add("Name")
            myTable.Tables("DataSet").Columns.Add("GoodsSum")
            myTable.Tables("DataSet").Columns.Add("ServicesSum")
            myTable.Tables("DataSet").Columns.Add("Reward")

            Dim newRow As DataRow
            newRow = myTable.Tables("DataSet").NewRow()
            newRow("ID") = "№"
            newRow("Name") = "Ф.И.О. сотрудника"
            newRow("GoodsSum") = "Товаров продано на сумму"
            newRow("ServicesSum") = "Услуг продано на сумму"
            newRow("Reward") = "Вознаграждение"
            myTable.Tables("DataSet").Rows.Add(newRow)

            Dim I As Integer

            ' Columns read: 0 ID, 1 name, 2 goods sum, 3 services sum, with 4 and 5 added together
            ' for the reward. Items are read by position from 0, so rows follow the list's item
            ' order.
            For I = 0 To frmMainFinances.ListView2.Items.Count - 1
                newRow = myTable.Tables("DataSet").NewRow()
                newRow("ID") = frmMainFinances.ListView2.Items.Item(I).SubItems(0).Text
                newRow("Name") = frmMainFinances.ListView2.Items.Item(I).SubItems(1).Text
                newRow("GoodsSum") = frmMainFinances.ListView2.Items.Item(I).SubItems(2).Text
                newRow("ServicesSum") = frmMainFinances.ListView2.Items.Item(I).SubItems(3).Text
                ' Reward is column 4 plus column 5, both read with Val. Example: "120.5" and "80"
                ' → 200.5. Every row of ListView2 is printed, whether selected or not.
                newRow("Reward") = (Val(frmMainFinances.ListView2.Items.Item(I).SubItems(4).Text) + Val(frmMainFinances.ListView2.Items.Item(I).SubItems(5).Text)).ToString.Replace(",", ".")
                myTable.Tables("DataSet").Rows.Add(newRow)
            Next
            ' rangeStart and rangeEnd are read here but not set by this sub, so they hold whatever
            ' period is current when the report is built.
            fieldsToText(0) = "StartDate"
            ' A Date assigned to a String goes through the current culture. With the time cut to
            ' midnight by .Date, Visual Basic's conversion writes only the date.
            fieldsText(0) = rangeStart.Date
            fieldsToText(1) = "EndDate"
            fieldsText(1) = rangeEnd.Date

        End If

        ' PrintReport receives the table, both arrays, Not isPrintNeeded and the report name. When
        ' more than one sale is selected, the GoodsTicket block exits before this call, and
        ' nothing is printed.
        PrintReport(myTable, fieldsToText, fieldsText, Not isPrintNeeded, selectedReport)
    End Sub
End Module
