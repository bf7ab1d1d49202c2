''' <summary>
''' A message form that Button1 closes.
''' </summary>
Public Class frmServerDownMessage

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
