Option Strict On
Option Explicit On
Option Infer Off

Imports System.Threading
Module StartUp

    Sub Main()

        'Создание формы, которая должна быть создана в основном потоке
        Dim frm As Form = New frmMain
        ' Minimized and kept off the taskbar so the host starts hidden.
        frm.WindowState = FormWindowState.Minimized
        frm.ShowInTaskbar = False

        Dim createdNew As Boolean
        Dim mtx As Mutex = Nothing

        Try

            ' Создание экземпляра Mutex 
            mtx = New Mutex(True, "Global\EasySellServer", createdNew)

            If mtx Is Nothing Then
                'Не получилось создать Mutex - такой уже существует
                mtx = Mutex.OpenExisting("Global\EasySellServer")
            ElseIf Not createdNew Then
                ' The Global\ name makes this check machine-wide, so a second instance in any
                ' session stops here.
                MsgBox("Допускается запуск только одного экземпляра сервера EasySellServer.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly)
                End
            End If
            
        Catch ex As Exception

            ' Any failure creating the mutex ends startup without a message.
            Exit Sub

        End Try
        'Есть только один мьютекс в системе, под именем "Global\EasySellServer"

        System.Windows.Forms.Application.Run(frm)
        GC.KeepAlive(mtx)

    End Sub

End Module
