''' <summary>
''' Text box that paints its background in the system Info color while it is marked required and
''' holds nothing or only whitespace, and in the normal Window color otherwise.
''' </summary>
Public Class EATextBox
    Inherits TextBox
    Private _required As Boolean
    Public Property Required As Boolean
        Get
            Return _required
        End Get
        Set(value As Boolean)
            _required = value
            ' Checked here as well, so changing Required updates the color at once, before any
            ' text change.
            If String.IsNullOrWhiteSpace(Me.Text) And _required Then
                Me.BackColor = System.Drawing.SystemColors.Info
            Else
                Me.BackColor = System.Drawing.SystemColors.Window
            End If
        End Set
    End Property

    Private Sub Me_TextChanged(sender As System.Object, e As System.EventArgs) Handles Me.TextChanged
        If String.IsNullOrWhiteSpace(Me.Text) And _required Then
            Me.BackColor = System.Drawing.SystemColors.Info
        Else
            Me.BackColor = System.Drawing.SystemColors.Window
        End If
    End Sub
End Class
