' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization.Charting),
' which Mono does not implement (Chart.BeginInit throws NotImplementedException). Only the members
' that EasySell uses (charts.vb and frmMainStatistic.Designer.vb) are here. The chart type is not set there,
' so series are drawn as the real control's default draws them: as columns (GDI+), with a title and legend.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Chart: series (Series) in the plot area, titles and legend.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette() As Color = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.Sienna, Color.HotPink, Color.Gray}

        Public ReadOnly Property Series As New SeriesCollection(Me)
        Public ReadOnly Property ChartAreas As New ChartAreaCollection(Me)
        Public ReadOnly Property Legends As New LegendCollection(Me)
        Public ReadOnly Property Titles As New TitleCollection(Me)

        Public Sub New()
            Me.DoubleBuffered = True
            Me.BackColor = Color.White
            Me.SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-4, -4)

            'Titles at the top
            For Each t As Title In Titles
                Dim h As Integer = CInt(g.MeasureString(t.Text, Font).Height)
                TextRenderer.DrawText(g, t.Text, Font, New Rectangle(area.Left, area.Top, area.Width, h), ForeColor, TextFormatFlags.HorizontalCenter)
                area = New Rectangle(area.Left, area.Top + h + 2, area.Width, area.Height - h - 2)
            Next

            'Legend on the right: the color and name of each series
            If Legends.Count > 0 AndAlso Series.Count > 0 Then
                Dim w As Integer = 0
                For Each s As Series In Series
                    w = Math.Max(w, CInt(g.MeasureString(s.Name, Font).Width) + 16)
                Next
                w = Math.Min(w, area.Width \ 2)
                Dim y As Integer = area.Top
                For i As Integer = 0 To Series.Count - 1
                    Using b As New SolidBrush(Palette(i Mod Palette.Length))
                        g.FillRectangle(b, area.Right - w, y + 3, 10, 10)
                    End Using
                    TextRenderer.DrawText(g, Series(i).Name, Font, New Rectangle(area.Right - w + 13, y, w - 13, Font.Height + 2), ForeColor, TextFormatFlags.EndEllipsis)
                    y += Font.Height + 2
                Next
                area.Width -= w + 4
            End If

            'Plot area: the series' columns, grouped by point number
            If ChartAreas.Count = 0 OrElse area.Width < 10 OrElse area.Height < 10 Then Exit Sub
            g.DrawLine(Pens.Black, area.Left, area.Bottom, area.Right, area.Bottom)
            g.DrawLine(Pens.Black, area.Left, area.Top, area.Left, area.Bottom)
            Dim maxValue As Double = 0, points As Integer = 0
            For Each s As Series In Series
                points = Math.Max(points, s.Points.Count)
                For Each p As DataPoint In s.Points
                    maxValue = Math.Max(maxValue, p.YValues(0))
                Next
            Next
            If points = 0 OrElse maxValue <= 0 Then Exit Sub
            TextRenderer.DrawText(g, maxValue.ToString(), Font, New Point(area.Left + 2, area.Top), ForeColor)
            Dim groupWidth As Single = CSng(area.Width / points)
            Dim barWidth As Single = groupWidth * 0.8F / Series.Count
            For i As Integer = 0 To Series.Count - 1
                For j As Integer = 0 To Series(i).Points.Count - 1
                    Dim h As Single = CSng(Series(i).Points(j).YValues(0) / maxValue * (area.Height - Font.Height))
                    If h <= 0 Then Continue For
                    Using b As New SolidBrush(Palette(i Mod Palette.Length))
                        g.FillRectangle(b, area.Left + j * groupWidth + groupWidth * 0.1F + i * barWidth, area.Bottom - h, barWidth, h)
                    End Using
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Data series: name (in the legend) and points.
    ''' </summary>
    Public Class Series
        Public Property Name As String
        Public ReadOnly Property Points As DataPointCollection

        Friend Sub New(chart As Chart, name As String)
            Me.Name = name
            Points = New DataPointCollection(chart)
        End Sub
    End Class

    ''' <summary>
    ''' Series point: the Y values.
    ''' </summary>
    Public Class DataPoint
        Public Property YValues As Double()
    End Class

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String
    End Class

    ''' <summary>
    ''' Collection of chart elements; any change redraws the chart.
    ''' </summary>
    Public MustInherit Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly mChart As Chart

        Friend Sub New(chart As Chart)
            mChart = chart
        End Sub

        Friend ReadOnly Property Chart As Chart
            Get
                Return mChart
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            mChart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mChart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        ''' <summary>
        ''' Adds a new series with this name.
        ''' </summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(Chart, name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        ''' <summary>
        ''' Adds a point with these Y values.
        ''' </summary>
        Public Overloads Function Add(ParamArray y() As Double) As DataPoint
            Dim p As New DataPoint With {.YValues = y}
            Add(p)
            Return p
        End Function
    End Class

    Public Class ChartAreaCollection
        Inherits ChartElementCollection(Of ChartArea)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartElementCollection(Of Legend)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub
    End Class

End Namespace
