Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Ответы на модальные окна клиента в тестах: таймер WinForms срабатывает и внутри ShowDialog/MsgBox,
''' находит открытое окно и отвечает, как ответил бы пользователь.
''' </summary>
Public Module UI

    ''' <summary>Тексты сообщений (MsgBox), которые тест закрыл.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Таймеры ответов; ClientSession останавливает их в конце теста.</summary>
    Public ReadOnly Timers As New List(Of Timer)

    ''' <summary>Когда появится окно типа T, выполнить с ним action (один раз).</summary>
    Public Sub Answer(Of T As Form)(action As Action(Of T))
        Dim tmr As New Timer With {.Interval = 100}
        Timers.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If TypeOf f Is T AndAlso f.Visible Then
                                         tmr.Stop()
                                         action(CType(f, T))
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Закрывать каждое сообщение MsgBox кнопкой по умолчанию (Да, ОК), запоминая его текст.</summary>
    Public Function AnswerMessages() As Timer
        Messages.Clear()
        Dim tmr As New Timer With {.Interval = 100}
        Timers.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                         Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                         'Кнопка по умолчанию (Enter): у кнопок окна MsgBox в Mono DialogResult не задан, результат ставит их щелчок
                                         f.AcceptButton.PerformClick()
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Обработать события окон, пока не выполнится условие.</summary>
    Public Function Until(cond As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim till As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < till
            Application.DoEvents()
            If cond() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return False
    End Function

End Module

''' <summary>
''' Клиент EasySell в процессе теста: сервер 003 на 127.0.0.1 и вход через frmStartUp, как у пользователя.
''' Окна по умолчанию (My.Forms) принадлежат потоку теста.
''' </summary>
Public Class ClientSession
    Implements IDisposable

    Public ReadOnly Server As New ServerHost()
    Friend ReadOnly Forms As Global.EasySell.My.MyProject.MyForms = Global.EasySell.My.MyProject.Forms

    Public Sub New()
        ' Как при запуске программы (событие Startup)
        Global.EasySell.My.MyApplication.PrepareServiceCalls()
    End Sub

    ''' <summary>Вход под login/password; окно активации отвечает «продолжить в демонстрационном режиме».</summary>
    Public Function LogIn(Optional userLogin As String = "admin", Optional userPassword As String = "") As Form
        Dim f As frmStartUp = Forms.frmStartUp
        f.Show()
        f.txtServerIP.Text = "127.0.0.1"
        f.txtPort.Text = Server.Port.ToString()
        f.txtServerName.Text = "EasySellWCFService"
        f.txtLogin.Text = userLogin
        f.txtPassword.Text = userPassword
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        f.btnOK.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Visible AndAlso w IsNot f)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each tmr As Timer In UI.Timers
            tmr.Dispose()
        Next
        UI.Timers.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        'Окна по умолчанию, созданные скрытыми (их заполняет ParseDataSet), закрываются здесь, а не сборщиком мусора в чужом потоке
        For Each field As Reflection.FieldInfo In Forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim hidden As Form = TryCast(field.GetValue(Forms), Form)
            If hidden IsNot Nothing Then hidden.Dispose()
        Next
        Server.Dispose()
    End Sub

End Class
