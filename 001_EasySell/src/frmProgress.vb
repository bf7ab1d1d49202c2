''' <summary>
''' Walks every item of frmSearchImages.lstGoods in turn, selecting it and waiting until its Tag is
''' filled, while the timers show percentage and an animation. Items tagged "Nothing" or blank turn
''' red. Button1 sets stopsearch, which makes the loop close the form early.
''' </summary>
Public Class frmProgress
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
        PictureBox1.Image = ImageList1.Images.Item(progress)
        progress = progress + 1
        If progress > 20 Then
            progress = 0
        End If
    End Sub

    private stopsearch as boolean=false
    Private Sub frmProgress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        For i As Integer = 0 To frmSearchImages.lstGoods.Items.Count - 1
            frmSearchImages.lstGoods.Items(i).Selected = True
            frmSearchImages.lstGoods.Items(i).EnsureVisible
            If frmSearchImages.lstGoods.Items.Count > 1 Then
                ' VB's / divides as floating point and the result is rounded into the Integer:
                ' with 4 items, i = 1 gives 1 / 3 * 100 = 33.3, stored as 33, and the last item
                ' gives 100.
                percentage = i / (frmSearchImages.lstGoods.Items.Count - 1) * 100
            Else
                ' A single item counts as complete, which also avoids dividing by zero.
                percentage = 100
            End If
            ' Lets an abort click set stopsearch, which is checked before and while waiting.
            My.Application.DoEvents()
            if stopsearch then
                Close()
                exit sub
            end if
            Dim res As String = frmSearchImages.lstGoods.Items(i).Tag
            ' Waits until something fills the Tag or the abort click arrives, pumping messages so
            ' the timers and Button1 keep working.
            Do While string.IsNullOrEmpty(frmSearchImages.lstGoods.Items(i).Tag)
                My.Application.DoEvents()
                If stopsearch Then
                    Close()
                    Exit Sub
                End If
            Loop
            res = frmSearchImages.lstGoods.Items(i).Tag
            If res = "Nothing" Or String.IsNullOrWhiteSpace(res) Then
                frmSearchImages.lstGoods.Items(i).BackColor = Color.Red
            End If
        Next
        Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        stopsearch = True
        
    End Sub
End Class
