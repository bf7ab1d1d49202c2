Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' The «Продажи» (Sales) window (frmMain) in tests: a client with Russian date settings (as the program's user has),
''' its own client data folder (local task database, rss file), login as administrator and the «Продажи» module
''' from the admin window's menu.
''' </summary>
Public Class SellsSession
    Implements IDisposable

    Public ReadOnly Client As New ClientSession()
    Private ReadOnly oldCulture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly oldAppPath As String = appPath

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
        appPath = Path.Combine(Path.GetTempPath(), "easysell-client-" & Guid.NewGuid().ToString("N"))
        ResetSettings()
    End Sub

    ''' <summary>Settings that these tests change (branch filter, settings window) back to their defaults.</summary>
    Private Shared Sub ResetSettings()
        SaveSetting("EasySell - ObvoRia", "Settings", "SelectedStores", "")
        For Each section As String In {"Limitation", "SMSGate"}
            Try
                DeleteSetting("EasySell - ObvoRia", section)
            Catch
            End Try
        Next
        For Each key As String In {"FirstRemind", "SecondRemind", "ThirdRemind", "FourthRemind", "FirstOn", "SecondOn", "ThirdOn", "FourthOn", "HideOnStartUp"}
            Try
                DeleteSetting("EasySell - ObvoRia", "Interface", key)
            Catch
            End Try
        Next
    End Sub

    ''' <summary>Login as administrator and switch to the «Продажи» (Sales) module; the activation window answers "demo mode".</summary>
    Public Function Open() As frmMain
        Dim admin As frmMainAdmin = CType(Client.LogIn(), frmMainAdmin)
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        admin.ПродажиToolStripMenuItem.PerformClick()
        Return Client.Forms.frmMain
    End Function

    ''' <summary>The test's initial data: a request to the server as the client sends it (before login, as admin).</summary>
    Public Sub Send(sql As String)
        If serverIP Is Nothing OrElse port <> Client.Server.Port.ToString() Then
            serverIP = "127.0.0.1" : port = Client.Server.Port.ToString() : serverName = "EasySellWCFService"
        End If
        SendCommand(sql)
    End Sub

    ''' <summary>A good's stock on the server.</summary>
    Public Function Stock(name As String) As Double
        myGoods.Clear()
        SendCommand("SELECT * FROM Goods;")
        Return Val(myGoods.First(Function(g) g.Name = name).Quantity)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ResetSettings()
        Client.Dispose()
        Threading.Thread.CurrentThread.CurrentCulture = oldCulture
        Try
            Directory.Delete(appPath, True)
        Catch
        End Try
        appPath = oldAppPath
    End Sub

End Class

''' <summary>User actions in windows that have no method of their own (a key, a click on a cell or a column header).</summary>
Public Module SellsUI

    Private failure As Exception

    ''' <summary>Like UI.Answer, but an error inside the answer closes the window and is raised later in Check.</summary>
    Public Sub Answer(Of T As Form)(action As Action(Of T))
        UI.Answer(Of T)(Sub(f)
                            Try
                                action(f)
                            Catch ex As Exception
                                failure = ex
                                f.Close()
                            End Try
                        End Sub)
    End Sub

    Public Sub Check()
        If failure Is Nothing Then Return
        Dim ex As Exception = failure
        failure = Nothing
        Throw New Exception("Ошибка в окне: " & ex.Message, ex)
    End Sub

    ''' <summary>Answer «Да» (Yes) to every MsgBox question (other messages with the default button); texts go to UI.Messages.</summary>
    Public Function AnswerYes() As Timer
        UI.Messages.Clear()
        Dim tmr As New Timer With {.Interval = 100}
        UI.Timers.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                         UI.Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                         If f.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString().StartsWith("YesNo") Then
                                             f.GetType().GetMethod("YesClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
                                         Else
                                             f.DialogResult = DialogResult.OK
                                             f.Close()
                                         End If
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>A form's event handler, called as the window calls it (name as in the form's code).</summary>
    Public Sub Raise(form As Form, handler As String, sender As Object, e As EventArgs)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {sender, e})
    End Sub

    ''' <summary>Click on a list's column header.</summary>
    Public Sub ClickColumn(list As ListView, column As Integer)
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New ColumnClickEventArgs(column)})
    End Sub

    ''' <summary>Quantity in column 2 of a row of the sale wizard's list: F2, typing the number, Enter.</summary>
    Public Sub EnterQuantity(form As Form, list As ListView, row As Integer, quantity As String)
        list.SelectedIndices.Clear()
        list.Items(row).Selected = True
        Raise(form, list.Name & "_KeyDown", list, New KeyEventArgs(Keys.F2))
        Dim editor As TextBox = CType(form.Controls.Find("TextBox1", True)(0), TextBox)
        editor.Text = quantity
        Raise(form, "TextBox1_LostFocus", editor, EventArgs.Empty)
    End Sub

    ''' <summary>Texts of a list column from top to bottom.</summary>
    Public Function Column(list As ListView, index As Integer) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(index).Text).ToArray()
    End Function

End Module
