''' <summary>
''' Rebuilds the series of the charts on frmMainStatistic from the shared lists myCards, mySells,
''' myServiceSells, myGoods and myServices. Each Sub clears one chart, groups rows by a key in the
''' parallel arrays Names and Counts (plus a sum array for the sales charts), and then adds one
''' series per key. Slot 0 of every array is reserved at declaration and new keys are appended with
''' ReDim Preserve, so a key's index is the same in every array. The sales-based Subs first re-query
''' their rows for rangeStart..rangeEnd through SendCommand, while the card-based ones use myCards
''' as already loaded. GetCardTypeByID maps a sale's OrganizationID to a card kind for filtering.
''' </summary>
Module Charts
    Public Sub OrganizationsByGroup()
        ' Slot 0 of Counts and Names is never filled, so Names(0) stays Nothing. Cards with an
        ' empty, whitespace-only or Nothing Group are counted there. The chart loop then labels
        ' that slot "Пусто", so the chart always has a "Пусто" series, with value 0 when every
        ' card has a group.
        Dim Counts(0) As Integer
        Dim Names(0) As String
        ' Cards are not reloaded here, so the chart reflects whatever myCards held at call time;
        ' private persons are skipped.
        For i = 0 To myCards.Count - 1 Step 1
            If myCards.Item(i).Organization <> "PRIVATEPERSON" Then
                Dim IsExist As Boolean = False
                Dim Exist As Integer = -1
                ' Linear search over the groups found so far, so groups end up in first-seen
                ' order. Matching is exact string equality, so "Retail" and "Retail " become two
                ' series.
                For v = 0 To UBound(Counts) Step 1
                    If myCards(i).Group = Names(v) Or (v = 0 And String.IsNullOrWhiteSpace(myCards(i).Group)) Then
                        IsExist = True
                        Exist = v
                        Exit For
                    End If
                Next
                If IsExist = True Then
                    Counts(Exist) = Counts(Exist) + 1
                Else
                    ' Both arrays grow together to keep Names(v) and Counts(v) on the same index.
                    ' ReDim Preserve copies each array on every new group.
                    ReDim Preserve Counts(UBound(Counts) + 1)
                    ReDim Preserve Names(UBound(Names) + 1)
                    Counts(UBound(Counts)) = 1
                    Names(UBound(Names)) = myCards(i).Group
                End If
            End If
        Next
        ' Clearing first keeps repeated calls from stacking series from earlier runs.
        frmMainStatistic.chrOrganizationsByGroups.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If String.IsNullOrWhiteSpace(Names(i)) Then Names(i) = "Пусто"
            frmMainStatistic.chrOrganizationsByGroups.Series.Add(Names(i))
            ' Each group is its own series with a single point holding its card count, e.g. three
            ' cards in "Retail" give series "Retail" with value 3.
            frmMainStatistic.chrOrganizationsByGroups.Series(frmMainStatistic.chrOrganizationsByGroups.Series.Count - 1).Points.Add({Counts(i)})

        Next
    End Sub

    Public Sub OrganizationsBySells()
        mySells.Clear()
        ' DateTime is text in dd.MM.yyyy form; the SUBSTR parts reorder it to yyyyMMdd so a text
        ' BETWEEN sorts like a date. For "05.03.2024", SUBSTR(…,7) gives "2024", SUBSTR(…,4,2)
        ' gives "03" and SUBSTR(…,1,2) gives "05", so the value is "20240305". Both ends are
        ' inclusive. The loop below reads mySells after this query, so it relies on the query
        ' having refilled the cleared list.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        myServiceSells.Clear()
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        Dim CountSells(0) As Decimal
        Dim SellsQuantity(0) As Decimal
        Dim Names(0) As String
        For i = 0 To mySells.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            ' The name lookup runs for every sale, before the type filter below. A name that is
            ' empty or Nothing equals Names(0) under VB string comparison, so such sales land in
            ' slot 0.
            For v = 0 To UBound(CountSells) Step 1
                If GetOrganizationNameByID(mySells(i).OrganizationID) = Names(v) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            ' GetCardTypeByID returns "Неизвестно" for an ID with no card, which is not
            ' "PRIVATEPERSON", so such sales are counted here as organization sales.
            If GetCardTypeByID(mySells(i).OrganizationID) <> "PRIVATEPERSON" Then
                If IsExist = True Then
                    ' Val reads the leading number of each value and gives 0 when there is none.
                    ' For example, Price "12.5" and Quantity "4" add 50 to the total.
                    SellsQuantity(Exist) += Val(mySells(i).Price) * Val(mySells(i).Quantity)
                    CountSells(Exist) += 1
                Else
                    ReDim Preserve CountSells(UBound(CountSells) + 1)
                    ReDim Preserve SellsQuantity(UBound(SellsQuantity) + 1)
                    ReDim Preserve Names(UBound(Names) + 1)
                    SellsQuantity(UBound(SellsQuantity)) = Val(mySells(i).Price) * Val(mySells(i).Quantity)
                    CountSells(UBound(CountSells)) = 1
                    Names(UBound(Names)) = GetOrganizationNameByID(mySells(i).OrganizationID)
                End If
            End If
        Next
        frmMainStatistic.chrOrganizationsBySells.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            ' Slot 0 is never charted, so sales whose organization name came back empty are
            ' counted but not shown.
            If Not String.IsNullOrWhiteSpace(Names(i)) Then
                frmMainStatistic.chrOrganizationsBySells.Series.Add(Names(i))
                ' Each organization gets two points in this order: the number of sale rows, then
                ' the summed Price × Quantity. Two sales of 50 and 30 give points 2 and 80.
                frmMainStatistic.chrOrganizationsBySells.Series(frmMainStatistic.chrOrganizationsBySells.Series.Count - 1).Points.Add({CountSells(i)})
                frmMainStatistic.chrOrganizationsBySells.Series(frmMainStatistic.chrOrganizationsBySells.Series.Count - 1).Points.Add({SellsQuantity(i)})
            End If
        Next
    End Sub

    Public Sub PrivatePersonsByGroup()
        Dim Counts(0) As Integer
        Dim Names(0) As String
        For i = 0 To myCards.Count - 1 Step 1
            ' Same grouping as OrganizationsByGroup but keeps only PRIVATEPERSON cards, so every
            ' card falls into exactly one of the two group charts.
            If myCards.Item(i).Organization = "PRIVATEPERSON" Then
                Dim IsExist As Boolean = False
                Dim Exist As Integer = -1
                For v = 0 To UBound(Counts) Step 1
                    If myCards(i).Group = Names(v) Or (v = 0 And String.IsNullOrWhiteSpace(myCards(i).Group)) Then
                        IsExist = True
                        Exist = v
                        Exit For
                    End If
                Next
                If IsExist = True Then
                    Counts(Exist) = Counts(Exist) + 1
                Else
                    ReDim Preserve Counts(UBound(Counts) + 1)
                    ReDim Preserve Names(UBound(Names) + 1)
                    Counts(UBound(Counts)) = 1
                    Names(UBound(Names)) = myCards(i).Group
                End If
            End If
        Next
        ' Empty groups are relabelled "Пусто" below, the same way as in the organization chart.
        frmMainStatistic.chrClientsByGroups.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If String.IsNullOrWhiteSpace(Names(i)) Then Names(i) = "Пусто"
            frmMainStatistic.chrClientsByGroups.Series.Add(Names(i))
            frmMainStatistic.chrClientsByGroups.Series(frmMainStatistic.chrClientsByGroups.Series.Count - 1).Points.Add({Counts(i)})
        Next
    End Sub

    Public Sub PrivatePersonsBySells()
        mySells.Clear()
        ' Same inclusive yyyyMMdd range as in OrganizationsBySells.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        myServiceSells.Clear()
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        Dim CountSells(0) As Decimal
        Dim SellsQuantity(0) As Decimal
        Dim Names(0) As String
        For i = 0 To mySells.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(CountSells) Step 1
                If GetOrganizationNameByID(mySells(i).OrganizationID) = Names(v) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            ' Here "Неизвестно" fails the test, so sales whose ID matches no card are left out of
            ' this chart, while OrganizationsBySells counts them.
            If GetCardTypeByID(mySells(i).OrganizationID) = "PRIVATEPERSON" Then
                If IsExist = True Then
                    SellsQuantity(Exist) += Val(mySells(i).Price) * Val(mySells(i).Quantity)
                    CountSells(Exist) += 1
                Else
                    ReDim Preserve CountSells(UBound(CountSells) + 1)
                    ReDim Preserve SellsQuantity(UBound(SellsQuantity) + 1)
                    ReDim Preserve Names(UBound(Names) + 1)
                    SellsQuantity(UBound(SellsQuantity)) = Val(mySells(i).Price) * Val(mySells(i).Quantity)
                    CountSells(UBound(CountSells)) = 1
                    ' Series are labelled with the name GetOrganizationNameByID returns for the
                    ' person's ID.
                    Names(UBound(Names)) = GetOrganizationNameByID(mySells(i).OrganizationID)
                End If
            End If
        Next
        frmMainStatistic.chrClientsBySells.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If Not String.IsNullOrWhiteSpace(Names(i)) Then
                frmMainStatistic.chrClientsBySells.Series.Add(Names(i))
                frmMainStatistic.chrClientsBySells.Series(frmMainStatistic.chrClientsBySells.Series.Count - 1).Points.Add({CountSells(i)})
                frmMainStatistic.chrClientsBySells.Series(frmMainStatistic.chrClientsBySells.Series.Count - 1).Points.Add({SellsQuantity(i)})
            End If
        Next
    End Sub

    Public Sub GoodsByGroup()
        Dim Counts(0) As Integer
        Dim Names(0) As String
        ' Goods are reloaded on each call, so this chart always uses the whole Goods table with no
        ' date range.
        myGoods.Clear()
        SendCommand("SELECT * FROM Goods;")
        For i = 0 To myGoods.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(Counts) Step 1
                ' Goods are grouped by Type, and an empty or whitespace-only Type falls into slot 0.
                If myGoods(i).Type = Names(v) Or (v = 0 And String.IsNullOrWhiteSpace(myGoods(i).Type)) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            If IsExist = True Then
                Counts(Exist) = Counts(Exist) + 1
            Else
                ReDim Preserve Counts(UBound(Counts) + 1)
                ReDim Preserve Names(UBound(Names) + 1)
                Counts(UBound(Counts)) = 1
                Names(UBound(Names)) = myGoods(i).Type
            End If
        Next
        frmMainStatistic.chrGoodsByGroups.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            ' Goods whose Type is empty are gathered in slot 0, which is charted as "Пусто".
            If String.IsNullOrWhiteSpace(Names(i)) Then Names(i) = "Пусто"
            frmMainStatistic.chrGoodsByGroups.Series.Add(Names(i))
            frmMainStatistic.chrGoodsByGroups.Series(frmMainStatistic.chrGoodsByGroups.Series.Count - 1).Points.Add({Counts(i)})
        Next
    End Sub

    Public Sub GoodsBySells()
        mySells.Clear()
        ' Only Sells is reloaded here; service sales are not part of this chart.
        SendCommand("SELECT * FROM Sells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        Dim Counts(0) As Integer
        Dim Names(0) As String
        For i = 0 To mySells.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(Counts) Step 1
                ' Sales are grouped by the goods name stored on each sale row, so two goods with
                ' the same name are merged into one series.
                If mySells(i).Name = Names(v) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            If IsExist = True Then
                ' CDbl turns the quantity into a Double. The sum is stored back into an Integer
                ' element, which rounds it, e.g. quantities 2 and 3 for one name give 5.
                Counts(Exist) = Counts(Exist) + CDbl(mySells(i).Quantity)
            Else
                ReDim Preserve Counts(UBound(Counts) + 1)
                ReDim Preserve Names(UBound(Names) + 1)
                ' CInt rounds halves to the even number, so a first quantity of 2.5 is stored as
                ' 2.
                Counts(UBound(Counts)) = CInt(mySells(i).Quantity)
                Names(UBound(Names)) = mySells(i).Name
            End If
        Next
        frmMainStatistic.chrGoodsBySells.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            ' Sale rows with an empty name fall into slot 0 and are skipped here.
            If Not String.IsNullOrWhiteSpace(Names(i)) Then
                frmMainStatistic.chrGoodsBySells.Series.Add(Names(i))
                frmMainStatistic.chrGoodsBySells.Series(frmMainStatistic.chrGoodsBySells.Series.Count - 1).Points.Add({Counts(i)})
            End If
        Next
    End Sub

    Public Sub GoodsByCount()
        Dim Counts(0) As Integer
        Dim Names(0) As String
        myGoods.Clear()
        SendCommand("SELECT * FROM Goods;")
        ' Sums stock quantity per goods name over all Goods rows; rows that share a name are added
        ' together.
        For i = 0 To myGoods.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(Counts) Step 1
                If myGoods(i).Name = Names(v) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            If IsExist = True Then
                ' Val means a quantity such as "10 pcs" reads as 10 and a non-numeric one as 0;
                ' "10" and "5" under one name give 15.
                Counts(Exist) = Counts(Exist) + Val(myGoods(i).Quantity)
            Else
                ReDim Preserve Counts(UBound(Counts) + 1)
                ReDim Preserve Names(UBound(Names) + 1)
                Counts(UBound(Counts)) = CInt(Val(myGoods(i).Quantity))
                Names(UBound(Names)) = myGoods(i).Name
            End If
        Next
        frmMainStatistic.chrGoodsByCount.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If Not String.IsNullOrWhiteSpace(Names(i)) Then
                frmMainStatistic.chrGoodsByCount.Series.Add(Names(i))
                frmMainStatistic.chrGoodsByCount.Series(frmMainStatistic.chrGoodsByCount.Series.Count - 1).Points.Add({Counts(i)})
            End If
        Next
    End Sub

    Public Sub ServicesByGroup()
        Dim Counts(0) As Integer
        Dim Names(0) As String
        myServices.Clear()
        ' Services are reloaded in full and grouped by Type like goods; an empty Type is charted
        ' as "Пусто".
        SendCommand("SELECT * FROM Services;")
        For i = 0 To myServices.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(Counts) Step 1
                If myServices(i).Type = Names(v) Or (v = 0 And String.IsNullOrWhiteSpace(myServices(i).Type)) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            If IsExist = True Then
                Counts(Exist) = Counts(Exist) + 1
            Else
                ReDim Preserve Counts(UBound(Counts) + 1)
                ReDim Preserve Names(UBound(Names) + 1)
                Counts(UBound(Counts)) = 1
                Names(UBound(Names)) = myServices(i).Type
            End If
        Next
        frmMainStatistic.chrServicesByGroups.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If String.IsNullOrWhiteSpace(Names(i)) Then Names(i) = "Пусто"
            frmMainStatistic.chrServicesByGroups.Series.Add(Names(i))
            frmMainStatistic.chrServicesByGroups.Series(frmMainStatistic.chrServicesByGroups.Series.Count - 1).Points.Add({Counts(i)})
        Next
    End Sub

    Public Sub ServicesBySells()
        myServiceSells.Clear()
        ' Only ServiceSells is reloaded, with the same inclusive yyyyMMdd date filter as the goods
        ' sales.
        SendCommand("SELECT * FROM ServiceSells WHERE SUBSTR(DateTime,7)||SUBSTR(DateTime,4,2)||SUBSTR(DateTime,1,2) " &
            "BETWEEN '" & rangeStart.Year.ToString & rangeStart.Month.ToString("00") & rangeStart.Day.ToString("00") & "' AND '" & rangeEnd.Year.ToString & rangeEnd.Month.ToString("00") & rangeEnd.Day.ToString("00") & "';")
        Dim Counts(0) As Integer
        Dim Names(0) As String
        For i = 0 To myServiceSells.Count - 1 Step 1
            Dim IsExist As Boolean = False
            Dim Exist As Integer = -1
            For v = 0 To UBound(Counts) Step 1
                If myServiceSells(i).Name = Names(v) Then
                    IsExist = True
                    Exist = v
                    Exit For
                End If
            Next
            If IsExist = True Then
                ' Quantities are summed per service name with the same Double-to-Integer rounding
                ' as GoodsBySells.
                Counts(Exist) = Counts(Exist) + CDbl(myServiceSells(i).Quantity)
            Else
                ReDim Preserve Counts(UBound(Counts) + 1)
                ReDim Preserve Names(UBound(Names) + 1)
                Counts(UBound(Counts)) = CInt(myServiceSells(i).Quantity)
                Names(UBound(Names)) = myServiceSells(i).Name
            End If
        Next
        frmMainStatistic.chrServicesBySells.Series.Clear()
        For i = 0 To UBound(Names) Step 1
            If Not String.IsNullOrWhiteSpace(Names(i)) Then
                frmMainStatistic.chrServicesBySells.Series.Add(Names(i))
                frmMainStatistic.chrServicesBySells.Series(frmMainStatistic.chrServicesBySells.Series.Count - 1).Points.Add({Counts(i)})
            End If
        Next
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding one of three strings; callers
    ''' compare it with "PRIVATEPERSON".
    ''' </summary>
    Public Function GetCardTypeByID(ByVal OrganizationID As Integer)
        Try
            ' The first card whose ID matches decides the result. The loop runs up to
            ' myCards.Count; if no card has the ID it reaches that index, the access throws, and
            ' the Catch returns "Неизвестно".
            For card = 0 To myCards.Count Step 1
                If myCards(card).ID = OrganizationID Then
                    ' Any Organization value other than "PRIVATEPERSON", empty included, is
                    ' reported as "ORGANIZATION".
                    Select Case myCards(card).Organization
                        Case "PRIVATEPERSON"
                            Return "PRIVATEPERSON"
                        Case Else
                            Return "ORGANIZATION"
                    End Select
                End If
            Next
            Return "Неизвестно"
        Catch ex As Exception
            Return "Неизвестно"
        End Try
    End Function
End Module
