''' <summary>
''' Shows a busy indicator whose state other code sets through the public fields: Timer1 copies
''' percentage into the progress bar and PubURL, once set, into the status label, while tmrPoll
''' animates PictureBox1 through ImageList1 frames.
''' </summary>
Public Class frmEndlessProgress
    Public progress As Integer = 0
    Dim wc As Net.WebClient
    Dim Start As Boolean
    Dim PubURL As String
    Public percentage As Integer

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If PubURL IsNot Nothing Then lblStatus.Text = PubURL
        ProgressBar1.Value = percentage
    End Sub

    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        ' Frame indices cycle from 0 through 20, so ImageList1 needs at least 21 images.
        PictureBox1.Image = ImageList1.Images.Item(progress)
        progress = progress + 1
        If progress > 20 Then
            progress = 0
        End If
    End Sub

    Private Sub frmProgress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub
End Class
