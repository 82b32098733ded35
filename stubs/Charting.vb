' STAND-IN for System.Windows.Forms.DataVisualization.Charting, the chart control that .NET Framework
' has on Windows. Mono's build of it throws NotImplementedException from Chart.BeginInit, so Form1
' could not even be constructed, and NuGet serves no build of it for .NET Framework. Off Windows the
' .vbproj compiles this file in its place. It holds only the members that Form1 calls, and draws
' plainly: a Column series (the default) as bars from a zero line, a Point series as dots, each point
' in its own colour where one is set, else its series' colour, a column's axis label under it, and
' the axis titles. No legend or grid.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        Point
    End Enum

    Public Class Axis
        Public Property Title As String = ""
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class DataPoint
        Public Property Color As Color = Color.Empty
        Public Property AxisLabel As String = ""
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits ObjectModel.Collection(Of DataPoint)
        Friend Owner As Series

        ' A text x value (as "Costs") names the point; its place on the axis is then its index.
        Public Sub AddXY(xValue As Object, yValue As Object)
            Dim point As New DataPoint With {.YValues = {CDbl(yValue)}}
            If TypeOf xValue Is String Then point.AxisLabel = xValue Else point.XValue = CDbl(xValue)
            Add(point)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner.Repaint()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Repaint()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Color = Color.Empty
        Public Property IsVisibleInLegend As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection With {.Owner = Me}
        Friend Chart As Chart

        Friend Sub Repaint()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Series)
        Friend Owner As Chart

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Chart = Owner
            Owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' A column stands at its index (1, 2, 3 ...), a dot at its x value.
        Private Shared Function PlaceX(s As Series, i As Integer) As Double
            If s.ChartType = SeriesChartType.Column Then Return i + 1
            Return s.Points(i).XValue
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim plot As New Rectangle(40, 10, Width - 55, Height - 50)
            If plot.Width < 1 OrElse plot.Height < 1 Then Return
            Dim titles As New StringFormat With {.Alignment = StringAlignment.Center}
            If ChartAreas.Count > 0 Then
                g.DrawString(ChartAreas(0).AxisX.Title, Font, Brushes.Black, plot.Left + plot.Width / 2.0F, plot.Bottom + 20, titles)
                Dim state = g.Save()
                g.TranslateTransform(5, plot.Top + plot.Height / 2.0F)
                g.RotateTransform(-90)
                g.DrawString(ChartAreas(0).AxisY.Title, Font, Brushes.Black, 0, 0, titles)
                g.Restore(state)
            End If

            ' The scales take in zero and every point of every series.
            Dim xMin, xMax, yMin, yMax As Double
            Dim columns As Integer = 0
            For Each s In Series
                If s.ChartType = SeriesChartType.Column Then columns = Math.Max(columns, s.Points.Count)
                For i = 0 To s.Points.Count - 1
                    xMin = Math.Min(xMin, PlaceX(s, i)) : xMax = Math.Max(xMax, PlaceX(s, i))
                    yMin = Math.Min(yMin, s.Points(i).YValues(0)) : yMax = Math.Max(yMax, s.Points(i).YValues(0))
                Next
            Next
            If columns > 0 Then xMin = 0.5 : xMax = columns + 0.5
            If xMax = xMin Then xMax = xMin + 1
            If yMax = yMin Then yMax = yMin + 1
            Dim toX = Function(x As Double) CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
            Dim toY = Function(y As Double) CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height)

            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, toY(0), plot.Right, toY(0))
            For Each s In Series
                For i = 0 To s.Points.Count - 1
                    Dim p = s.Points(i)
                    Dim colour = If(p.Color.IsEmpty, If(s.Color.IsEmpty, Color.SteelBlue, s.Color), p.Color)
                    Using brush As New SolidBrush(colour)
                        Dim x = toX(PlaceX(s, i)), y = toY(p.YValues(0))
                        If s.ChartType = SeriesChartType.Column Then
                            Dim half = CSng(plot.Width / (xMax - xMin) * 0.3)
                            g.FillRectangle(brush, x - half, Math.Min(y, toY(0)), 2 * half, Math.Abs(y - toY(0)))
                            If p.AxisLabel <> "" Then g.DrawString(p.AxisLabel, Font, Brushes.Black, x, plot.Bottom + 3, titles)
                        Else
                            g.FillEllipse(brush, x - 3, y - 3, 6, 6)
                        End If
                    End Using
                Next
            Next
        End Sub
    End Class

End Namespace
