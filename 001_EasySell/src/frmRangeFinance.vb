''' <summary>
''' Lets the user pick a date range and fills frmMainFinances.ListView3 with per-store totals for
''' that range. On load, the pickers show the range kept in rangeStart and rangeEnd. On OK, the
''' range is saved back to them, the sales and service-sales lists are cleared, the two queries for
''' the range are sent, and the lists are summed per store. A final row adds up the store rows, then
''' the list is colored and the dialog closes.
''' </summary>
Public Class frmRangeFinance

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRangeFinance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dtpStart.Value = rangeStart  'Вносим в пикеры последний запомненный диапазон
        dtpEnd.Value = rangeEnd
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Dim i, j As Integer, totalPrice, totalCost As Decimal
        rangeStart = dtpStart.Value
        rangeEnd = dtpEnd.Value 'Запоминаем выбранный диапазон

        Dim selectedStores As String = GetSetting("EasySell - ObvoRia", "Settings", "SelectedStores") 'Загружаем выбранные магазины
        ' The fallback puts "#" after each store name, so stores A and B give "A#B#", and Split
        ' yields A, B and a trailing empty element.
        If String.IsNullOrWhiteSpace(selectedStores) Then 'None selected - all branches, as in RefreshGoodList
            For Each s As store In myStores
                selectedStores &= s.Name & "#"
            Next
        End If
        Dim stores() As String = Split(selectedStores, "#")

        mySells.Clear()
        ' The stored DateTime text is rearranged from day, month, year positions into yyyymmdd,
        ' and both bounds are built the same way with zero-padded month and day, so the string
        ' BETWEEN follows calendar order and includes both end days.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';") 'Загружаем продажи за этот диапазон
        myServiceSells.Clear()
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';") 'Загружаем услуги за этот диапазон

        frmMainFinances.ListView3.Items.Clear()
        ' When no stores exist at all, no store rows are added and the total row below shows
        ' zeros.
        If Not String.IsNullOrWhiteSpace(selectedStores) Then
            Dim priceTotal, costTotal As Decimal
            For i = 0 To UBound(stores)
                If String.IsNullOrWhiteSpace(stores(i)) Then Continue For 'empty element after the last "#"
                priceTotal = 0
                costTotal = 0
                For j = 0 To mySells.Count - 1
                    If stores(i) = mySells.Item(j).Store Then
                        ' Val reads only the leading numeric part of Price and Quantity, so text
                        ' that does not start with a number counts as zero.
                        priceTotal += Val(mySells.Item(j).Price) * Val(mySells.Item(j).Quantity)
                    End If
                Next
                For j = 0 To myServiceSells.Count - 1
                    If stores(i) = myServiceSells.Item(j).Store Then
                        costTotal += Val(myServiceSells.Item(j).Price) * Val(myServiceSells.Item(j).Quantity)
                    End If
                Next

                With frmMainFinances.ListView3
                    .Items.Add((i + 1).ToString)
                    .Items(.Items.Count - 1).SubItems.Add(stores(i))
                    .Items(.Items.Count - 1).SubItems.Add(priceTotal)
                    .Items(.Items.Count - 1).SubItems.Add(costTotal)
                End With
            Next

        End If

        totalPrice = 0
        totalCost = 0
        For i = 0 To frmMainFinances.ListView3.Items.Count - 1
            ' Decimals added as subitems become text in the current culture, which may use a
            ' comma, and Val stops at a comma: "12,5" would read as 12, while "12.5" reads as
            ' 12.5.
            totalPrice += Val(frmMainFinances.ListView3.Items(i).SubItems(2).Text.Replace(",", "."))
            totalCost += Val(frmMainFinances.ListView3.Items(i).SubItems(3).Text.Replace(",", "."))
        Next
        With frmMainFinances.ListView3
            .Items.Add("")
            .Items(.Items.Count - 1).SubItems.Add("ИТОГО")
            .Items(.Items.Count - 1).SubItems.Add(totalPrice)
            .Items(.Items.Count - 1).SubItems.Add(totalCost)
        End With

        ColorListviewItems(frmMainFinances.ListView3)
        Me.Close()
    End Sub

End Class
