''' <summary>
''' Lets the user choose a date range, reloads the goods sales and service sales in that range into
''' mySells and myServiceSells, then fills frmMainFinances.ListView2 with one row per staff member.
''' Each row holds the staff member's sales totals and rewards. Load seeds the pickers from the
''' shared rangeStart and rangeEnd, and OK writes them back, so the form reopens on the last range
''' used. Each reward is taken from the myStaffReward rules, looked up once per sale by
''' CountSellReward or CountServiceSellReward.
''' </summary>
Public Class frmRangeReward
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRangeReward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpStart.Value = rangeStart
        dtpEnd.Value = rangeEnd
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        rangeStart = dtpStart.Value
        rangeEnd = dtpEnd.Value
        ' Emptied before the query runs, so rows from an earlier range do not remain in the list.
        mySells.Clear()
        ' The stored text is rearranged by character position into year, month, day, so
        ' "05.03.2024" becomes "20240305" and compares as text against the picker dates; BETWEEN
        ' includes both end days.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & rangeStart.Year.ToString() & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString() & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        myServiceSells.Clear()
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) BETWEEN '" & rangeStart.Year.ToString() & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString() & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        Dim i, j, a As Integer
        Dim goodsSum, servicesSum, goodsReward, servicesReward As Decimal
        frmMainFinances.ListView2.Items.Clear()
        For i = 0 To myStaff.Count - 1
            goodsSum = 0
            servicesSum = 0
            goodsReward = 0
            servicesReward = 0
            For j = 0 To mySells.Count - 1
                ' Sales with no employee are skipped, since CDbl on blank text would throw.
                If String.IsNullOrWhiteSpace(mySells(j).EmployeeID) Then
                    Continue For
                End If
                ' The text ID is converted to a number, so "7" matches staff ID 7.
                If myStaff(i).ID = CDbl(mySells(j).EmployeeID) Then
                    ' Val reads leading numeric text and gives 0 for text that is not a number, so
                    ' price "12.5" with quantity "2" adds 25.
                    goodsSum = goodsSum + Val(mySells(j).Price) * Val(mySells(j).Quantity)
                    goodsReward = goodsReward + CountSellReward(myStaff(i).ID, mySells(j))
                End If
            Next
            For a = 0 To myServiceSells.Count - 1
                If String.IsNullOrWhiteSpace(myServiceSells(a).EmployeeID) Then
                    Continue For
                End If
                If myStaff(i).ID = CDbl(myServiceSells(a).EmployeeID) Then
                    servicesSum = servicesSum + Val(myServiceSells(a).Price) * Val(myServiceSells(a).Quantity)
                    servicesReward = servicesReward + CountServiceSellReward(myStaff(i).ID, myServiceSells(a))
                End If
            Next
            With frmMainFinances.ListView2
                .Items.Add(CStr(myStaff(i).ID))
                .Items(.Items.Count - 1).SubItems.Add(myStaff(i).Surname & " " & myStaff(i).Name & " " & myStaff(i).MiddleName)
                ' The decimal separator from the current culture is shown as a dot.
                .Items(.Items.Count - 1).SubItems.Add(goodsSum.ToString().Replace(",", "."))
                .Items(.Items.Count - 1).SubItems.Add(servicesSum.ToString().Replace(",", "."))
                .Items(.Items.Count - 1).SubItems.Add(goodsReward.ToString().Replace(",", "."))
                .Items(.Items.Count - 1).SubItems.Add(servicesReward.ToString().Replace(",", "."))
            End With
        Next
        ColorListviewItems(frmMainFinances.ListView2)
        Me.Close()
    End Sub

    Private Function CountSellReward(ByVal staffID As Integer, ByVal sell As sell) As Decimal
        Dim i As Integer
        For i = 0 To myStaffReward.Count - 1
            ' Only the first rule that matches the employee, the good and the type "Good" is used.
            If myStaffReward(i).EmployeeID = staffID And myStaffReward(i).GoodOrServiceID = sell.GoodID And myStaffReward(i).Type = "Good" Then
                ' A nonzero fixed reward overrides the percent: price 200, quantity 3 and 5% give
                ' 30, while a fixed reward of 10 gives 10 × 3 = 30.
                If myStaffReward(i).GoodsFixedReward = 0 Then
                    Return Val(sell.Price) * Val(sell.Quantity) * myStaffReward(i).GoodsPercentReward / 100
                Else
                    Return myStaffReward(i).GoodsFixedReward * Val(sell.Quantity)
                End If
            End If
        Next
        Return 0
    End Function

    Private Function CountServiceSellReward(ByVal staffID As Integer, ByVal sell As serviceSell) As Decimal
        ' The ID stays -1 until a service with the same name is found, because the sale record is
        ' matched to a service by name rather than by ID.
        Dim ID As Integer = -1
        Dim i, j As Integer
        For i = 0 To myServices.Count - 1
            If myServices(i).Name = sell.Name Then
                ID = myServices(i).ID
                Exit For
            End If
        Next
        ' A sale whose service name matches no service earns no reward.
        If ID = -1 Then : Return 0 : End If
        For j = 0 To myStaffReward.Count - 1
            If myStaffReward(j).EmployeeID = staffID And myStaffReward(j).GoodOrServiceID = ID And myStaffReward(j).Type = "Service" Then
                If myStaffReward(j).ServicesFixedReward = 0 Then
                    Return Val(sell.Price) * Val(sell.Quantity) * myStaffReward(j).ServicesPercentReward / 100
                Else
                    Return myStaffReward(j).ServicesFixedReward * Val(sell.Quantity)
                End If
            End If
        Next
        Return 0
    End Function
End Class
