''' <summary>
''' Builds a printable sheet of price labels for the goods selected in frmMainStore.lstGoods and
''' shows it in WebBrowser1. Each input change on the form calls RefreshLabels. RefreshLabels picks
''' an HTML label template from the lstReports choice, fills one copy per selected good through
''' FillLabel, and lays the copies out as table cells, iCels cells per row. isLoaded keeps
''' RefreshLabels idle until the form is first activated, so events raised while controls are set up
''' do nothing. The finished HTML is also written to labels.html in the temp folder, and btnOK opens
''' the browser's print preview.
''' </summary>
Public Class frmLabels
    ''' <summary>
    ''' Set on activation and never cleared again; RefreshLabels exits while it is false.
    ''' </summary>
    Public isLoaded As Boolean = False

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Previews whatever RefreshLabels last wrote into the browser document, not the temp file.
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub frmLabels_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        isLoaded = True
    End Sub

    Private Sub frmLabels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstReports.Items.Clear()

        ' RefreshLabels compares these entry texts exactly to choose a template; the 0 is the
        ' ListView image index.
        lstReports.Items.Add("Простой", 0)
        lstReports.Items.Add("Подробный", 0)

    End Sub

    Private Sub RefreshLabels()

        If Not isLoaded Then Exit Sub

        ' Val reads only a leading number, so "3abc" gives 3 and an empty box gives 0.
        Dim iCels As Integer = CInt(Val(EaTextBox1.Text))

        Dim iSelRep As Integer

        Dim i_STRF As Integer

        Dim strD As String

        Dim strR As String = ""

        Dim strTab As String

        strD = "<!DOCTYPE html PUBLIC ""-//W3C//DTD HTML 4.01//EN"" ""http://www.w3.org/TR/html4/strict.dtd"">"

        ' The ???% width is a placeholder: replaced by a pixel width in fixed-centimetre mode,
        ' otherwise set to 100% after the loop.
        strD = strD & "<html><head><table style=""text-align: left; width: ???%;"" border=""1"" cellpadding=""0"" cellspacing=""0"">"

        strD = strD & "<tbody>"

        ' Only the detailed entry assigns strR, so it wins when both entries are selected, and
        ' strR stays empty when only the simple entry or nothing is selected.
        For Each iSelRep In lstReports.SelectedIndices
            If lstReports.Items(iSelRep).SubItems(0).Text = "Подробный" Then

                strR = "<table style=""text-align: left; width: 100%;"" border=""0"" cellpadding=""2"" cellspacing=""2"">"
                strR = strR & "<tbody>"
                strR = strR & "<tr align=""center"">"
                strR = strR & "<td><small>Company - Department</small></td>"
                strR = strR & "</tr>"
                strR = strR & "<tr align=""center"">"
                strR = strR & "<td><big><big>GoodName</big></big><br>"
                strR = strR & "Поставщик: Supplier Тип: Group<br>"
                strR = strR & "Цена за 1 Dimension<br/><small>Date</small></td>"
                strR = strR & "</tr>"
                strR = strR & "<tr align=""center"">"
                strR = strR & "<td><big><big>Price " & myOrganizationCredits.Money & "</big></big></td>"
                strR = strR & "</tr></tbody></table>"

            End If
        Next

        ' An empty strR means the simple template, and selecting item 0 makes the list show the
        ' template actually used.
        If String.IsNullOrWhiteSpace(strR) Then

            lstReports.Items(0).Selected = True

            strR = "<table style=""text-align: left; width: 100%;"" border=""0"" cellpadding=""2"" cellspacing=""2"">" & vbCrLf
            strR = strR & "<tbody>" & vbCrLf
            strR = strR & "<tr align=""center"">" & vbCrLf
            strR = strR & "<td><small>Company</small></td>" & vbCrLf
            strR = strR & "</tr>" & vbCrLf
            strR = strR & "<tr align=""center"">" & vbCrLf
            strR = strR & "<td><big><big>GoodName</big></big><br>" & vbCrLf
            strR = strR & "Supplier<br>" & vbCrLf
            strR = strR & "Цена за 1 Dimension<br/><small>Date</small></td>" & vbCrLf
            strR = strR & "</tr>" & vbCrLf
            strR = strR & "<tr align=""center"">" & vbCrLf
            strR = strR & "<td><big><big>Price " & myOrganizationCredits.Money & "</big></big></td>" & vbCrLf
            strR = strR & "</tr></tbody></table>" & vbCrLf

        End If

        i_STRF = 0

        ' i_STRF is the cell position inside the current row: a row opens when it reaches 1 and
        ' closes when it reaches iCels.
        For Each iSelRep In frmMainStore.lstGoods.SelectedIndices

            i_STRF = i_STRF + 1

            If i_STRF = 1 Then

                strD = strD & vbCrLf & "<tr>"

                Dim strC As String

                strC = strR

                strC = FillLabel(strC, iSelRep)

                strTab = "style=""" 'присвоение меток ячейки таблицы

                If CheckBox1.Checked Then
                    ' Percentage mode splits the row evenly, e.g. iCels 3 gives Math.Round(33.33)
                    ' = 33%.
                    strTab = strTab & "width: " & Math.Round(100 / iCels).ToString & "%; "
                Else
                    strTab = strTab & "width: " & Math.Round(Val(TextBox2.Text) * 1).ToString & "cm; "
                End If

                ' With CheckBox2 checked no height is written, so the cell height follows its
                ' content.
                If Not CheckBox2.Checked Then strTab = strTab & "height: " & Math.Round(Val(TextBox3.Text) * 1).ToString & "cm; "

                strTab = strTab & """"

                strD = strD & "<td " & strTab & ">" & strC & "</td>" & vbCrLf


            Else

                Dim strC As String

                strC = strR

                strC = FillLabel(strC, iSelRep)

                strTab = "style=""" 'присвоение меток ячейки таблицы

                If CheckBox1.Checked Then
                    strTab = strTab & "width: " & Math.Round(100 / iCels).ToString & "%; "
                Else
                    strTab = strTab & "width: " & Math.Round(Val(TextBox2.Text) * 1).ToString & "cm; "

                    ' Converts centimetres to pixels at 96 per inch (96 / 2.54) and multiplies by
                    ' the cells per row, e.g. 5 cm and 3 per row gives 567px. It first runs at the
                    ' second label; once the placeholder is gone, later calls change nothing.
                    strD = strD.Replace("text-align: left; width: ???%;", "text-align: left; width: " & Math.Round(Val(TextBox2.Text) * 37.795275591 * iCels).ToString & "px;")
                End If

                If Not CheckBox2.Checked Then strTab = strTab & "height: " & Math.Round(Val(TextBox3.Text) * 1).ToString & "cm; "

                strTab = strTab & """"

                strD = strD & "<td " & strTab & ">" & strC & "</td>" & vbCrLf

            End If


            ' With iCels of zero this never matches, so every label lands in the row opened first;
            ' a last row shorter than iCels gets no closing tr.
            If i_STRF = iCels Then
                strD = strD & "</tr>" & vbCrLf
                i_STRF = 0
            End If


        Next

        ' Covers percentage mode and a single fixed-width label, where the placeholder was never
        ' replaced.
        strD = strD.Replace("text-align: left; width: ???%;", "text-align: left; width: 100%;")

        strD = strD & "</tbody></table></body></html>"

        Dim sFileNameN As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\labels.html"

        Call IO.File.WriteAllText(sFileNameN, strD)

        ' A one-space document is assigned when the control is empty so that Document exists for
        ' OpenNew and Write.
        If WebBrowser1.DocumentText = "" Then WebBrowser1.DocumentText = " "
        WebBrowser1.Document.OpenNew(True)
        WebBrowser1.Document.Write(strD)

    End Sub

    Private Function FillLabel(ByVal strT As String, ByVal iItem As Integer) As String
        ' Maps each template token to a value from row iItem of lstGoods (columns 1, 3, 5, 7, 9,
        ' 6), the trade name and today's date; the good name is uppercased.
        Dim d As New System.Collections.Generic.Dictionary(Of String, String)
        d("GoodName") = UCase(frmMainStore.lstGoods.Items(iItem).SubItems(1).Text)
        d("Price") = frmMainStore.lstGoods.Items(iItem).SubItems(3).Text
        d("Dimension") = frmMainStore.lstGoods.Items(iItem).SubItems(5).Text
        d("Supplier") = frmMainStore.lstGoods.Items(iItem).SubItems(7).Text
        d("Company") = myOrganizationCredits.TradeName
        d("Department") = frmMainStore.lstGoods.Items(iItem).SubItems(9).Text
        d("Group") = frmMainStore.lstGoods.Items(iItem).SubItems(6).Text
        d("Date") = DateTime.Now.ToShortDateString
        ' One regex pass replaces every token found; each alternative is a key of d, so the lookup
        ' cannot miss. Inserted text, such as a good name containing "Date", is not substituted
        ' again.
        Return System.Text.RegularExpressions.Regex.Replace(strT, "GoodName|Price|Dimension|Supplier|Company|Department|Group|Date", Function(m As System.Text.RegularExpressions.Match) d(m.Value))
    End Function

    Private Sub EaTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EaTextBox1.TextChanged
        Call RefreshLabels()
    End Sub

    ''' <summary>
    ''' Refresh is tied to Click; the SelectedIndexChanged handler below does nothing, so keyboard
    ''' selection alone does not rebuild the labels.
    ''' </summary>
    Private Sub lstReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.Click
        Call RefreshLabels()
    End Sub

    Private Sub lstReports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReports.SelectedIndexChanged

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' In percentage mode the width comes from iCels, so the centimetre width box is locked.
        TextBox2.ReadOnly = CheckBox1.Checked
        TextBox2.Enabled = Not CheckBox1.Checked

        Call RefreshLabels()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' With height omitted, the centimetre height box is locked.
        TextBox3.ReadOnly = CheckBox2.Checked
        TextBox3.Enabled = Not CheckBox2.Checked

        Call RefreshLabels()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Call RefreshLabels()
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Call RefreshLabels()
    End Sub
End Class
