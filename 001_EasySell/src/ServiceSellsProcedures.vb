Module ServiceSellsProcedures

    Public Sub AddServiceSellToDataBase(ByVal newServiceSell As serviceSell)

        With newServiceSell
            ' No column list, so values must follow the column order of the ServiceSells table.
            SendCommand("INSERT INTO ServiceSells VALUES (" & .OrganizationID.ToString & "," & .ID.ToString & ", '" & SqlText(.Name) & "', '" & SqlText(.Price) & "', '" & SqlText(.Time) & "', '" & SqlText(.Type) & "', '" & SqlText(.Resources) & "', '" & SqlText(.Quantity) & "', '" & SqlText(.DateTime) & "', '" & SqlText(.Comment) & "', '" & SqlText(.Store) & "', '" & SqlText(.EmployeeID) & "');")
        End With

        RefreshServiceSellList()

    End Sub

    Public Sub RefreshServiceSellList()
        frmMain.txtSearchServiceSells.Text = ""
        frmMain.lstServiceSells.Items.Clear()
        myServiceSells.Clear()
        Dim ss As String = ""
        ss = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        If String.IsNullOrWhiteSpace(ss) Then
            SendCommand("SELECT * FROM ServiceSells;")
            Exit Sub
        Else
            Dim aSelectedStores() As String = Split(ss, "#")
            Dim cmd As String = "SELECT * FROM ServiceSells WHERE "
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

    Public Sub RefreshServiceSellListWithRange(ByVal StartDate As String, ByVal EndDate As String)
        frmMain.txtSearchServiceSells.Text = ""
        frmMain.lstServiceSells.Items.Clear()
        myServiceSells.Clear()
        ' StartDate and EndDate must be yyyymmdd, e.g. "05.03.2021" compares as "20210305"; both
        ' ends are included.
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & SqlText(StartDate) & "' AND '" & SqlText(EndDate) & "';")
    End Sub

    ''' <summary>
    ''' A service sale and its goods sale share one ID: the Sells row with the same ID is deleted
    ''' too and its quantity goes back to the good.
    ''' </summary>
    Public Sub DeleteServiceSellFromDataBase()
        Dim sure1 As MsgBoxResult = MsgBox("Удалить выделенные продажи безвозвратно? Удаление связанных продаж товаров будет выполнено и товары будут возвращены на склад.", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
        If sure1 <> MsgBoxResult.Yes Then Exit Sub

        ' The goods sells of the sale and the goods are read anew; every row of a sale shares its
        ' ID, so a sale is handled once however many of its rows are selected.
        RefreshSellList()
        RefreshGoodList()
        Dim deletedSells As New List(Of String)
        For Each SelectedSell As Integer In frmMain.lstServiceSells.SelectedIndices
            If deletedSells.Contains(frmMain.lstServiceSells.Items.Item(SelectedSell).SubItems(0).Text) Then Continue For
            deletedSells.Add(frmMain.lstServiceSells.Items.Item(SelectedSell).SubItems(0).Text)

            Dim sure As Boolean = False
            For j As Integer = 0 To myGoods.Count - 1
                For i As Integer = 0 To mySells.Count - 1
                    If Val(frmMain.lstServiceSells.Items.Item(SelectedSell).SubItems(0).Text) = mySells(i).ID Then
                        If mySells(i).GoodID = myGoods(j).ID Then
                            ' Quantity is taken from mySells, not from the list row; Val turns
                            ' blank or non-numeric text into 0.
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

            SendCommand(String.Format("Delete From ServiceSells Where ID={0};", frmMain.lstServiceSells.Items.Item(SelectedSell).SubItems(0).Text))
            SendCommand(String.Format("Delete From Sells Where ID={0};", frmMain.lstServiceSells.Items.Item(SelectedSell).SubItems(0).Text))
        Next

        RefreshServiceSellList()
        ' Sells are refreshed too, since rows with the same ID were deleted from Sells.
        RefreshSellList()
        RefreshGoodList()
    End Sub
End Module
