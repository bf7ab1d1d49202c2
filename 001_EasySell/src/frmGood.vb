Imports System.IO
Imports System.Text

''' <summary>
''' Dialog for adding or editing one product. The mode comes from the window title: "Новый товар"
''' adds, "Редактирование товара" updates. Any other title closes without saving.
''' </summary>
Public Class frmGood


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmGood_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Images are uploaded and downloaded by selectedGoodID, and the images tab is only enabled
        ' outside "Новый товар" mode.
        If Me.Text = "Новый товар" Then
            TabControl2.Enabled = False
        Else
            TabControl2.Enabled = True
        End If

        Try
            For Each i As Integer In lstAttachments.SelectedIndices
                Dim loadSuccess As Boolean = FileTransferProcedures.DownloadImage(selectedGoodID, lstAttachments.Items(i).SubItems(1).Text)
                If loadSuccess Then
                    PictureBox1.Load(appPath & "\Images\" & selectedGoodID.ToString & "_" & lstAttachments.Items(i).SubItems(1).Text)
                End If
            Next
        Catch ex As Exception

        End Try

        ' The preview always starts empty, whatever the loop above loaded.
        PictureBox1.Image = Nothing

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.Text = "Новый товар" Then
            Dim newGood As New good
            With newGood
                .Name = txtName.Text
                .Price = txtPrice.Text
                .SellPrice = txtSellPrice.Text
                .Dimension = txtDimension.Text
                .Type = cmbGroup.SelectedItem
                .Provider = txtProvider.Text
                .Quantity = txtQuantity.Text
                .URL = txtURL.Text
                .Store = cmbStore.SelectedItem
                .Artikel = txtArtikel.Text
                .Description = txtDescription.Text
            End With
            ' Each row becomes "date#name#". For example, two rows give "d1#a.jpg#d2#b.jpg#", with
            ' a trailing '#'. Fields are not escaped, so a '#' inside a name splits it.
            Dim attachString As String = ""
            For i As Integer = 0 To lstAttachments.Items.Count - 1
                attachString = attachString & lstAttachments.Items(i).SubItems(0).Text & "#" & lstAttachments.Items(i).SubItems(1).Text & "#"
            Next
            newGood.Attachment = attachString

            myGoods.Add(newGood)
            GoodsProcedures.AddGoodToDataBase(newGood)
        End If
        If Me.Text = "Редактирование товара" Then
            Dim newGood As New good
            With newGood
                .ID = selectedGoodID
                .Name = txtName.Text
                .Price = txtPrice.Text
                .SellPrice = txtSellPrice.Text
                .Dimension = txtDimension.Text
                .Type = cmbGroup.SelectedItem
                .Provider = txtProvider.Text
                .Quantity = txtQuantity.Text
                .URL = txtURL.Text
                .Store = cmbStore.SelectedItem
                .Artikel = txtArtikel.Text
                .Description = txtDescription.Text
            End With
            Dim attachString As String = ""
            For i As Integer = 0 To lstAttachments.Items.Count - 1
                attachString = attachString & lstAttachments.Items(i).SubItems(0).Text & "#" & lstAttachments.Items(i).SubItems(1).Text & "#"
            Next
            newGood.Attachment = attachString

            ' Only the first cached entry with this ID is replaced. If none matches, the cache is
            ' left as is, but the database is still updated.
            For i As Integer = 0 To myGoods.Count - 1
                If myGoods(i).ID = selectedGoodID Then
                    myGoods(i) = newGood
                    Exit For
                End If
            Next

            GoodsProcedures.UpdateGoodInDataBase(newGood)

            ' Reselects the edited row in the main list, matching column 0 against the ID, so it
            ' stays in view.
            For i As Integer = 0 To frmMainStore.lstGoods.Items.Count - 1
                If frmMainStore.lstGoods.Items(i).SubItems(0).Text = selectedGoodID.ToString Then
                    frmMainStore.lstGoods.Items(i).Selected = True
                    frmMainStore.lstGoods.Items(i).EnsureVisible()
                    Exit For
                End If
            Next

        End If

        Me.Close()
    End Sub

    Private Sub txtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        ' Only digits, backspace (8), '.' (46) and space (32) get through. KeyPress does not see
        ' pasted text.
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 46 And Not Asc(e.KeyChar) = 32 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged

    End Sub

    Private Sub txtSellPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSellPrice.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 46 And Not Asc(e.KeyChar) = 32 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtSellPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSellPrice.TextChanged

    End Sub

    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 46 And Not Asc(e.KeyChar) = 32 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged

    End Sub

    Private Sub btnAddDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDocument.Click
        ' Clears the designer default "OpenFileDialog1" so the dialog opens with no name filled
        ' in.
        OpenFileDialog1.FileName = ""
        Dim answer As DialogResult = OpenFileDialog1.ShowDialog
        If answer = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim filePath As String = OpenFileDialog1.FileName
        If Not String.IsNullOrWhiteSpace(filePath) Then
            ' Column 0 holds the add time and column 1 only the file name, without its folder.
            ' Upload and later downloads use that name.
            lstAttachments.Items.Add(Now())
            lstAttachments.Items(lstAttachments.Items.Count - 1).SubItems.Add(My.Computer.FileSystem.GetName(filePath))
            ColorListviewItems(lstAttachments)
        End If

        Dim newImageToUpload As New EasySellWCFService.UserFile
        newImageToUpload.UserFileName = My.Computer.FileSystem.GetName(filePath)

        Dim rByte As Integer
        Dim fIn As FileStream
        Dim streamLength As Long
        Dim fileBuffer() As Byte

        streamLength = 0
        Try
            fIn = System.IO.File.OpenRead(filePath)
            ' The buffer is exactly the file length. Bytes are read one at a time until ReadByte
            ' returns -1.
            ReDim fileBuffer(fIn.Length - 1)
            While rByte <> -1
                rByte = fIn.ReadByte
                If rByte <> -1 Then fileBuffer(streamLength) = CType(rByte, Byte)
                streamLength += 1
            End While
            fIn.Close()
        Catch ex As Exception
            ' On a read error the row just added is removed and nothing is uploaded.
            If fIn IsNot Nothing Then fIn.Close()
            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now().ToString & "] " & "Add Image Exception: " & ex.Message & vbNewLine, Encoding.UTF8)
            MsgBox("Не удалось прочитать файл!", MsgBoxStyle.Critical)
            lstAttachments.Items(lstAttachments.Items.Count - 1).Remove()
            Exit Sub
        End Try

        newImageToUpload.UserFileStream = fileBuffer

        Dim fileName As String = My.Computer.FileSystem.GetName(filePath)

        ' Stored under this product's ID and file name, which is the pair that DownloadImage later
        ' asks for.
        FileTransferProcedures.UploadImage(newImageToUpload, selectedGoodID, fileName)

    End Sub

    Private Sub btnViewDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewDocument.Click
        Try
            For Each i As Integer In lstAttachments.SelectedIndices
                Dim loadSuccess As Boolean = FileTransferProcedures.DownloadImage(selectedGoodID, lstAttachments.Items(i).SubItems(1).Text)
                If loadSuccess Then
                    Process.Start(appPath & "\Images\" & selectedGoodID.ToString & "_" & lstAttachments.Items(i).SubItems(1).Text)
                Else
                    MsgBox("Не удалось открыть файл!", MsgBoxStyle.Critical)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnDeleteDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDocument.Click
        Dim answer As MsgBoxResult = MsgBox("Удалить выделенные изображения безвозвратно?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If answer <> MsgBoxResult.Yes Then Exit Sub

        ' Removing an item changes SelectedIndices and breaks the For Each, so the scan restarts
        ' after each removal until nothing is selected. Rows leave only this list. On OK the saved
        ' attachment string no longer holds them.
        Do
            For Each i As Integer In lstAttachments.SelectedIndices
                lstAttachments.Items(i).Remove()
                Continue Do
            Next
            Exit Do
        Loop
    End Sub

    Private Sub lstAttachments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAttachments.SelectedIndexChanged
        Try
            ' Every selection change downloads the image again. Errors are swallowed, and the
            ' preview keeps its old image.
            For Each i As Integer In lstAttachments.SelectedIndices
                Dim loadSuccess As Boolean = FileTransferProcedures.DownloadImage(selectedGoodID, lstAttachments.Items(i).SubItems(1).Text)
                If loadSuccess Then
                    ' Under Mono libgdiplus does not open a path with "\" (MONO_IOMAP works only in .NET), so the file is read through File.
                    PictureBox1.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(appPath & "\Images\" & selectedGoodID.ToString & "_" & lstAttachments.Items(i).SubItems(1).Text)))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' img is a local file path from the search control. The steps below repeat
    ''' btnAddDocument_Click.
    ''' </summary>
    Private Sub EaGoogleImage1_SaveButton_Clicked(ByVal img As String) Handles EaGoogleImage1.SaveButton_Clicked
        Dim filePath As String = img
        If Not String.IsNullOrWhiteSpace(filePath) Then
            lstAttachments.Items.Add(Now())
            lstAttachments.Items(lstAttachments.Items.Count - 1).SubItems.Add(My.Computer.FileSystem.GetName(filePath))
            ColorListviewItems(lstAttachments)
        End If

        Dim newImageToUpload As New EasySellWCFService.UserFile
        newImageToUpload.UserFileName = My.Computer.FileSystem.GetName(filePath)

        Dim rByte As Integer
        Dim fIn As FileStream
        Dim streamLength As Long
        Dim fileBuffer() As Byte

        streamLength = 0
        Try
            fIn = System.IO.File.OpenRead(filePath)
            ReDim fileBuffer(fIn.Length - 1)
            While rByte <> -1
                rByte = fIn.ReadByte
                If rByte <> -1 Then fileBuffer(streamLength) = CType(rByte, Byte)
                streamLength += 1
            End While
            fIn.Close()
        Catch ex As Exception
            If fIn IsNot Nothing Then fIn.Close()
            IO.File.AppendAllText(appPath & "\log.txt", "[" & Now().ToString & "] " & "Add Image Exception: " & ex.Message & vbNewLine, Encoding.UTF8)
            MsgBox("Не удалось прочитать файл!", MsgBoxStyle.Critical)
            lstAttachments.Items(lstAttachments.Items.Count - 1).Remove()
            Exit Sub
        End Try

        newImageToUpload.UserFileStream = fileBuffer

        Dim fileName As String = My.Computer.FileSystem.GetName(filePath)

        FileTransferProcedures.UploadImage(newImageToUpload, selectedGoodID, fileName)

        ' Returns to the own-images tab and selects the first row, which loads its preview. Try
        ' covers an empty list.
        TabPage3.Select()
        TabControl2.SelectedIndex = 0
        Try
            lstAttachments.Items(0).Selected = True
        Catch ex As Exception

        End Try

    End Sub

    Private Sub EaGoogleImage1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EaGoogleImage1.Load

    End Sub


    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' Index 1 is the web search tab. Each visit restarts the search at offset 1, using the
        ' current product name.
        If TabControl2.SelectedIndex = 1 Then
            EaGoogleImage1.SearchString = txtName.Text
            EaGoogleImage1.Offset = 1
            EaGoogleImage1.SearchImages()
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Index 1 is the images tab. Selecting row 0 triggers the preview, and Try covers an empty
        ' list.
        If TabControl1.SelectedIndex = 1 Then
            Try
                lstAttachments.Items(0).Selected = True
            Catch ex As Exception

            End Try

        End If
    End Sub
End Class
