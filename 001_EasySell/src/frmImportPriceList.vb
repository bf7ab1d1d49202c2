''' <summary>
''' Lets the user choose which fields a semicolon-separated price file holds, previews the file,
''' then inserts every row into the Goods table. Field names move between ListBox1 and ListBox2 and
''' are reordered inside ListBox2. Every such change calls PreviewImportPrice, which rebuilds
''' lstPrice's headers from ListBox2 in order. btnOK_Click reads those headers back, so file field k
''' goes to the property named by the header at position k+1, after the "№" column. Timer1 keeps
''' btnOK usable only while a file name is set and at least one field is chosen.
''' </summary>
Public Class frmImportPriceList

    ''' <summary>
    ''' Only the first selected item is appended to ListBox2, because Exit Sub leaves as soon as it
    ''' is moved and the preview is rebuilt. Focus returns to ListBox1 only when nothing was
    ''' selected.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        For Each b In ListBox1.SelectedItems
            ListBox2.Items.Add(b)
            ListBox1.Items.Remove(b)
            PreviewImportPrice()
            Exit Sub
        Next
        ListBox1.Focus()
    End Sub

    ''' <summary>
    ''' Same as Button2_Click, in the other direction: the first selected field goes back to the end
    ''' of ListBox1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        For Each b In ListBox2.SelectedItems
            ListBox1.Items.Add(b)
            ListBox2.Items.Remove(b)
            PreviewImportPrice()
            Exit Sub
        Next
        ListBox2.Focus()
    End Sub

    ''' <summary>
    ''' Moves the selected field one place up, e.g. index 2 is removed and reinserted at 1. The top
    ''' item exits early. With no selection, Item is Nothing and only the preview is rebuilt.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim selectedIndex As Integer = ListBox2.SelectedIndex
        Dim Item As Object = ListBox2.SelectedItem

        If selectedIndex = 0 Then
            Exit Sub
        End If

        If Not Item Is Nothing Then
            ListBox2.Items.RemoveAt(selectedIndex)
            ListBox2.Items.Insert(selectedIndex - 1, Item)
            ' Reselecting the moved item lets repeated clicks keep moving it.
            ListBox2.SelectedItem = Item
        End If
        PreviewImportPrice()
    End Sub

    ''' <summary>
    ''' Moves the selected field one place down. The last item exits early, as does an empty list,
    ''' where SelectedIndex -1 equals Count - 1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim selectedIndex As Integer = ListBox2.SelectedIndex
        Dim Item As Object = ListBox2.SelectedItem


        If Not selectedIndex = ListBox2.Items.Count - 1 Then
        Else
            Exit Sub
        End If


        If Not Item Is Nothing Then
            ListBox2.Items.RemoveAt(selectedIndex)
            ListBox2.Items.Insert(selectedIndex + 1, Item)
            ListBox2.SelectedItem = Item
        End If
        PreviewImportPrice()
    End Sub

    Private Sub frmImportPriceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The headers are rebuilt first, so the preview and btnOK_Click see ListBox2's current order.
    ''' The file is read as windows-1251 and split on CRLF. Each line containing ";" becomes a row
    ''' whose text is its 1-based line number, with lines without ";" still counted.
    ''' </summary>
    Private Sub PreviewImportPrice()
        lstPrice.Columns.Clear()
        lstPrice.Columns.Add("№")
        For ListBoxIndex = 0 To ListBox2.Items.Count - 1
            lstPrice.Columns.Add(ListBox2.Items(ListBoxIndex))
        Next

        If txtFileName.Text <> "" Then
            Try
                Dim file = System.IO.File.ReadAllText(txtFileName.Text, System.Text.Encoding.GetEncoding("windows-1251"))
                txtPreviewFile.Text = file
                Dim lines() As String
                lines = Split(file, vbCrLf)

                lstPrice.Items.Clear()

                Dim i As Integer
                For i = 0 To UBound(lines)
                    Dim s = Split(lines(i), ";")

                    If lines(i).Contains(";") Then
                        lstPrice.Items.Add((i + 1).ToString)
                        Dim j As Integer
                        For j = 0 To UBound(s)
                            ' Caps the values copied per row at Columns.Count. With 3 chosen
                            ' fields there are 4 columns, so s(0) to s(3) are added and any later
                            ' fields are dropped.
                            If j > lstPrice.Columns.Count - 1 Then Exit For
                            lstPrice.Items(lstPrice.Items.Count - 1).SubItems.Add(s(j))
                        Next j
                    End If

                Next i
            Catch ex As Exception
                MsgBox("Не удалось открыть файл!", MsgBoxStyle.Exclamation)
            End Try
            ' Runs whenever a file name is set, even if reading the file failed.
            ListviewPaint.ColorListviewItems(lstPrice)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' And, not AndAlso, so both conditions are always evaluated.
        If Not String.IsNullOrWhiteSpace(txtFileName.Text) And ListBox2.Items.Count > 0 Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub

    Private Sub btnBrowseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        OpenFileDialog1.ShowDialog()
        txtFileName.Text = OpenFileDialog1.FileName
        PreviewImportPrice()
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Button2_Click(sender, e)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub ListBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        Button3_Click(sender, e)
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Every control is disabled because the loop below calls DoEvents, and a click on these
    ''' controls during the import could change lstPrice's headers or start a second import.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        btnBrowseFile.Enabled = False
        ListBox1.Enabled = False
        ListBox2.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        btnOK.Enabled = False
        btnCancel.Enabled = False

        Dim file As String = ""
        Try
            file = System.IO.File.ReadAllText(txtFileName.Text, System.Text.Encoding.GetEncoding("windows-1251"))
        Catch ex As Exception
            MsgBox("Не удалось открыть файл!", MsgBoxStyle.Exclamation)
            Me.Close()
            Exit Sub
        End Try

        Try
            Dim lines() As String
            lines = Split(file, vbCrLf)

            Dim i As Integer
            For i = 0 To UBound(lines)
                ' Percent done is i / UBound * 100. For example, with 5 lines UBound is 4, so i =
                ' 2 gives 50. A single-line file skips this and avoids dividing by zero.
                If UBound(lines) > 0 Then ProgressBar1.Value = (i / UBound(lines)) * 100
                btnOK.Visible = False
                My.Application.DoEvents()
                Dim s = Split(lines(i), ";")


                ' Lines without ";" are skipped, such as the empty string after a final CRLF.
                If lines(i).Contains(";") Then

                    Dim good As New good

                    Dim j As Integer
                    ' Header j reads file field j - 1, and unknown headers are ignored. If a row
                    ' has fewer fields than chosen columns, s(j - 1) throws and the outer Catch
                    ' ends the whole import.
                    For j = 1 To lstPrice.Columns.Count - 1
                        Dim LC As String = lstPrice.Columns(j).Text

                        Select Case LC
                            Case "Название"
                                ' Single quotes become backticks because each value is placed
                                ' inside a single-quoted literal in the INSERT text.
                                good.Name = s(j - 1).Replace("'", "`")
                            Case "Цена"
                                ' Commas become periods before Val, which reads only a period as
                                ' the decimal point, so "12,50" gives 12.5. Text Val cannot read
                                ' gives 0. The second Replace turns a culture comma from ToString
                                ' back into a period.
                                good.Price = Val(s(j - 1).Replace(",", ".")).ToString.Replace(",", ".")
                            Case "Цена продажи"
                                good.SellPrice = Val(s(j - 1).Replace(",", ".")).ToString.Replace(",", ".")
                            Case "Размерность"
                                good.Dimension = s(j - 1).Replace("'", "`")
                            Case "Группа"
                                good.Type = s(j - 1).Replace("'", "`")
                            Case "Поставщик"
                                good.Provider = s(j - 1).Replace("'", "`")
                            Case "Количество"
                                good.Quantity = Val(s(j - 1).Replace(",", ".")).ToString.Replace(",", ".")
                            Case "Страница товара"
                                good.URL = s(j - 1).Replace("'", "`")
                            Case "Артикул"
                                good.Artikel = s(j - 1).Replace("'", "`")
                            Case "Описание"
                                good.Description = s(j - 1).Replace("'", "`")
                            Case Else

                        End Select
                    Next j

                    With good
                        ' The order of VALUES must match the Goods column order: NULL first, then
                        ' two empty strings between URL and Artikel. A field with no chosen column
                        ' uses whatever good holds by default.
                        Dim cmd As String = "INSERT INTO Goods VALUES (NULL, '" & .Name & "', '" & .Price & "', '" & .SellPrice & "', '" & .Dimension & "', '" & .Type & "', '" & .Provider & "', '" & .Quantity & "', '" & .URL & "','','','" & .Artikel & "','" & .Description & "');"
                        SendCommand(cmd)

                        ' The type list is refreshed before it is searched. A group not yet in
                        ' myTypes is stored in the database, added to myTypes and refreshed again,
                        ' so later rows with the same group find it.
                        RefreshTypeList()
                        Dim notNew As Boolean = False
                        Dim m As Integer
                        For m = 0 To myTypes.Count - 1
                            If myTypes(m).Name = good.Type Then notNew = True : Exit For
                        Next
                        If notNew = False Then
                            Dim mtype = New type()
                            mtype.Name = good.Type
                            AddTypeToDataBase(mtype)
                            myTypes.Add(mtype)
                            RefreshTypeList()
                        End If
                    End With
                End If
            Next i
        Catch ex As Exception
            ' Rows inserted before the failure are not removed.
            MsgBox("Во время импорта данных произошла ошибка, возможно, некоторые данные все же были импортированы.", MsgBoxStyle.Exclamation)
            Me.Close()
            Exit Sub
        End Try


        ' Reached only when every line was processed without an exception.
        MsgBox("Импорт успешно выполнен. Все товары были импортированы без привязки к филиалу.", MsgBoxStyle.Information)
        Me.Close()
    End Sub
End Class
