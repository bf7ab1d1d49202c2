Module DiscountsProcedures

    ''' <summary>
    ''' Добавление скидки в БД
    ''' </summary>
    ''' <param name="newDiscount">Новая скидка</param>
    Public Sub AddDiscountToDataBase(ByVal newDiscount As discounts)
        With newDiscount
            ' Discount and Amount go in as quoted text, and the IDs go in unquoted. Values must
            ' follow the table's column order.
            SendCommand("INSERT INTO Discounts VALUES (NULL, '" & EscapeSql(.ProductOrService) & "', " & .ProductOrServiceID.ToString & ", '" & .Discount.ToString & "', '" & _
                        .Amount.ToString & "', '" & EscapeSql(.StartDate) & "', '" & EscapeSql(.EndDate) & "', " & .CardID.ToString & ");")
        End With
    End Sub

    ''' <summary>
    ''' Обновление состава таблицы
    ''' </summary>
    Public Sub RefreshDiscountList()
        myDiscounts.Clear()
        SendCommand("SELECT * FROM Discounts;")
    End Sub

    ''' <summary>
    ''' Удаление скидок из БД
    ''' </summary>
    Public Sub DeleteDiscountFromDataBase()
        ' Any answer other than Yes returns without deleting.
        Select Case MsgBox("Удалить выделенные скидки безвозвратно?", vbQuestion + vbYesNo)
            Case MsgBoxResult.Yes
            Case Else : Exit Sub
        End Select
        For Each item As Integer In frmDiscounts.ListView1.SelectedIndices
            ' Discounts are deleted by ID alone, taken from the first column.
            SendCommand(String.Format("Delete From Discounts Where ID={0};", frmDiscounts.ListView1.Items(item).SubItems(0).Text))
        Next
        ' The list is reloaded once, after all the deletes.
        RefreshDiscountList()
    End Sub

    ''' <summary>
    ''' Экранирование кавычек в строковом значении для SQL
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Module
