''' <summary>
''' A ComboBox that shades its background in the Info system colour while Required is set and its
''' text is empty or whitespace, and uses the Window colour otherwise. The same test runs when
''' Required is assigned and on every text change.
''' </summary>
Public Class EAComboBox
    Inherits ComboBox

    Private _required As Boolean

    Public Property Required As Boolean
        Get
            Return _required
        End Get
        Set(ByVal value As Boolean)
            _required = value
            ' Evaluated here so that setting Required updates the colour without waiting for the
            ' text to change.
            If String.IsNullOrWhiteSpace(Me.Text) And _required Then
                Me.BackColor = System.Drawing.SystemColors.Info
            Else
                Me.BackColor = System.Drawing.SystemColors.Window
            End If
        End Set
    End Property

    Private Sub Me_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        If String.IsNullOrWhiteSpace(Me.Text) And _required Then
            Me.BackColor = System.Drawing.SystemColors.Info
        Else
            Me.BackColor = System.Drawing.SystemColors.Window
        End If
    End Sub
End Class
