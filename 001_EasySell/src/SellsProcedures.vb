Module SellsProcedures

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Friend Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub AddSellToDataBase(ByVal newSell As sell)

        With newSell
            ' No column list, so values must follow the column order of the Sells table; the three
            ' IDs go in unquoted.
            SendCommand("INSERT INTO Sells VALUES (" & .OrganizationID.ToString & "," & .ID.ToString & ", " & .GoodID.ToString & ", '" & SqlText(.Name) & "', '" & SqlText(.Price) & "', '" & SqlText(.Dimension) & "', '" & SqlText(.Type) & "', '" & SqlText(.Provider) & "', '" & SqlText(.Quantity) & "', '" & SqlText(.URL) & "', '" & SqlText(.DateTime) & "', '" & SqlText(.Comment) & "', '" & SqlText(.Store) & "', '" & SqlText(.EmployeeID) & "');")
        End With

        ' Only the first good with this ID is reduced; if none matches, the sale is stored and
        ' stock is unchanged.
        For i As Integer = 0 To myGoods.Count - 1
            If newSell.GoodID = myGoods(i).ID Then
                myGoods(i).Quantity = (Val(myGoods(i).Quantity) - Val(newSell.Quantity)).ToString.Replace(",", ".")
                UpdateGoodInDataBase(myGoods(i))
                Exit For
            End If
        Next

        RefreshSellList()
    End Sub

    ''' <summary>
    ''' Clears the list and mySells before querying. SelectedStores holds stores joined by "#", e.g.
    ''' "A#B" gives Store = 'A' OR Store = 'B'; an empty setting lists all sales.
    ''' </summary>
    Public Sub RefreshSellList()
        frmMain.txtSearchSells.Text = ""
        frmMain.lstSells.Items.Clear()
        mySells.Clear()
        Dim ss As String = ""
        ss = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(ss) Then
            SendCommand("SELECT * FROM Sells;")
            Exit Sub
        Else
            Dim aSelectedStores() As String = Split(ss, "#")
            Dim cmd As String = "SELECT * FROM Sells WHERE "
            For i As Integer = 0 To UBound(aSelectedStores)
                If Not String.IsNullOrWhiteSpace(aSelectedStores(i)) Then
                    ' Only the element at index 0 is written without OR, so the setting must not
                    ' start with "#" or a blank entry.
                    If i = 0 Then
                        cmd &= " Store = '" & SqlText(aSelectedStores(i)) & "'"
                    Else
                        cmd &= " OR Store = '" & SqlText(aSelectedStores(i)) & "'"
                    End If
                End If
            Next
            SendCommand(cmd & ";")
        End If
    End Sub

    Public Sub RefreshSellListWithRange(ByVal StartDate As String, ByVal EndDate As String)
        frmMain.txtSearchSells.Text = ""
        frmMain.lstSells.Items.Clear()
        mySells.Clear()
        ' Rebuilds DateTime written as dd.mm.yyyy into yyyymmdd text, e.g. "05.03.2021" becomes
        ' "20210305". StartDate and EndDate must be yyyymmdd; BETWEEN includes both ends.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & SqlText(StartDate) & "' AND '" & SqlText(EndDate) & "';")
    End Sub

    ''' <summary>
    ''' Returns "Неизвестно" when no card matches or on any error. For PRIVATEPERSON it returns
    ''' surname, name and middle name of the first contact of that card.
    ''' </summary>
    Public Function GetOrganizationNameByID(ByVal OrganizationID As Integer)
        Try
            For i = 0 To myCards.Count
                If myCards(i).ID = OrganizationID Then
                    Select Case myCards(i).Organization
                        Case "PRIVATEPERSON"
                            Dim con As New contact
                            For k As Integer = 0 To myContacts.Count - 1
                                If myContacts(k).OrganizationID = myCards(i).ID Then con = myContacts(k) : Exit For
                            Next

                            Return con.Surname & " " & con.Name & " " & con.MiddleName
                        Case Else
                            Return myCards(i).Organization
                    End Select
                End If
            Next
            Return "Неизвестно"
        Catch
            Return "Неизвестно"
        End Try
    End Function

    Public Sub DeleteSellFromDataBase()
        Dim sure1 As MsgBoxResult = MsgBox("Удалить выделенные продажи безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
        If sure1 <> MsgBoxResult.Yes Then Exit Sub

        ' Column 0 of each selected row must hold the sale ID. The DELETE below removes every row
        ' of that sale, so each good of the sale gets back its own quantity, once per sale. The
        ' goods are read anew, so the stock returned is added to the current stock.
        RefreshGoodList()
        Dim deletedSells As New List(Of String)
        For Each SelectedSell As Integer In frmMain.lstSells.SelectedIndices
            If deletedSells.Contains(frmMain.lstSells.Items.Item(SelectedSell).SubItems(0).Text) Then Continue For
            deletedSells.Add(frmMain.lstSells.Items.Item(SelectedSell).SubItems(0).Text)

            Dim sure As Boolean = False
            For j As Integer = 0 To myGoods.Count - 1
                For i As Integer = 0 To mySells.Count - 1
                    If Val(frmMain.lstSells.Items.Item(SelectedSell).SubItems(0).Text) = mySells(i).ID Then
                        If mySells(i).GoodID = myGoods(j).ID Then
                            myGoods(j).Quantity = (Val(myGoods(j).Quantity) + Val(mySells(i).Quantity)).ToString.Replace(",", ".")
                            sure = True
                            UpdateGoodInDataBase(myGoods(j))
                            Exit For
                        End If
                    End If
                Next
            Next

            If sure = False Then
                Dim sure2 As MsgBoxResult = MsgBox("Не удается найти описание товара для его возврата." & vbCrLf & "Все равно удалить продажу?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
                If sure2 = MsgBoxResult.No Then
                    ' No stops the whole procedure: sales already deleted stay deleted and the
                    ' lists are not refreshed.
                    Exit Sub
                End If
            End If

            SendCommand(String.Format("Delete From Sells Where ID={0};", frmMain.lstSells.Items.Item(SelectedSell).SubItems(0).Text))
        Next

        RefreshSellList()
        RefreshGoodList()
    End Sub
End Module
