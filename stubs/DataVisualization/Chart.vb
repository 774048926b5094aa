' Stand-in for System.Windows.Forms.DataVisualization (the chart control): Mono's copy throws
' NotImplementedException as soon as a chart area, a series or a point is added or cleared. Only the
' members the program uses (FormGrafico, the AT40 auto-level) are here: the chart areas take equal
' bands of the control, one above the other; a series draws its points as columns with their labels
' in its area, between the axes' minimum and maximum; a strip line of the Y axis is a line at its offset.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace Charting

    ''' <summary>The chart control.</summary>
    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
            Series.Owner = Me
        End Sub

        ' The designer brackets the settings with these: nothing to defer here.
        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim alto = ClientSize.Height / Math.Max(1, ChartAreas.Count)
            For i = 0 To ChartAreas.Count - 1
                Dim a = ChartAreas(i), x = a.AxisX, y = a.AxisY
                Dim r As New RectangleF(40, CSng(i * alto + 8), ClientSize.Width - 50, CSng(alto - 28))
                If r.Width <= 0 Or r.Height <= 0 Or x.Maximum <= x.Minimum Or y.Maximum <= y.Minimum Then Continue For
                Dim px = Function(v As Double) CSng(r.Left + (v - x.Minimum) / (x.Maximum - x.Minimum) * r.Width)
                Dim py = Function(v As Double) CSng(r.Bottom - (Math.Min(Math.Max(v, y.Minimum), y.Maximum) - y.Minimum) / (y.Maximum - y.Minimum) * r.Height)
                For v = y.Minimum To y.Maximum Step If(y.Interval > 0, y.Interval, y.Maximum - y.Minimum)
                    If y.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, r.Left, py(v), r.Right, py(v))
                    g.DrawString(v.ToString(), Font, Brushes.Black, 2, py(v) - 7)
                Next
                For v = x.Minimum To x.Maximum Step If(x.Interval > 0, x.Interval, x.Maximum - x.Minimum)
                    If x.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, px(v), r.Top, px(v), r.Bottom)
                    g.DrawString(v.ToString(), Font, Brushes.Black, px(v) - 6, r.Bottom + 2)
                Next
                g.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
                Dim largo = CSng(0.8 * r.Width / (x.Maximum - x.Minimum))
                For Each s In Series.Where(Function(z) z.ChartArea = a.Name)
                    For Each p In s.Points
                        Using b As New SolidBrush(If(p.Color.IsEmpty, s.Color, p.Color))
                            g.FillRectangle(b, px(p.XValue) - largo / 2, py(p.YValues(0)), largo, r.Bottom - py(p.YValues(0)))
                        End Using
                        If p.Label <> "" Then g.DrawString(p.Label, Font, Brushes.Black, px(p.XValue) - largo / 2, py(p.YValues(0)) - 14)
                    Next
                Next
                For Each l In y.StripLines
                    Using pen As New Pen(l.BorderColor, l.BorderWidth)
                        g.DrawLine(pen, r.Left, py(l.IntervalOffset), r.Right, py(l.IntervalOffset))
                    End Using
                Next
            Next
        End Sub
    End Class

    ''' <summary>Elements looked up by name as well as by position.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A collection that redraws its chart when an element is added or the collection is cleared.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)
        Friend Owner As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub
    End Class

    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits ChartElementCollection(Of T)

        Public Function Add(name As String) As T
            Dim item As New T With {.Name = name}
            MyBase.Add(item)
            Return item
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Minimum As Double
        Public Property Maximum As Double = 100
        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property StripLines As New List(Of StripLine)
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>A line across the chart area at IntervalOffset.</summary>
    Public Class StripLine
        Public Property IntervalOffset As Double
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Color As Color = Color.SteelBlue
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.XValue = Convert.ToDouble(xValue), .YValues = yValue.Select(Function(v) Convert.ToDouble(v)).ToArray()})
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Label As String = ""
        Public Property Color As Color
    End Class

End Namespace
