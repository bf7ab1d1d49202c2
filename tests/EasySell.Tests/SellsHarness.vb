Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Окно «Продажи» (frmMain) в тестах: клиент с русскими настройками даты (как у пользователя программы),
''' своя папка данных клиента (локальная база задач, файл rss), вход администратором и модуль «Продажи»
''' из меню окна администрирования.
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

    ''' <summary>Настройки, которые меняют эти тесты (фильтр филиалов, окно настроек), — к значениям по умолчанию.</summary>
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

    ''' <summary>Вход администратором и переход в модуль «Продажи»; окно активации отвечает «демонстрационный режим».</summary>
    Public Function Open() As frmMain
        Dim admin As frmMainAdmin = CType(Client.LogIn(), frmMainAdmin)
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        admin.ПродажиToolStripMenuItem.PerformClick()
        Return Client.Forms.frmMain
    End Function

    ''' <summary>Начальные данные теста: запрос к серверу, как его шлет клиент (до входа — от имени admin).</summary>
    Public Sub Send(sql As String)
        If serverIP Is Nothing OrElse port <> Client.Server.Port.ToString() Then
            serverIP = "127.0.0.1" : port = Client.Server.Port.ToString() : serverName = "EasySellWCFService"
        End If
        SendCommand(sql)
    End Sub

    ''' <summary>Остаток товара на сервере.</summary>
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

''' <summary>Действия пользователя в окнах, у которых нет своего метода (клавиша, щелчок ячейки или заголовка колонки).</summary>
Public Module SellsUI

    Private failure As Exception

    ''' <summary>Как UI.Answer, но ошибка внутри ответа закрывает окно и поднимается потом в Check.</summary>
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

    ''' <summary>Отвечать «Да» на каждый вопрос MsgBox (на прочие сообщения — кнопкой по умолчанию); тексты — в UI.Messages.</summary>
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

    ''' <summary>Обработчик события формы, как его вызывает окно (имя — как в коде формы).</summary>
    Public Sub Raise(form As Form, handler As String, sender As Object, e As EventArgs)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {sender, e})
    End Sub

    ''' <summary>Щелчок по заголовку колонки списка.</summary>
    Public Sub ClickColumn(list As ListView, column As Integer)
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New ColumnClickEventArgs(column)})
    End Sub

    ''' <summary>Количество в колонке 2 строки списка мастера продажи: F2, ввод числа, Enter.</summary>
    Public Sub EnterQuantity(form As Form, list As ListView, row As Integer, quantity As String)
        list.SelectedIndices.Clear()
        list.Items(row).Selected = True
        Raise(form, list.Name & "_KeyDown", list, New KeyEventArgs(Keys.F2))
        Dim editor As TextBox = CType(form.Controls.Find("TextBox1", True)(0), TextBox)
        editor.Text = quantity
        Raise(form, "TextBox1_LostFocus", editor, EventArgs.Empty)
    End Sub

    ''' <summary>Тексты колонки списка сверху вниз.</summary>
    Public Function Column(list As ListView, index As Integer) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(index).Text).ToArray()
    End Function

End Module
