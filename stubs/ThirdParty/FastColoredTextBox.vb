' Заглушка (stand-in) стороннего редактора кода FastColoredTextBox: этот продукт не отдает
' ни один реестр пакетов. Здесь только те члены и события, которые использует EasySell
' (frmTemplateDesigner). Это обычное многострочное текстовое поле; подсветка синтаксиса,
' скобки и прочее оформление будут дописаны позже.

Imports System.ComponentModel

Namespace Global.FastColoredTextBoxNS

    ''' <summary>
    ''' Язык подсветки синтаксиса.
    ''' </summary>
    Public Enum Language
        Custom
        HTML
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ISupportInitialize

        ''' <summary>
        ''' Возникает один раз, когда элемент создан (как Load у UserControl).
        ''' </summary>
        Public Event Load As EventHandler

        Public Sub New()
            Me.Multiline = True
            Me.ScrollBars = ScrollBars.Both
            Me.WordWrap = False
            Me.AcceptsTab = True
            Me.AllowDrop = True
            ' Длина текста не ограничена, как у настоящего редактора (картинки вставляются строкой base64)
            Me.MaxLength = Integer.MaxValue
        End Sub

        ' Свойства оформления: пока только хранятся.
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
            ' Перетащенный текст вставляется туда, где его отпустили
            If drgevent.Data.GetDataPresent(DataFormats.Text) Then
                Me.SelectionStart = Me.GetCharIndexFromPosition(Me.PointToClient(New Point(drgevent.X, drgevent.Y)))
                Me.SelectionLength = 0
                Me.SelectedText = CStr(drgevent.Data.GetData(DataFormats.Text))
            End If
        End Sub

    End Class

End Namespace
