''' <summary>
''' Gives a list view alternating row colors and then resizes all of its columns.
''' </summary>
Module ListviewPaint
    Public Sub ColorListviewItems(lstview As System.Windows.Forms.ListView)
        ' An empty list returns before the column widths are changed.
        If lstview.Items.Count = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To lstview.Items.Count - 1
            If i Mod 2 = 0 Then
                lstview.Items(i).BackColor = Color.Gainsboro
            Else
                lstview.Items(i).BackColor = SystemColors.Window
            End If
        Next i

        For index As Integer = 0 To lstview.Columns.Count - 1
            ' A width of -2 tells WinForms to size the column to its header text.
            lstview.Columns.Item(index).Width = -2
        Next
    End Sub
End Module
