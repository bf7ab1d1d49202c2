' Stand-in for the third-party report generator FastReport: no package registry
' provides this product. Only the members that EasySell calls are here
' (ReportProcedures.vb, frmEditReports.vb, frmReportWizard.vb), and they do the real work
' in a simple form:
'  * a .frx template is a small XML:
'      <Report Title="Window and print job title">
'        <Text Size="12" Bold="True">Text with parameters: [CompanyOfficialName]</Text>
'        <Data Source="DataSet" Size="8">
'          <Column Width="60" Caption="№">[DataSet.ID]</Column>   (width in hundredths of an inch)
'        </Data>
'      </Report>
'    Text is a line of text; Data is a table: one line for each row of the data set's table
'    (row 0 in EasySell holds the column headers; Caption, if present, gives a header line
'    above the table). [Name] is replaced by the parameter's value,
'    [Table.Field] by the current row's field; an unknown name stays as written;
'  * Prepare lays out the lines, Show shows the pages in a preview window (modal),
'    PrintPrepared prints through System.Drawing.Printing to the default printer,
'    Design opens the template text for editing and saves it to the same file.

Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace Global.FastReport

    ''' <summary>
    ''' Report print settings.
    ''' </summary>
    Public Class PrintSettings
        ''' <summary>
        ''' True - show the printer selection dialog before printing.
        ''' </summary>
        Public Property ShowDialog As Boolean = True
    End Class

    ''' <summary>
    ''' Report: the .frx template, the registered data and the parameters.
    ''' </summary>
    Public Class Report
        Implements IDisposable

        ' Preview page: A4 at 100 dots per inch, one-inch margins, as on the default printer
        Private Shared ReadOnly PageBounds As New Rectangle(0, 0, 827, 1169)
        Private Shared ReadOnly MarginBounds As New Rectangle(100, 100, 627, 969)

        Private mFileName As String = ""
        Private mTemplate As XDocument
        Private mDataSet As DataSet
        Private mParameters As New Dictionary(Of String, Object)
        Private mPrintSettings As New PrintSettings
        Private mPrepared As New List(Of PreparedLine)
        Private mPrintIndex As Integer

        ''' <summary>
        ''' Path to the loaded report template.
        ''' </summary>
        Public ReadOnly Property FileName As String
            Get
                Return mFileName
            End Get
        End Property

        Public ReadOnly Property PrintSettings As PrintSettings
            Get
                Return mPrintSettings
            End Get
        End Property

        ''' <summary>
        ''' Report title (the template's Title attribute, otherwise the file name).
        ''' </summary>
        Friend ReadOnly Property Title As String
            Get
                Dim t As String = If(mTemplate Is Nothing, Nothing, mTemplate.Root.@Title)
                Return If(String.IsNullOrEmpty(t), IO.Path.GetFileNameWithoutExtension(mFileName), t)
            End Get
        End Property

        ''' <summary>
        ''' Text of the prepared report: one text line per line, cells separated by tabs.
        ''' </summary>
        Friend ReadOnly Property PreparedText As String
            Get
                Return String.Join(vbNewLine, mPrepared.Select(Function(l) String.Join(vbTab, l.Cells.Select(Function(c) c.Text))))
            End Get
        End Property

        ''' <summary>
        ''' Loads the report template from a file.
        ''' </summary>
        Public Sub Load(ByVal fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Файл отчета отсутствует!", fileName)
            mTemplate = XDocument.Load(fileName)
            mFileName = fileName
        End Sub

        ''' <summary>
        ''' Registers the data set's tables for the report.
        ''' </summary>
        Public Sub RegisterData(ByVal data As DataSet)
            mDataSet = data
        End Sub

        ''' <summary>
        ''' Sets the value of a report parameter (the name may be compound: "Address.Address_City").
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            mParameters(name) = value
        End Sub

        ''' <summary>
        ''' Builds the report: the Text lines and one Data table line for each data row.
        ''' </summary>
        Public Function Prepare() As Boolean
            ClearPrepared()
            For Each el As XElement In mTemplate.Root.Elements()
                If el.Name.LocalName = "Text" Then
                    Dim line As New PreparedLine(el, False)
                    line.Cells.Add(New PreparedCell With {.Text = Fill(el.Value, Nothing)})
                    mPrepared.Add(line)
                ElseIf el.Name.LocalName = "Data" AndAlso mDataSet IsNot Nothing AndAlso mDataSet.Tables.Contains(el.@Source) Then
                    If el.Elements("Column").Any(Function(c) c.@Caption IsNot Nothing) Then
                        Dim header As New PreparedLine(el, True, True)
                        Dim x As Integer = 0
                        For Each col As XElement In el.Elements("Column")
                            header.Cells.Add(New PreparedCell With {.Text = col.@Caption, .Left = x, .Width = CInt(Val(col.@Width))})
                            x += header.Cells.Last().Width
                        Next
                        mPrepared.Add(header)
                    End If
                    For Each row As DataRow In mDataSet.Tables(el.@Source).Rows
                        Dim line As New PreparedLine(el, True)
                        Dim x As Integer = 0
                        For Each col As XElement In el.Elements("Column")
                            Dim w As Integer = CInt(Val(col.@Width))
                            line.Cells.Add(New PreparedCell With {.Text = Fill(col.Value, row), .Left = x, .Width = w})
                            x += w
                        Next
                        mPrepared.Add(line)
                    Next
                End If
            Next
            Return True
        End Function

        ' Substitution of [Parameter] and [Table.Field]
        Private Function Fill(ByVal text As String, ByVal row As DataRow) As String
            Return Regex.Replace(text, "\[([^\[\]]+)\]",
                Function(m As Match) As String
                    Dim name As String = m.Groups(1).Value
                    If row IsNot Nothing AndAlso name.StartsWith(row.Table.TableName & ".") AndAlso row.Table.Columns.Contains(name.Substring(row.Table.TableName.Length + 1)) Then
                        Return row(name.Substring(row.Table.TableName.Length + 1)).ToString()
                    End If
                    If mParameters.ContainsKey(name) Then Return If(mParameters(name), "").ToString()
                    Return m.Value
                End Function)
        End Function

        ''' <summary>
        ''' Prints the prepared report to the default printer (or the one chosen in the dialog).
        ''' </summary>
        Public Sub PrintPrepared()
            Using doc As New PrintDocument
                doc.DocumentName = Title
                AddHandler doc.BeginPrint, Sub() mPrintIndex = 0
                AddHandler doc.PrintPage, AddressOf PrintPage
                If mPrintSettings.ShowDialog Then
                    Using dlg As New PrintDialog With {.Document = doc}
                        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                    End Using
                End If
                ' Without the "Printing" progress window
                doc.PrintController = New StandardPrintController
                doc.Print()
            End Using
        End Sub

        ' One page: lines from the current one while they fit between the margins. Drawn in points
        ' (hundredths of an inch * 0.72): under Mono, on a printer, text in other units does not line up with the lines
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            e.Graphics.PageUnit = GraphicsUnit.Point
            Dim y As Single = e.MarginBounds.Top * 0.72F
            While mPrintIndex < mPrepared.Count
                Dim line As PreparedLine = mPrepared(mPrintIndex)
                Dim h As Single = line.Height(e.Graphics, e.MarginBounds.Width)
                If y + h > e.MarginBounds.Bottom * 0.72F AndAlso y > e.MarginBounds.Top * 0.72F Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                line.Draw(e.Graphics, e.MarginBounds.Left * 0.72F, y, e.MarginBounds.Width, h)
                y += h
                mPrintIndex += 1
            End While
            e.HasMorePages = False
        End Sub

        ''' <summary>
        ''' Pages of the prepared report as pictures (for the preview window).
        ''' </summary>
        Friend Function RenderPages() As List(Of Bitmap)
            Dim pages As New List(Of Bitmap)
            mPrintIndex = 0
            Dim more As Boolean = True
            While more
                ' At 72 dpi a point is a pixel: libgdiplus draws the text on a picture in pixels
                ' and the lines in points, so only then do both stand in one place.
                Dim page As New Bitmap(CInt(PageBounds.Width * 0.72F), CInt(PageBounds.Height * 0.72F))
                page.SetResolution(72, 72)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, MarginBounds, PageBounds, Nothing)
                    PrintPage(Me, e)
                    more = e.HasMorePages
                End Using
                pages.Add(page)
            End While
            Return pages
        End Function

        ''' <summary>
        ''' Shows the prepared report in the preview window (modal).
        ''' </summary>
        Public Sub Show()
            Using f As New PreviewForm(Me)
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' Opens the template in the designer (modal = True - modal); the designer saves it to the same file.
        ''' </summary>
        Public Sub Design(ByVal modal As Boolean)
            Dim f As New DesignerForm(Me)
            If modal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        End Sub

        Private Sub ClearPrepared()
            For Each line As PreparedLine In mPrepared
                line.Font.Dispose()
            Next
            mPrepared.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ClearPrepared()
            mDataSet = Nothing
            mParameters.Clear()
        End Sub

    End Class

    ''' <summary>
    ''' Cell of a prepared line: text, indent and width (0 - the whole line).
    ''' </summary>
    Friend Class PreparedCell
        Public Text As String
        Public Left As Integer
        Public Width As Integer
    End Class

    ''' <summary>
    ''' Line of the prepared report: cells, font (the element's Size and Bold attributes), borders for tables.
    ''' </summary>
    Friend Class PreparedLine
        Public ReadOnly Cells As New List(Of PreparedCell)
        Public ReadOnly Font As Font
        Public ReadOnly Border As Boolean

        Public Sub New(ByVal el As XElement, ByVal border As Boolean, Optional ByVal bold As Boolean = False)
            Dim size As Single = If(el.@Size Is Nothing, If(border, 8, 9), CSng(Val(el.@Size)))
            Font = New Font(FontFamily.GenericSansSerif, size, If(bold OrElse el.@Bold = "True", FontStyle.Bold, FontStyle.Regular))
            Me.Border = border
        End Sub

        ' Cell width in points (width and cell.Width are in hundredths of an inch)
        Private Function CellWidth(ByVal cell As PreparedCell, ByVal width As Integer) As Single
            Return If(cell.Width = 0, width, cell.Width) * 0.72F
        End Function

        ' Cell text in lines no wider than the cell (word wrap): when printing under Mono
        ' DrawString into a rectangle outputs nothing, so the lines are split here
        Private Function Wrap(ByVal g As Graphics, ByVal text As String, ByVal width As Single) As String
            Dim lines As New List(Of String)
            For Each paragraph As String In text.Replace(vbCr, "").Split(CChar(vbLf))
                Dim line As String = ""
                For Each word As String In paragraph.Split(" "c)
                    If line <> "" AndAlso g.MeasureString(line & " " & word, Font).Width > width Then
                        lines.Add(line)
                        line = word
                    Else
                        line = If(line = "", word, line & " " & word)
                    End If
                    ' A word wider than the cell is broken inside it
                    Do While line.Length > 1 AndAlso g.MeasureString(line, Font).Width > width
                        Dim n As Integer = line.Length - 1
                        Do While n > 1 AndAlso g.MeasureString(line.Substring(0, n), Font).Width > width
                            n -= 1
                        Loop
                        lines.Add(line.Substring(0, n))
                        line = line.Substring(n)
                    Loop
                Next
                lines.Add(line)
            Next
            Return String.Join(vbLf, lines)
        End Function

        Public Function Height(ByVal g As Graphics, ByVal width As Integer) As Single
            Dim h As Single = Font.GetHeight(g) + 4
            For Each cell As PreparedCell In Cells
                h = Math.Max(h, g.MeasureString(Wrap(g, cell.Text, CellWidth(cell, width) - 4), Font).Height + 4)
            Next
            Return h
        End Function

        Public Sub Draw(ByVal g As Graphics, ByVal left As Single, ByVal top As Single, ByVal width As Integer, ByVal h As Single)
            For Each cell As PreparedCell In Cells
                Dim w As Single = CellWidth(cell, width)
                g.DrawString(Wrap(g, cell.Text, w - 4), Font, Brushes.Black, left + cell.Left * 0.72F + 2, top + 2)
                If Border Then g.DrawRectangle(Pens.Black, left + cell.Left * 0.72F, top, w, h)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Preview window: the prepared report's pages and the "Печать" (Print) and "Закрыть" (Close) buttons.
    ''' </summary>
    Friend Class PreviewForm
        Inherits Form

        Friend ReadOnly Report As Report

        Public Sub New(ByVal report As Report)
            Me.Report = report
            Me.Text = "Предварительный просмотр - " & report.Title
            Me.Size = New Size(900, 700)
            Me.StartPosition = FormStartPosition.CenterScreen
            Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            For Each page As Bitmap In report.RenderPages()
                pages.Controls.Add(New PictureBox With {.Image = page, .Size = page.Size, .Margin = New Padding(10)})
            Next
            Dim tools As New ToolStrip
            tools.Items.Add("Печать", Nothing, Sub() report.PrintPrepared())
            tools.Items.Add("Закрыть", Nothing, Sub() Me.Close())
            Me.Controls.Add(pages)
            Me.Controls.Add(tools)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each box As PictureBox In Me.Controls.OfType(Of FlowLayoutPanel).First().Controls
                    box.Image.Dispose()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Report designer: the template text for editing; "Сохранить" (Save) writes it to the template file.
    ''' </summary>
    Friend Class DesignerForm
        Inherits Form

        Friend ReadOnly txtTemplate As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .AcceptsTab = True, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Friend ReadOnly btnSave As New ToolStripButton("Сохранить")
        Private ReadOnly mReport As Report

        Public Sub New(ByVal report As Report)
            mReport = report
            Me.Text = "Дизайнер отчета - " & IO.Path.GetFileName(report.FileName)
            Me.Size = New Size(800, 600)
            Me.StartPosition = FormStartPosition.CenterScreen
            txtTemplate.Text = IO.File.ReadAllText(report.FileName)
            AddHandler btnSave.Click, AddressOf btnSave_Click
            Dim tools As New ToolStrip
            tools.Items.Add(btnSave)
            tools.Items.Add("Закрыть", Nothing, Sub() Me.Close())
            Me.Controls.Add(txtTemplate)
            Me.Controls.Add(tools)
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                XDocument.Parse(txtTemplate.Text)
            Catch ex As Exception
                MsgBox("Шаблон не сохранен: " & ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            IO.File.WriteAllText(mReport.FileName, txtTemplate.Text)
            mReport.Load(mReport.FileName)
        End Sub
    End Class

End Namespace
