''' <summary>
''' Keeps the Goods and Services tables in step with the store screens by building SQL text and
''' handing it to SendCommand. The add methods insert a row and then call the matching refresh,
''' while the update methods only send the UPDATE. The refresh methods empty the list view and its
''' myGoods or myServices cache, then send a SELECT. That SELECT is narrowed to the stores saved in
''' the SelectedStores setting and, for goods, capped by limitRows. Free text goes through SqlText
''' before it is placed between quotes, but store names from the setting are inserted as they are.
''' </summary>
Module GoodsProcedures
    Public Sub AddGoodToDataBase(newGood As Varibles.good)
        Dim good As Varibles.good = newGood
        ' VALUES is positional, so the thirteen items must follow the column order of the Goods
        ' table, with NULL taking the first column. Price, SellPrice and Quantity are quoted but
        ' not passed through SqlText.
        SendCommand("INSERT INTO Goods VALUES (NULL, '" & _
                      SqlText(good.Name) & "', '" & _
                      good.Price & "', '" & _
                      good.SellPrice & "', '" & _
                      SqlText(good.Dimension) & "', '" & _
                      SqlText(good.Type) & "', '" & _
                      SqlText(good.Provider) & "', '" & _
                      good.Quantity & "', '" & _
                      SqlText(good.URL) & "', '" & _
                      SqlText(good.Store) & "', '" & _
                      SqlText(good.Attachment) & "', '" & _
                      SqlText(good.Artikel) & "', '" & _
                      SqlText(good.Description) & "');")
        ' This clears only the local variable and leaves the caller's argument untouched.
        good = Nothing
        RefreshGoodList()
    End Sub
    Public Sub AddServiceToDataBase(newService As Varibles.service)
        Dim service As Varibles.service = newService
        ' There are seven positional values: NULL for the first column, then Name, Price, Time,
        ' Type, Store and Resources.
        SendCommand("INSERT INTO Services VALUES (NULL, '" & _
                      SqlText(service.Name) & "', '" & _
                      service.Price & "', '" & _
                      service.Time & "', '" & _
                      SqlText(service.Type) & "', '" & _
                      SqlText(service.Store) & "', '" & _
                      SqlText(service.Resources) & "');")
        service = Nothing
        RefreshServiceList()
    End Sub

    Public Sub RefreshServiceList()
        frmMain.lstServices.Items.Clear()
        myServices.Clear()
        Dim SelectedStores As String = ""
        ' SelectedStores is read from the VB settings store under the app name EasySell - ObvoRia.
        ' An empty or missing value means no store filter is applied.
        SelectedStores = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(SelectedStores) Then
            'Refresh the list
            SendCommand("SELECT * FROM Services;")
        Else
            Dim AllStores As String = SelectedStores
            ' Stores are separated by '#'. For example, 'A#B' builds SELECT * FROM Services WHERE
            ' Store = 'A' OR Store = 'B', and blank entries, such as the one after a trailing '#',
            ' are skipped.
            Dim AllStoresArray() As String = Split(AllStores, "#")
            Dim SearchString As String = "SELECT * FROM Services WHERE "
            For i = 0 To UBound(AllStoresArray)
                If Not String.IsNullOrWhiteSpace(AllStoresArray(i)) Then
                    ' Only index 0 is written without OR, so the first name in the setting starts
                    ' the condition.
                    If i = 0 Then
                        SearchString &= " Store = '" & AllStoresArray(i) & "'"
                    Else
                        SearchString &= " OR Store = '" & AllStoresArray(i) & "'"
                    End If
                End If
            Next
            SendCommand(SearchString & ";")
        End If
    End Sub

    Public Sub RefreshGoodList()
        ' The search box is emptied as well, because this query is not filtered by any search
        ' term.
        frmMainStore.txtSearchGoods.Text = ""
        frmMainStore.lstGoods.Items.Clear()
        myGoods.Clear()
        Dim SelectedStores As String = ""
        SelectedStores = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(SelectedStores) Then
            'Refresh the list
            Dim Sendstring As String = "SELECT * FROM Goods"
            ' With limitRows set and a limitRowsAmount of 100, the query becomes SELECT * FROM
            ' Goods LIMIT 100; and without the limit no semicolon is added.
            If limitRows Then
                Sendstring &= " LIMIT " & limitRowsAmount.ToString + ";"
            End If
            SendCommand(Sendstring)
        Else
            Dim AllStores As String = SelectedStores
            Dim AllStoresArray() As String = Split(AllStores, "#")
            Dim SearchString As String = "SELECT * FROM Goods WHERE "
            For i = 0 To UBound(AllStoresArray)
                If Not String.IsNullOrWhiteSpace(AllStoresArray(i)) Then
                    If i = 0 Then
                        SearchString &= " Store = '" & AllStoresArray(i) & "'"
                    Else
                        SearchString &= " OR Store = '" & AllStoresArray(i) & "'"
                    End If
                End If
            Next
            ' LIMIT is appended after the whole store condition, so it caps the combined result.
            If limitRows Then
                SearchString &= " LIMIT " & limitRowsAmount.ToString + ";"
            End If
            SendCommand(SearchString)
        End If
    End Sub
    Public Sub RefreshGoodListWithSearch(SearchString As String)
        ' The term is escaped once and reused in all five LIKE patterns, each wrapped in % so that
        ' it matches anywhere inside the field.
        SearchString = SqlText(SearchString)
        frmMainStore.txtSearchGoods.Text = ""
        frmMainStore.lstGoods.Items.Clear()
        myGoods.Clear()
        Dim SelectedStores As String = ""
        SelectedStores = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(SelectedStores) Then
            'Refresh the list
            Dim Sendstring As String = "SELECT * FROM Goods WHERE " & _
                        "Name LIKE '%" & SearchString & "%'" & _
                        " OR Type LIKE '%" & SearchString & "%'" & _
                        " OR Provider LIKE '%" & SearchString & "%'" & _
                        " OR Artikel LIKE '%" & SearchString & "%'" & _
                        " OR Description LIKE '%" & SearchString & "%'"
            If limitRows Then
                Sendstring &= " LIMIT " & limitRowsAmount.ToString + ";"
            End If
            SendCommand(Sendstring)
        Else
            Dim AllStores As String = SelectedStores
            Dim AllStoresArray() As String = Split(AllStores, "#")
            ' The store conditions are wrapped in parentheses because AND binds tighter than OR.
            ' Without them the search terms would narrow only the last store, and every row of the
            ' other stores would match.
            Dim StoreSearchString As String = "SELECT * FROM Goods WHERE ("
            For i = 0 To UBound(AllStoresArray)
                If Not String.IsNullOrWhiteSpace(AllStoresArray(i)) Then
                    If i = 0 Then
                        StoreSearchString &= " Store = '" & AllStoresArray(i) & "'"
                    Else
                        StoreSearchString &= " OR Store = '" & AllStoresArray(i) & "'"
                    End If
                End If
            Next
            StoreSearchString &= ") AND (Name LIKE '%" & SearchString & "%'" & _
                        " OR Type LIKE '%" & SearchString & "%'" & _
                        " OR Provider LIKE '%" & SearchString & "%'" & _
                        " OR Artikel LIKE '%" & SearchString & "%'" & _
                        " OR Description LIKE '%" & SearchString & "%')"
            If limitRows Then
                StoreSearchString &= " LIMIT " & limitRowsAmount.ToString + ";"
            End If
            SendCommand(StoreSearchString)
        End If
    End Sub

    Public Sub DeleteServiceFromDataBase()
        Dim result As MsgBoxResult = MsgBox("Удалить выделенные услуги безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If result = MsgBoxResult.Yes Then
            ' Each selected row supplies its first-column text as the ID, and one DELETE is sent
            ' per selected item. With nothing selected no command is sent, but the list is still
            ' refreshed.
            For Each Goodindex As Integer In frmMain.lstServices.SelectedIndices
                SendCommand(String.Format("Delete From Services Where ID={0};", frmMain.lstServices.Items(Goodindex).SubItems(0).Text))
            Next
        Else
            ' Answering No leaves both the database and the list untouched.
            Exit Sub
        End If
        RefreshServiceList()
    End Sub
    ''' <summary>
    ''' Works like the service delete, reading the ID from the first column of each selected goods
    ''' row.
    ''' </summary>
    Public Sub DeleteGoodFromDataBase()
        Dim result As MsgBoxResult = MsgBox("Удалить выделенные товары безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If result = MsgBoxResult.Yes Then
            For Each Goodindex As Integer In frmMainStore.lstGoods.SelectedIndices
                SendCommand(String.Format("Delete From Goods Where ID={0};", frmMainStore.lstGoods.Items(Goodindex).SubItems(0).Text))
            Next
        Else
            Exit Sub
        End If
        RefreshGoodList()
    End Sub
    Public Sub UpdateGoodInDataBase(newGoods As Varibles.good)
        Dim good As Varibles.good = newGoods
        ' The row is matched on good.ID, which is written without quotes. Unlike
        ' AddGoodToDataBase, no refresh follows, so the list keeps its old rows until it is
        ' refreshed.
        SendCommand("UPDATE Goods SET Name='" & SqlText(good.Name) & "', " & _
                    "Price='" & good.Price & "', " & _
                    "SellPrice='" & good.SellPrice & "', " & _
                    "Dimension='" & SqlText(good.Dimension) & "', " & _
                    "Type='" & SqlText(good.Type) & "', " & _
                    "Provider='" & SqlText(good.Provider) & "', " & _
                    "Quantity='" & good.Quantity & "', " & _
                    "URL='" & SqlText(good.URL) & "', " & _
                    "Store='" & SqlText(good.Store) & "', " & _
                    "Attachment='" & SqlText(good.Attachment) & "', " & _
                    "Artikel='" & SqlText(good.Artikel) & "', " & _
                    "Description='" & SqlText(good.Description) & "' " & _
                    "WHERE ID=" & good.ID.ToString & ";")
        good = Nothing
    End Sub

    Public Sub UpdateServiceInDataBase(newService As Varibles.service)
        Dim service As Varibles.service = newService
        ' Services are updated the same way, keyed on service.ID, and also without a refresh.
        SendCommand("UPDATE Services SET " & _
                    "Name='" & SqlText(service.Name) & "', " & _
                    "Price='" & service.Price & "', " & _
                    "Time='" & service.Time & "', " & _
                    "Type='" & SqlText(service.Type) & "', " & _
                    "Store='" & SqlText(service.Store) & "', " & _
                    "Resources='" & SqlText(service.Resources) & "' " & _
                    "WHERE ID=" & service.ID.ToString & ";")
        service = Nothing
    End Sub

End Module
