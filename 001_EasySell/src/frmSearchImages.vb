' Searches images for the goods picked in the list, uploads the found files and records each
' upload on the matching good. Selecting rows runs a search on each row's second column, stores
' the resulting path in the row's Tag, and colors the row green if a path was found or red if not.
' The upload button then goes through every row with a non-empty Tag, reads that file and uploads
' it under the ID in the first column. It then appends the upload to that good's Attachment and
' saves the good. The Tag is the only link between searching and uploading, and ImageWasLoaded can
' overwrite it for all selected rows.
Imports System.IO
Imports System.ServiceModel

Public Class frmSearchImages


    Private Sub frmSearchImages_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub frmSearchImages_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Disposing the default instance first makes the next access create a fresh progress form
        ' before it is shown modally.
        frmProgress.Dispose()
        frmProgress.ShowDialog()
    End Sub


    Private Sub lstGoods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGoods.SelectedIndexChanged
        Dim selectedGood As Integer
        Dim imgUrl As String
        For Each selectedGood In lstGoods.SelectedIndices()
            EaGoogleImage1.SearchString = lstGoods.Items(selectedGood).SubItems(1).Text
            EaGoogleImage1.Offset = 1
            EaGoogleImage1.SearchImages()
            imgUrl = EaGoogleImage1.LoadedImage
            ' A failed search stores the literal text "Nothing". Because that is not empty, the
            ' upload loop still tries it, and ReadBinFile's IOException catch then skips it.
            If String.IsNullOrWhiteSpace(imgUrl) Then imgUrl = "Nothing"
            lstGoods.Items(selectedGood).Tag = imgUrl
            If imgUrl = "Nothing" Or String.IsNullOrWhiteSpace(imgUrl) Then
                lstGoods.Items(selectedGood).BackColor = Color.Red
            Else
                lstGoods.Items(selectedGood).BackColor = Color.Green
            End If
            My.Application.DoEvents()
        Next
    End Sub

    Private Sub EaGoogleImage1_ImageWasLoaded(img As String) Handles EaGoogleImage1.ImageWasLoaded
        Dim selectedGood As Integer
        For Each selectedGood In lstGoods.SelectedIndices()
            lstGoods.Items(selectedGood).Tag = img
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
        Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Disabling the form stops new clicks from re-entering this handler while DoEvents pumps
        ' messages.
        Enabled = False
        frmEndlessProgress.Show()
        Try
            Dim selectedGood As Integer
            Dim imgUrl As String
            Dim imageNameGenerated As String
            Dim queryGood As Varibles.good
            Dim currFile As EasySellWCFService.UserFile
            Dim i As Integer
            For selectedGood = 0 To lstGoods.Items.Count - 1
                imgUrl = lstGoods.Items(selectedGood).Tag
                If String.IsNullOrEmpty(imgUrl) Then Continue For
                ' Val turns non-numeric text into 0, so such a row matches no good in myGoods
                ' unless a good has ID 0.
                selectedGoodID = Val(lstGoods.Items(selectedGood).SubItems(0).Text)
                currFile = New EasySellWCFService.UserFile
                currFile.UserFileName = My.Computer.FileSystem.GetName(imgUrl)
                currFile.UserFileStream = ReadBinFile(imgUrl)
                If currFile.UserFileStream Is Nothing Then Continue For
                My.Application.DoEvents()
                imageNameGenerated = My.Computer.FileSystem.GetName(imgUrl)
                FileTransferProcedures.UploadImage(currFile, selectedGoodID, imageNameGenerated)
                My.Application.DoEvents()
                queryGood = New Varibles.good()
                For i = 0 To myGoods.Count - 1
                    If myGoods(i).ID = selectedGoodID Then
                        queryGood = myGoods(i)
                        My.Application.DoEvents()
                        ' Each upload appends the current time, then a '#', the file name and
                        ' another '#', so Attachment grows as a '#'-separated list.
                        queryGood.Attachment = queryGood.Attachment & Now.ToString() & "#" & imageNameGenerated & "#"
                        GoodsProcedures.UpdateGoodInDataBase(queryGood)
                        My.Application.DoEvents()
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' Return skips the final Close, but Finally still re-enables the form and hides the
            ' progress window.
            Return
        Finally
            Enabled = True
            frmEndlessProgress.Hide()
        End Try
        Close()
    End Sub

    Private Function ReadBinFile(ByVal file As String)
        Dim _file As Integer
        Try
            Dim FS As IO.FileStream
            FS = IO.File.OpenRead(file)
            ' The array is sized from the file length, and a 0-byte file yields an empty array.
            ' The loop copies one byte at a time until ReadByte returns -1.
            Dim bytes(FS.Length - 1) As Byte
            Dim i As Long = 0
            While _file <> -1
                _file = FS.ReadByte
                If _file <> -1 Then bytes(i) = CByte(_file)
                i += 1
            End While
            FS.Close()
            Return bytes
        Catch ex As IO.IOException
            Return Nothing
        End Try
    End Function

End Class
