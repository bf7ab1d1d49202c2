''' <summary>
''' Sorts a ListView column of dates (column Tag = "Date") in ascending or descending order.
''' Used in frmMain.SortMyListView (frmMain.4.vb). Built the same way as ListViewStringSort
''' and ListViewNumericSort (ListviewSorter.vb); SortOrder here is System.Windows.Forms.SortOrder.
''' </summary>
Public Class ListViewDateSort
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

        ' Perform date comparison
        If (mSortColumn = 0) Then
            Result = Date.Compare(TextToDate(X1.Text), TextToDate(Y1.Text))
        Else
            Result = Date.Compare(TextToDate(X1.SubItems(mSortColumn).Text), TextToDate(Y1.SubItems(mSortColumn).Text))
        End If

        ' Reverse result if sort order is descending    
        If (mSortOrder = SortOrder.Descending) Then Result = -Result

        Return Result
    End Function

    ' Empty text, or text that is not a date, sorts before all dates
    Private Function TextToDate(ByVal text As String) As Date
        Dim value As Date
        If Date.TryParse(text, value) Then Return value
        Return Date.MinValue
    End Function
End Class
