Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Answers to the client's modal windows in tests: a WinForms timer fires inside ShowDialog/MsgBox too,
''' finds the open window and answers as a user would.
''' </summary>
Public Module UI

    ''' <summary>Texts of the messages (MsgBox) that the test closed.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Answer timers; ClientSession stops them at the end of the test.</summary>
    Public ReadOnly Timers As New List(Of Timer)

    ''' <summary>When a window of type T appears, run action on it (once).</summary>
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

    ''' <summary>Close every MsgBox message with the default button (Yes, OK), keeping its text.</summary>
    Public Function AnswerMessages() As Timer
        Messages.Clear()
        Dim tmr As New Timer With {.Interval = 100}
        Timers.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                         Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                         'Default button (Enter): in Mono the MsgBox buttons have no DialogResult, clicking them sets the result
                                         f.AcceptButton.PerformClick()
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Process window events until the condition holds.</summary>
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
''' EasySell client in the test process: server 003 on 127.0.0.1 and login through frmStartUp, as a user does.
''' The default windows (My.Forms) belong to the test thread.
''' </summary>
Public Class ClientSession
    Implements IDisposable

    Public ReadOnly Server As New ServerHost()
    Friend ReadOnly Forms As Global.EasySell.My.MyProject.MyForms = Global.EasySell.My.MyProject.Forms

    Public Sub New()
        ' As at program start (the Startup event)
        Global.EasySell.My.MyApplication.PrepareServiceCalls()
    End Sub

    ''' <summary>Login as login/password; the activation window answers "continue in demo mode".</summary>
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
        'Default windows created hidden (ParseDataSet fills them) are closed here, not by the garbage collector on another thread
        For Each field As Reflection.FieldInfo In Forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim hidden As Form = TryCast(field.GetValue(Forms), Form)
            If hidden IsNot Nothing Then hidden.Dispose()
        Next
        Server.Dispose()
    End Sub

End Class
