' Stand-in for the third-party code editor FastColoredTextBox: no package registry
' provides this product. Only the members and events that EasySell uses are here
' (frmTemplateDesigner). It is a plain multiline text box; syntax highlighting,
' brackets and other styling will be added later.

Imports System.ComponentModel

Namespace Global.FastColoredTextBoxNS

    ''' <summary>
    ''' Syntax highlighting language.
    ''' </summary>
    Public Enum Language
        Custom
        HTML
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ISupportInitialize

        ''' <summary>
        ''' Raised once, when the control is created (like Load of a UserControl).
        ''' </summary>
        Public Event Load As EventHandler

        Public Sub New()
            Me.Multiline = True
            Me.ScrollBars = ScrollBars.Both
            Me.WordWrap = False
            Me.AcceptsTab = True
            Me.AllowDrop = True
            ' Text length is not limited, as in the real editor (pictures are inserted as a base64 string)
            Me.MaxLength = Integer.MaxValue
        End Sub

        ' Styling properties: only stored for now.
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property Language As Language
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property Paddings As Padding
        Public Property SelectionColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            RaiseEvent Load(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnDragDrop(ByVal drgevent As DragEventArgs)
            MyBase.OnDragDrop(drgevent)
            ' Dropped text is inserted where it was released
            If drgevent.Data.GetDataPresent(DataFormats.Text) Then
                Me.SelectionStart = Me.GetCharIndexFromPosition(Me.PointToClient(New Point(drgevent.X, drgevent.Y)))
                Me.SelectionLength = 0
                Me.SelectedText = CStr(drgevent.Data.GetData(DataFormats.Text))
            End If
        End Sub

    End Class

End Namespace
