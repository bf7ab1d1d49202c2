''' <summary>
''' Date range for the goods sales list (frmMain). Opened from frmMain (ShowDialog).
''' </summary>
Public Class frmRange

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRange_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        dtpStart.Value = rangeStart  'Вносим в пикеры последний запомненный диапазон
        dtpEnd.Value = rangeEnd
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        'Remember the chosen range in whole days: the sales list is filtered by it on the client too
        rangeStart = dtpStart.Value.Date
        rangeEnd = dtpEnd.Value.Date.AddDays(1).AddSeconds(-1)
        RefreshSellListWithRange(rangeStart.ToString("yyyyMMdd"), rangeEnd.ToString("yyyyMMdd"))
        Me.Close()
    End Sub
End Class
