Imports System.Data.SQLite
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Subclasses a tab control's window so that, before the control handles each TCM_ADJUSTRECT
    ''' message, the rectangle is widened by 4 pixels on the left, right and top and by 3 at the
    ''' bottom. This makes the display area larger than the control would otherwise report.
    ''' </summary>
    Private Class NativeTabControl
        Inherits NativeWindow
        Private Const TCM_FIRST As Integer = &H1300
        ''' <summary>
        ''' Works out to &amp;H1328. The handler below compares incoming messages against this code.
        ''' </summary>
        Private Const TCM_ADJUSTRECT As Integer = (TCM_FIRST + 40)
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The rectangle is adjusted whatever the message's wParam is. For example, Left=10,
        ''' Top=30, Right=200, Bottom=150 becomes 6, 26, 204, 153.
        ''' </summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = TCM_ADJUSTRECT Then
                Dim r As RECT = DirectCast(m.GetLParam(GetType(RECT)), RECT)
                r.Left -= 4
                r.Right += 4
                r.Top -= 4
                r.Bottom += 3
                ' Writes the widened rectangle back into the caller's buffer. Without this the
                ' edits stay in the local copy, and the control never sees them.
                Marshal.StructureToPtr(r, m.LParam, True)
            End If
            ' Runs for every message, so messages other than TCM_ADJUSTRECT pass through
            ' unchanged.
            MyBase.WndProc(m)
        End Sub
        ''' <summary>
        ''' The field order Left, Top, Right, Bottom matches the native RECT layout that GetLParam
        ''' and StructureToPtr copy from and to.
        ''' </summary>
        Private Structure RECT
            Public Left As Integer
            Public Top As Integer
            Public Right As Integer
            Public Bottom As Integer
        End Structure
    End Class

    Private Sub ToolStripButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton29.Click
        frmServiceRange.ShowDialog()
    End Sub

    ''' <summary>
    ''' Buttons 30 and 31 act as a two-way switch: each checks itself and unchecks the other. The
    ''' service sells list is rebuilt only after both check states are set.
    ''' </summary>
    Private Sub ToolStripButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton30.Click
        ToolStripButton30.Checked = True
        ToolStripButton31.Checked = False
        RefreshServiceSellList()
    End Sub

    Private Sub ToolStripButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton31.Click
        ToolStripButton31.Checked = True
        ToolStripButton30.Checked = False
        RefreshServiceSellList()
    End Sub

    Private Sub ToolStripTextBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox6.Click

    End Sub

    ''' <summary>
    ''' Searches the second column as you type, ignoring case. It clears the old selection, then
    ''' selects every row whose text contains the box text and scrolls each match into view, so the
    ''' last match is left visible. An empty box matches every row, so everything gets selected.
    ''' </summary>
    Private Sub ToolStripTextBox6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox6.KeyUp
        lstServiceSells.SelectedItems.Clear()
        For i = 0 To lstServiceSells.Items.Count - 1
            With lstServiceSells
                If UCase(.Items(i).SubItems(1).Text).Contains(UCase(ToolStripTextBox6.Text)) Then
                    .Items(i).Selected = True
                    .Items(i).EnsureVisible()
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Nothing selected means every row is selected, so the report covers the whole list. This
    ''' handler sets isPrintNeeded to True; button 33 is the same except that it sets it to False.
    ''' </summary>
    Private Sub ToolStripButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton32.Click
        If lstServiceSells.SelectedItems.Count = 0 Then
            For i = 0 To lstServiceSells.Items.Count - 1
                lstServiceSells.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = True
        ' The Tag string is set before ShowDialog so that it is already in place when the dialog
        ' opens.
        frmSelectReportToPrint.lstReports.Tag = "ServiceSells"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub ToolStripButton33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton33.Click
        If lstServiceSells.SelectedItems.Count = 0 Then
            For i = 0 To lstServiceSells.Items.Count - 1
                lstServiceSells.Items(i).Selected = True
            Next
        End If
        isPrintNeeded = False
        frmSelectReportToPrint.lstReports.Tag = "ServiceSells"
        frmSelectReportToPrint.ShowDialog()
    End Sub

    Private Sub ToolStripButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton34.Click
        frmSearchOptions.ShowDialog()
    End Sub

    Private Sub ToolStripButton35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton35.Click
        ' Disposing the default form instance first means the next reference to frmDiscounts
        ' creates a fresh form, so the dialog opens in a new state each time. The two handlers
        ' below repeat this.
        frmDiscounts.Dispose()
        frmDiscounts.ShowDialog()
    End Sub

    Private Sub ToolStripButton36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton36.Click
        frmDiscounts.Dispose()
        frmDiscounts.ShowDialog()
    End Sub

    Private Sub СкидкиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкидкиToolStripMenuItem.Click
        frmDiscounts.Dispose()
        frmDiscounts.ShowDialog()
    End Sub

    Private Sub РедакторШаблоновToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmTemplateDesigner.ShowDialog()
    End Sub

    Private Sub СменитьМодульToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СменитьМодульToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Marks each selected task as finished, both in the database and in the three in-memory task
    ''' lists.
    ''' </summary>
    Private Sub ToolStripButton38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskFinished.Click
        ' A row is identified by two values: its Tag, which holds the DateTime, and its first
        ' subitem, which holds the ID. The same pair is used to match the database row and the
        ' list entries.
        For Each objTaskForMarkAsFinished In lstTasks.SelectedIndices
            ' A separate connection to sells.krm under appPath is opened and closed for each
            ' selected task.
            Dim mySQLiteConnection As New SQLiteConnection()
            mySQLiteConnection.ConnectionString = "Data Source=" & appPath & "\sells.krm;"
            mySQLiteConnection.Open()
            Dim mySQLiteCommand As SQLiteCommand = mySQLiteConnection.CreateCommand()
            mySQLiteCommand.CommandText = "UPDATE Tasks Set Finished = @Finished WHERE DateTime = @DateTime AND ID = @ID;"
            ' Finished is stored as the text of True.ToString, not as a number.
            mySQLiteCommand.Parameters.AddWithValue("@Finished", True.ToString)
            mySQLiteCommand.Parameters.AddWithValue("@DateTime", CStr(lstTasks.Items.Item(objTaskForMarkAsFinished).Tag))
            mySQLiteCommand.Parameters.AddWithValue("@ID", CStr(lstTasks.Items.Item(objTaskForMarkAsFinished).Subitems.Item(0).Text))
            mySQLiteCommand.ExecuteNonQuery()
            mySQLiteCommand.Dispose()
            mySQLiteConnection.Close()
            ' The same task may sit in more than one of myActualTasks, myTasks and
            ' myRemindedTasks, so each list is scanned and every match is updated. CInt throws if
            ' the ID cell does not hold an integer.
            For i = 0 To myActualTasks.Count - 1
                If myActualTasks.Item(i).ID = CInt(lstTasks.Items.Item(objTaskForMarkAsFinished).Subitems.Item(0).Text) AndAlso myActualTasks.Item(i).DateTime = CStr(lstTasks.Items.Item(objTaskForMarkAsFinished).Tag) Then myActualTasks.Item(i).Finished = True
            Next
            For i = 0 To myTasks.Count - 1
                If myTasks.Item(i).ID = CInt(lstTasks.Items.Item(objTaskForMarkAsFinished).Subitems.Item(0).Text) AndAlso myTasks.Item(i).DateTime = CStr(lstTasks.Items.Item(objTaskForMarkAsFinished).Tag) Then myTasks.Item(i).Finished = True
            Next
            For i = 0 To myRemindedTasks.Count - 1
                If myRemindedTasks.Item(i).ID = CInt(lstTasks.Items.Item(objTaskForMarkAsFinished).Subitems.Item(0).Text) AndAlso myRemindedTasks.Item(i).DateTime = CStr(lstTasks.Items.Item(objTaskForMarkAsFinished).Tag) Then myRemindedTasks.Item(i).Finished = True
            Next
        Next
        ' The visible list is reloaded only after the loop, because that loop is still reading
        ' lstTasks by the selected indices. Only the view whose button is checked gets reloaded.
        If btnTodayTasks.Checked Then GetActualTasks()
        If btnRemindedTasks.Checked Then GetRemidnedTasks()
    End Sub

    ''' <summary>
    ''' The handlers for Финансы, Статистика, Склад and Аукционы follow one sequence. If the
    ''' matching rights flag is set, they remove the tray icon, log each step to log.txt, re-query
    ''' Rules for the current login, hide this form, and show a freshly created module form. Without
    ''' the flag, they show an exclamation message and change nothing.
    ''' </summary>
    Private Sub ФинансыToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ФинансыToolStripMenuItem.Click
        If myRules.Finances = True Then
            icoEasySell.Visible = False
            ' The icon is hidden before it is disposed, so it is removed from the tray immediately
            ' rather than lingering.
            icoEasySell.Dispose()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Getting Rules" & vbNewLine, System.Text.Encoding.UTF8)
            ' Single quotes in the login and password are doubled so that they stay inside the SQL
            ' string literals. For example, O'Neil becomes O''Neil.
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Hide StartUp Form" & vbNewLine, System.Text.Encoding.UTF8)
            Me.Hide()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Show Finance Main Form" & vbNewLine, System.Text.Encoding.UTF8)
            ' Disposing first makes the default instance be created anew, so the module starts
            ' from a new form instead of a previously closed one.
            frmMainFinances.Dispose()
            frmMainFinances.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the finance handler, gated by myRules.Statistic and opening
    ''' frmMainStatistic.
    ''' </summary>
    Private Sub СтатистикаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СтатистикаToolStripMenuItem.Click
        If myRules.Statistic = True Then
            icoEasySell.Visible = False
            icoEasySell.Dispose()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Getting Rules" & vbNewLine, System.Text.Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Hide StartUp Form" & vbNewLine, System.Text.Encoding.UTF8)
            Me.Hide()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Show Statistic Main Form" & vbNewLine, System.Text.Encoding.UTF8)
            frmMainStatistic.Dispose()
            frmMainStatistic.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, gated by myRules.Store and opening frmMainStore.
    ''' </summary>
    Private Sub СкладToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкладToolStripMenuItem.Click
        If myRules.Store = True Then
            icoEasySell.Visible = False
            icoEasySell.Dispose()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Getting Rules" & vbNewLine, System.Text.Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Hide StartUp Form" & vbNewLine, System.Text.Encoding.UTF8)
            Me.Hide()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Show Store Main Form" & vbNewLine, System.Text.Encoding.UTF8)
            frmMainStore.Dispose()
            frmMainStore.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, gated by myRules.Auctions and opening frmMainAuctions.
    ''' </summary>
    Private Sub АукционыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АукционыToolStripMenuItem.Click
        If myRules.Auctions = True Then
            icoEasySell.Visible = False
            icoEasySell.Dispose()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Getting Rules" & vbNewLine, System.Text.Encoding.UTF8)
            SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Hide StartUp Form" & vbNewLine, System.Text.Encoding.UTF8)
            Me.Hide()
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Show Auctions Main Form" & vbNewLine, System.Text.Encoding.UTF8)
            frmMainAuctions.Dispose()
            frmMainAuctions.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other module switches, this one neither writes to the log nor re-queries Rules
    ''' before opening frmMainAdmin. It still removes the tray icon and hides this form first.
    ''' </summary>
    Private Sub АдминистрированиеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АдминистрированиеToolStripMenuItem.Click
        If myRules.Administrator = True Then
            icoEasySell.Visible = False
            icoEasySell.Dispose()
            Me.Hide()
            frmMainAdmin.Dispose()
            frmMainAdmin.Show()
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
