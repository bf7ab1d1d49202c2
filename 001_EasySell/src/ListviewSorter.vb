Public Class ListViewColumnSorter
    Implements IComparer


    ' Store the column number    
    Private mSortColumn As Integer

    ' Store the sort order    
    Private mSortOrder As SortOrder

    ' Class constructor.  
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        Me.mSortColumn = sortColumn
        Me.mSortOrder = sortOrder
    End Sub

    Public Enum SortOrder
        Ascending
        Descending
    End Enum

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Result As Integer
        Dim X1 As ListViewItem
        Dim Y1 As ListViewItem

        X1 = CType(x, ListViewItem)
        Y1 = CType(y, ListViewItem)

        ' Perform date comparison    
        If (mSortColumn = 0) Then
            Result = Date.Compare(CDate(X1.Text), CDate(Y1.Text))
        Else
            Result = Date.Compare(CDate(X1.SubItems(mSortColumn).Text), CDate(Y1.SubItems(mSortColumn).Text))
        End If

        ' Reverse result if sort order is descending    
        If (mSortOrder = SortOrder.Descending) Then Result = -Result

        Return Result


    End Function

End Class

Public Class ListViewStringSort
    Implements IComparer


    ' Store the column number    
    Private mSortColumn As Integer

    ' Store the sort order    
    Private mSortOrder As SortOrder

    ' Class constructor.  
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        Me.mSortColumn = sortColumn
        Me.mSortOrder = sortOrder
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Result As Integer
        Dim X1 As ListViewItem
        Dim Y1 As ListViewItem

        X1 = CType(x, ListViewItem)
        Y1 = CType(y, ListViewItem)

        ' Perform String comparison
        If (mSortColumn = 0) Then
            Result = X1.Text.CompareTo(Y1.Text)
        Else
            Result = X1.SubItems(mSortColumn).Text.CompareTo(Y1.SubItems(mSortColumn).Text)
        End If

        ' Reverse result if sort order is descending    
        If (mSortOrder = SortOrder.Descending) Then Result = -Result

        Return Result
    End Function
End Class

Public Class ListViewNumericSort
    Implements IComparer


    ' Store the column number    
    Private mSortColumn As Integer

    ' Store the sort order    
    Private mSortOrder As SortOrder

    ' Class constructor.  
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        Me.mSortColumn = sortColumn
        Me.mSortOrder = sortOrder
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Result As Integer
        Dim X1 As ListViewItem
        Dim Y1 As ListViewItem

        X1 = CType(x, ListViewItem)
        Y1 = CType(y, ListViewItem)

        ' Perform numeric comparison
        If (mSortColumn = 0) Then
            Result = Decimal.Compare(Val(X1.Text), Val(Y1.Text))
        Else
            Result = Decimal.Compare(Val(X1.SubItems(mSortColumn).Text), Val(Y1.SubItems(mSortColumn).Text))
        End If

        ' Reverse result if sort order is descending    
        If (mSortOrder = SortOrder.Descending) Then Result = -Result

        Return Result
    End Function
End Class
