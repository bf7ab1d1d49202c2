''' <summary>
''' "Аукционы" (Auctions) module: tender list. Opened from frmMain and frmMainAdmin (Dispose, Show);
''' GetTenders (PublicVariables.vb) fills lstTenders and lblTenderCounter.
''' </summary>
Public Class frmMainAuctions

    Private Sub frmMainAuctions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim EndApp As MsgBoxResult
        EndApp = MsgBox("Вы действительно хотите закрыть приложение?", 4 + 32)
        If EndApp = MsgBoxResult.No Then
            e.Cancel = True
        Else
            frmStartUp.Close()
        End If
    End Sub

    Private Sub frmMainAuctions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TenderObjects.currentPage = 1
        TenderObjects.filter = ""
        RefreshTenders()
    End Sub

    ''' <summary>
    ''' Loads page currentPage filtered by filter; GetTenders does not catch network errors.
    ''' </summary>
    Private Sub RefreshTenders()
        Try
            GetTenders()
        Catch ex As Exception
            lstTenders.Visible = True
            MsgBox("Не удалось получить список тендеров: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Page count: the part after "/" in lblTenderCounter (GetTenders writes it).
    ''' </summary>
    Private Function PageCount() As Integer
        Return Val(Mid(lblTenderCounter.Text, InStr(lblTenderCounter.Text, "/") + 1))
    End Function

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        TenderObjects.filter = Uri.EscapeDataString(txtFilter.Text)
        TenderObjects.currentPage = 1
        RefreshTenders()
    End Sub

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilter.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch.PerformClick()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If TenderObjects.currentPage > 1 Then
            TenderObjects.currentPage -= 1
            RefreshTenders()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If TenderObjects.currentPage < PageCount() Then
            TenderObjects.currentPage += 1
            RefreshTenders()
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshTenders()
    End Sub

    ''' <summary>
    ''' Opens the tender's page (http and https addresses only).
    ''' </summary>
    Private Sub lstTenders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTenders.DoubleClick
        On Error Resume Next
        For Each selectedTender As Integer In lstTenders.SelectedIndices
            Dim link As Uri = Nothing
            If Uri.TryCreate(TenderObjects.myTenders(selectedTender).URL, UriKind.Absolute, link) AndAlso (link.Scheme = Uri.UriSchemeHttp OrElse link.Scheme = Uri.UriSchemeHttps) Then
                Process.Start(link.AbsoluteUri)
            End If
        Next
    End Sub

End Class
