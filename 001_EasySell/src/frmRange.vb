''' <summary>
''' Диапазон дат для списка продаж товаров (frmMain). Открывается из frmMain (ShowDialog).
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
        'Запоминаем выбранный диапазон целыми днями: список продаж отбирается по нему и на клиенте
        rangeStart = dtpStart.Value.Date
        rangeEnd = dtpEnd.Value.Date.AddDays(1).AddSeconds(-1)
        RefreshSellListWithRange(rangeStart.ToString("yyyyMMdd"), rangeEnd.ToString("yyyyMMdd"))
        Me.Close()
    End Sub
End Class
