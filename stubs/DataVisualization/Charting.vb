' Run-time stand-in for MSChart (System.Windows.Forms.DataVisualization.Charting): Mono's copy of the assembly is an
' outline that throws NotImplementedException from Chart.BeginInit/EndInit and from adding or clearing points. Only the
' members the program calls, with the real signatures. The chart holds its chart areas, legends and series and draws
' the series of its first chart area as lines (line chart types) or side-by-side columns (the others), with the X
' labels of the first series and a legend of the series names.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0 : FastPoint = 1 : Bubble = 2 : Line = 3 : Spline = 4 : StepLine = 5 : FastLine = 6 : Bar = 7
        StackedBar = 8 : StackedBar100 = 9 : Column = 10 : StackedColumn = 11 : StackedColumn100 = 12 : Area = 13
        SplineArea = 14 : StackedArea = 15 : StackedArea100 = 16 : Pie = 17 : Doughnut = 18 : Stock = 19
        Candlestick = 20 : Range = 21 : SplineRange = 22 : RangeBar = 23 : RangeColumn = 24 : Radar = 25 : Polar = 26
        ErrorBar = 27 : BoxPlot = 28 : Renko = 29 : ThreeLineBreak = 30 : Kagi = 31 : PointAndFigure = 32
        Funnel = 33 : Pyramid = 34
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0 : Dash = 1 : DashDot = 2 : DashDotDot = 3 : Dot = 4 : Solid = 5
    End Enum

    Public MustInherit Class ChartElement
        Implements IDisposable
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public MustInherit Class ChartNamedElement
        Inherits ChartElement
        Public Overridable Property Name As String = ""
    End Class

    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)
        Friend Owner As Chart
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ChartElementCollection(Of T)
    End Class

    Public Class Axis
        Inherits ChartNamedElement
        Public Property LabelStyle As New LabelStyle
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
    End Class

    Public Class ChartArea3DStyle
        ''' <summary>
        ''' Only held: OnPaint never reads it and always draws flat, while MSChart draws the chart
        ''' area in 3D when this is True.
        ''' </summary>
        Public Property Enable3D As Boolean
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class DataPointCustomProperties
        Inherits ChartNamedElement
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property LabelBorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class DataPoint
        Inherits DataPointCustomProperties
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        ' A number X is kept as the point's X value; anything else becomes its axis label.
        Private Shared Function Make(x As Object, ys As Object()) As DataPoint
            Dim p As New DataPoint
            If x IsNot Nothing AndAlso (TypeOf x Is Double OrElse TypeOf x Is Integer OrElse TypeOf x Is Single OrElse TypeOf x Is Decimal OrElse TypeOf x Is Long) Then
                p.XValue = Convert.ToDouble(x)
            ElseIf x IsNot Nothing Then
                p.AxisLabel = x.ToString()
            End If
            If ys IsNot Nothing AndAlso ys.Length > 0 Then
                p.YValues = Array.ConvertAll(ys, Function(v) If(v Is Nothing OrElse IsDBNull(v), 0.0, Convert.ToDouble(v)))
            End If
            Return p
        End Function

        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(Make(xValue, yValue))
            Return Count - 1
        End Function

        Public Sub DataBindY(ParamArray yValue As IEnumerable())
            DataBindXY(Nothing, yValue)
        End Sub

        ' Replaces the points: one point per Y value of the first list, with the matching value of every other list
        ' and the matching X (or its index + 1 when no X list is given).
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            Dim xs As New List(Of Object)
            If xValue IsNot Nothing Then xs.AddRange(xValue.Cast(Of Object))
            Dim cols = (From y In yValues Select y.Cast(Of Object).ToList()).ToList()
            If cols.Count = 0 Then Exit Sub
            For i = 0 To cols(0).Count - 1
                Dim ii = i
                Add(Make(If(ii < xs.Count, xs(ii), CObj(ii + 1)), (From c In cols Select If(ii < c.Count, c(ii), Nothing)).ToArray()))
            Next
        End Sub
    End Class

    Public Class Series
        Inherits DataPointCustomProperties
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            If Count > 0 Then s.ChartArea = Item(0).ChartArea : s.Legend = Item(0).Legend
            MyBase.Add(s)
            Return s
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class HitTestResult
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
    End Class

    Public Class CursorEventArgs
        Inherits EventArgs
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection

        ' Raised by the range cursor, which this stand-in does not draw (as MSChart, with user selection left off).
        Public Event SelectionRangeChanged As EventHandler(Of CursorEventArgs)
        Public Event SelectionRangeChanging As EventHandler(Of CursorEventArgs)

        ' Where each point was last drawn, for HitTest.
        Private ReadOnly drawn As New List(Of Tuple(Of Rectangle, Series, Integer))

        Public Sub New()
            Series.Owner = Me : ChartAreas.Owner = Me : Legends.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' The scale is worked out again on every paint.
        Public Sub ResetAutoValues()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Only the rectangles of drawn points are tested, and where several overlap the last one
        ''' drawn wins. MSChart's result also names axes, legend items and other elements through
        ''' its ChartElementType, which this result lacks, so a spot that is not on a point gives
        ''' Series Nothing and PointIndex -1.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            Dim r As New HitTestResult
            For Each d In drawn
                If d.Item1.Contains(x, y) Then r.Series = d.Item2 : r.PointIndex = d.Item3
            Next
            Return r
        End Function

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.ForestGreen, Color.Firebrick, Color.MediumPurple, Color.SaddleBrown, Color.HotPink, Color.Gray, Color.Olive, Color.DarkCyan}

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            drawn.Clear()
            Dim g = e.Graphics
            Dim area As String = If(ChartAreas.Count > 0, ChartAreas(0).Name, "")
            Dim shown = (From s In Series Where s.ChartArea = "" OrElse s.ChartArea = area OrElse ChartAreas.Count = 0).ToList()
            Dim showX As Boolean = ChartAreas.Count = 0 OrElse ChartAreas(0).AxisX.LabelStyle.Enabled
            Dim n As Integer = If(shown.Count = 0, 0, shown.Max(Function(s) s.Points.Count))
            Dim legendW As Integer = If(Legends.Count > 0 AndAlso shown.Count > 0, CInt(shown.Max(Function(s) g.MeasureString(s.Name, Font).Width)) + 24, 0)
            Dim plot As New Rectangle(50, 10, Width - 60 - legendW, Height - If(showX, 40, 20))
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub
            Dim yMax As Double = 0, yMin As Double = 0
            For Each s In shown
                For Each p In s.Points
                    yMax = Math.Max(yMax, p.YValues(0)) : yMin = Math.Min(yMin, p.YValues(0))
                Next
            Next
            If yMax = yMin Then yMax = yMin + 1
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)
            g.DrawRectangle(Pens.Gray, plot)
            For i = 0 To 4
                Dim v = yMin + (yMax - yMin) * i / 4
                g.DrawString(Math.Round(v, 2).ToString(), Font, Brushes.Black, 2, yOf(v) - Font.Height \ 2)
                g.DrawLine(Pens.Gainsboro, plot.Left, yOf(v), plot.Right, yOf(v))
            Next
            If n = 0 Then Exit Sub
            Dim slot As Single = CSng(plot.Width / n)
            Dim cols = (From s In shown Where Not IsLine(s.ChartType)).ToList()
            For si = 0 To shown.Count - 1
                Dim s = shown(si)
                Dim c As Color = If(s.Color.IsEmpty, Palette(si Mod Palette.Length), s.Color)
                Dim pts As New List(Of PointF)
                For pi = 0 To s.Points.Count - 1
                    Dim cx As Single = plot.Left + slot * (pi + 0.5F)
                    Dim cy As Single = yOf(s.Points(pi).YValues(0))
                    If IsLine(s.ChartType) Then
                        pts.Add(New PointF(cx, cy))
                        drawn.Add(Tuple.Create(New Rectangle(CInt(cx) - 5, CInt(cy) - 5, 10, 10), s, pi))
                    Else
                        Dim w As Single = slot * 0.8F / cols.Count
                        Dim bx As Single = plot.Left + slot * pi + slot * 0.1F + w * cols.IndexOf(s)
                        Dim top As Single = Math.Min(cy, yOf(0)), h As Single = Math.Abs(yOf(0) - cy)
                        Using b As New SolidBrush(c)
                            g.FillRectangle(b, bx, top, Math.Max(w, 1), h)
                        End Using
                        drawn.Add(Tuple.Create(Rectangle.Round(New RectangleF(bx, top, Math.Max(w, 1), Math.Max(h, 3))), s, pi))
                    End If
                Next
                If pts.Count > 1 Then
                    Using p As New Pen(c, Math.Max(1, s.BorderWidth))
                        g.DrawLines(p, pts.ToArray())
                    End Using
                End If
                If legendW > 0 Then
                    Using b As New SolidBrush(c)
                        g.FillRectangle(b, plot.Right + 8, plot.Top + si * (Font.Height + 4), 10, 10)
                    End Using
                    g.DrawString(s.Name, Font, Brushes.Black, plot.Right + 20, plot.Top + si * (Font.Height + 4) - 2)
                End If
            Next
            If showX Then
                Dim first = (From s In shown Where s.Points.Count = n).First()
                Dim every As Integer = Math.Max(1, CInt(Math.Ceiling(n * 60 / plot.Width)))
                For pi = 0 To n - 1 Step every
                    Dim p = first.Points(pi)
                    Dim txt As String = If(p.AxisLabel <> "", p.AxisLabel, p.XValue.ToString())
                    g.DrawString(txt, Font, Brushes.Black, plot.Left + slot * pi, plot.Bottom + 4)
                Next
            End If
        End Sub

        Private Shared Function IsLine(t As SeriesChartType) As Boolean
            Return t = SeriesChartType.Line OrElse t = SeriesChartType.Spline OrElse t = SeriesChartType.FastLine OrElse t = SeriesChartType.StepLine OrElse t = SeriesChartType.Point OrElse t = SeriesChartType.FastPoint
        End Function
    End Class

End Namespace
