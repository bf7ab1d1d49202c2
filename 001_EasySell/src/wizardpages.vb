Imports System.Drawing

Public Class WizardPages
    Inherits System.Windows.Forms.TabControl

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const TCM_ADJUSTRECT As Integer = &H1328
        ' Outside the designer this message is answered without the base handler, so the TabPage
        ' keeps its size and position.
        If m.Msg = TCM_ADJUSTRECT AndAlso Not Me.DesignMode Then
            ' don't let .NET mess with the size/position of a TabPage
            m.Result = CType(1, IntPtr)
        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
