' Stand-in for System.Windows.Forms.DataVisualization (Microsoft Chart Controls): the Chart control.
' It paints each chart area with GDI+: Y grid and labels, X labels, lines for Line series, bars for
' Column series, and a legend of the series shown in it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Colors As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick,
                                                    Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.DimGray}
        Private _initializing As Boolean

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Legends = New LegendCollection(Me)
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property Series As SeriesCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Redraw()
        End Sub

        Friend Sub Redraw()
            If Not _initializing Then Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ' Draws the whole chart into the box; the legend takes the right side, the areas share the rest from top to bottom.
        Friend Sub Draw(g As Graphics, box As Rectangle)
            g.Clear(BackColor)
            Dim listed = New List(Of Series)
            ' The legend lists every series with IsVisibleInLegend set, in one box, whenever at
            ' least one Legend exists, no matter which legend a series names or how many legends
            ' there are; the library draws each Legend with only the series assigned to it.
            For Each s In Series
                If s.IsVisibleInLegend Then listed.Add(s)
            Next
            Dim legendWidth = 0
            If Legends.Count > 0 AndAlso listed.Count > 0 Then
                For Each s In listed
                    legendWidth = Math.Max(legendWidth, CInt(g.MeasureString(s.Name, Font).Width) + 30)
                Next
                DrawLegend(g, listed, New Rectangle(box.Right - legendWidth, box.Top + 10, legendWidth, box.Height - 20))
            End If
            If ChartAreas.Count = 0 Then Return
            Dim eachHeight = box.Height \ ChartAreas.Count
            For i = 0 To ChartAreas.Count - 1
                Dim areaBox As New Rectangle(box.Left, box.Top + i * eachHeight, box.Width - legendWidth, eachHeight)
                DrawArea(g, ChartAreas(i), SeriesIn(i), areaBox)
            Next
        End Sub

        Private Function SeriesIn(areaIndex As Integer) As List(Of Series)
            Dim found As New List(Of Series)
            For Each s In Series
                Dim at = ChartAreas.IndexOf(s.ChartArea)
                ' A series whose ChartArea matches no area is drawn in the first area here, while
                ' the library reports an error for a series that names a chart area that does not
                ' exist.
                If at = areaIndex OrElse (at < 0 AndAlso areaIndex = 0) Then found.Add(s)
            Next
            Return found
        End Function

        Private Function ColorOf(s As Series) As Color
            Return Colors(Series.IndexOf(s) Mod Colors.Length)
        End Function

        Private Sub DrawLegend(g As Graphics, listed As List(Of Series), box As Rectangle)
            Dim lineHeight = CInt(Font.GetHeight(g)) + 4
            For i = 0 To listed.Count - 1
                Dim y = box.Top + i * lineHeight
                Using brush As New SolidBrush(ColorOf(listed(i)))
                    g.FillRectangle(brush, box.Left + 4, y + 3, 16, lineHeight - 8)
                End Using
                g.DrawString(listed(i).Name, Font, Brushes.Black, box.Left + 24, y)
            Next
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea, drawn As List(Of Series), box As Rectangle)
            ' Points with a text X stand at 1, 2, 3 ...; the labels are the first series' texts.
            Dim labels As New List(Of String)
            Dim xLow = Double.MaxValue, xHigh = Double.MinValue, yLow = 0.0, yHigh = 0.0
            For Each s In drawn
                For i = 0 To s.Points.Count - 1
                    Dim p = s.Points(i)
                    Dim x = PlaceOf(s, i)
                    If p.AxisLabel.Length > 0 AndAlso labels.Count <= i Then labels.Add(p.AxisLabel)
                    xLow = Math.Min(xLow, x) : xHigh = Math.Max(xHigh, x)
                    If Not p.IsEmpty Then yLow = Math.Min(yLow, p.YValues(0)) : yHigh = Math.Max(yHigh, p.YValues(0))
                Next
            Next
            If xLow > xHigh Then xLow = 1 : xHigh = 1
            xLow = If(Double.IsNaN(area.AxisX.Minimum), xLow - 0.5, area.AxisX.Minimum)
            xHigh = If(Double.IsNaN(area.AxisX.Maximum), xHigh + 0.5, area.AxisX.Maximum)
            Dim stepY = NiceStep(yHigh - yLow)
            yLow = If(Double.IsNaN(area.AxisY.Minimum), Math.Floor(yLow / stepY) * stepY, area.AxisY.Minimum)
            yHigh = If(Double.IsNaN(area.AxisY.Maximum), Math.Max(Math.Ceiling(yHigh / stepY) * stepY, yLow + stepY), area.AxisY.Maximum)
            If xHigh <= xLow Then xHigh = xLow + 1
            If yHigh <= yLow Then yHigh = yLow + 1

            Dim labelWidth = CInt(Math.Max(g.MeasureString(Format(yLow), Font).Width, g.MeasureString(Format(yHigh), Font).Width)) + 8
            Dim textHeight = CInt(Font.GetHeight(g))
            Dim plot As New Rectangle(box.Left + labelWidth, box.Top + 10, box.Width - labelWidth - 10, box.Height - textHeight - 20)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Dim toX = Function(x As Double) CSng(plot.Left + (x - xLow) / (xHigh - xLow) * plot.Width)
            Dim toY = Function(y As Double) CSng(plot.Bottom - (y - yLow) / (yHigh - yLow) * plot.Height)

            ' Y grid and labels.
            Dim y0 = yLow
            While y0 <= yHigh + stepY / 1000
                Dim py = toY(y0)
                g.DrawLine(Pens.Gainsboro, plot.Left, py, plot.Right, py)
                Dim text = Format(y0)
                g.DrawString(text, Font, Brushes.Black, plot.Left - g.MeasureString(text, Font).Width - 2, py - textHeight / 2.0F)
                y0 += stepY
            End While
            ' X labels: the texts, or whole numbers.
            If labels.Count > 0 Then
                For i = 0 To labels.Count - 1
                    Dim px = toX(i + 1)
                    If px >= plot.Left AndAlso px <= plot.Right Then
                        g.DrawString(labels(i), Font, Brushes.Black, px - g.MeasureString(labels(i), Font).Width / 2, plot.Bottom + 4)
                    End If
                Next
            Else
                Dim stepX = NiceStep(xHigh - xLow)
                Dim x0 = Math.Ceiling(xLow / stepX) * stepX
                While x0 <= xHigh
                    Dim text = Format(x0)
                    g.DrawString(text, Font, Brushes.Black, toX(x0) - g.MeasureString(text, Font).Width / 2, plot.Bottom + 4)
                    x0 += stepX
                End While
            End If
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            ' Columns share each X place side by side; lines go over them.
            Dim columns = drawn.FindAll(Function(s) s.ChartType = SeriesChartType.Column)
            Dim slot = CSng(plot.Width / (xHigh - xLow) * 0.8 / Math.Max(1, columns.Count))
            Dim baseY = toY(Math.Max(yLow, Math.Min(0, yHigh)))
            For c = 0 To columns.Count - 1
                Using brush As New SolidBrush(ColorOf(columns(c)))
                    For i = 0 To columns(c).Points.Count - 1
                        Dim p = columns(c).Points(i)
                        If p.IsEmpty Then Continue For
                        Dim left = toX(PlaceOf(columns(c), i)) - slot * columns.Count / 2 + c * slot
                        Dim top = toY(p.YValues(0))
                        g.FillRectangle(brush, left, Math.Min(top, baseY), slot, Math.Abs(baseY - top))
                    Next
                End Using
            Next
            ' Only Line and Column series are plotted; a series of any other chart type still
            ' appears in the legend but is drawn nowhere, unlike the library, which renders its
            ' other chart types.
            For Each s In drawn.FindAll(Function(d) d.ChartType = SeriesChartType.Line)
                Using pen As New Pen(ColorOf(s), 2)
                    Dim previous As PointF? = Nothing
                    For i = 0 To s.Points.Count - 1
                        Dim p = s.Points(i)
                        If p.IsEmpty Then previous = Nothing : Continue For
                        Dim here As New PointF(toX(PlaceOf(s, i)), toY(p.YValues(0)))
                        If previous.HasValue Then g.DrawLine(pen, previous.Value, here)
                        ' Every point of a line series gets a 6-pixel dot here, whereas the
                        ' library draws no markers on a Line series unless a marker style is set.
                        g.FillEllipse(pen.Brush, here.X - 3, here.Y - 3, 6, 6)
                        previous = here
                    Next
                End Using
            Next
        End Sub

        ' Where a point stands on the X axis.
        Private Shared Function PlaceOf(s As Series, index As Integer) As Double
            Dim p = s.Points(index)
            Return If(p.AxisLabel.Length > 0, index + 1, p.XValue)
        End Function

        ' 1, 2 or 5 times a power of ten, giving about five steps over the span.
        Private Shared Function NiceStep(span As Double) As Double
            If span <= 0 OrElse Double.IsNaN(span) OrElse Double.IsInfinity(span) Then Return 1
            Dim rough = span / 5
            Dim power = Math.Pow(10, Math.Floor(Math.Log10(rough)))
            For Each m In {1.0, 2.0, 5.0, 10.0}
                If m * power >= rough Then Return m * power
            Next
            Return 10 * power
        End Function

        Private Shared Function Format(value As Double) As String
            Return value.ToString("#,##0.##", CultureInfo.CurrentCulture)
        End Function
    End Class

End Namespace
