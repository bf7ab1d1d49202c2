''' <summary>
''' Animates PictureBox1 by showing ImageList1 frames in turn on each tmrPoll tick.
''' </summary>
Public Class frmDataProgress
    Dim progress As Integer = 0

    Private Sub tmrPoll_Tick(sender As Object, e As EventArgs) Handles tmrPoll.Tick
        PictureBox1.Image = ImageList1.Images(progress)
        progress = progress + 1
        ' Index 20 is shown before wrapping to 0, so ImageList1 needs at least 21 images.
        If progress > 20 Then
            progress = 0
        End If
    End Sub
End Class
