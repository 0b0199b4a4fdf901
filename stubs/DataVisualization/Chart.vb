' Stand-in for System.Windows.Forms.DataVisualization.Charting (stubs/, see README): only the
' types and members SevenDaysForecast_ToolTip2_Form and its designer use. Chart keeps its areas,
' legends, series and titles by name and paints each series as a line over a category axis, with
' its value labels, the title and the value axis labels in their format.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum AxisEnabled
        [True]
        [False]
    End Enum
    Public Enum ChartDashStyle
        NotSet
    End Enum
    Public Enum ChartValueType
        [String]
        Int32
    End Enum
    Public Enum MarkerStyle
        Square
    End Enum
    Public Enum SeriesChartType
        Line
    End Enum

    Public Class NamedCollection(Of T As Class)
        Inherits Collection(Of T)
        Private ReadOnly name_of As Func(Of T, String)
        Friend Sub New(ByVal name_of As Func(Of T, String))
            Me.name_of = name_of
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                ' Unlike the library, a name that no element carries makes First throw
                ' InvalidOperationException here; the library's name indexer throws an
                ' ArgumentException.
                Return Me.First(Function(entry) name_of(entry) = name)
            End Get
        End Property
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class
    Public Class TickMark
        Inherits Grid
        Public Property LineDashStyle As ChartDashStyle
        Public Property Size As Single = 1
    End Class
    Public Class LabelStyle
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property IsLabelAutoFit As Boolean = True
        Public Property IsMarginVisible As Boolean = True
        Public Property IsStartedFromZero As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.Transparent
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        ''' <summary>
        ''' One point per x value, labelled with it, holding the y value at the same index.
        ''' </summary>
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal ParamArray yValues As IEnumerable())
            Clear()
            Dim xs = xValue.Cast(Of Object)().ToList()
            ' Only the first y enumerable is read, and any further ones are ignored. The library's
            ' DataBindXY gives each point one Y value from each enumerable passed.
            Dim ys = yValues(0).Cast(Of Object)().ToList()
            For i = 0 To xs.Count - 1
                Add(New DataPoint With {.AxisLabel = Convert.ToString(xs(i)), .YValues = {Convert.ToDouble(ys(i))}})
            Next
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property LegendText As String
        Public Property ChartType As SeriesChartType
        Public Property BorderWidth As Integer = 1
        Public Property Color As Color = Color.SteelBlue
        Public Property CustomProperties As String
        Public Property Font As Font
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelBackColor As Color = Color.Transparent
        Public Property LabelBorderColor As Color = Color.Transparent
        Public Property LabelForeColor As Color = Color.Black
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            DoubleBuffered = True
        End Sub
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)(Function(a) a.Name)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)(Function(l) l.Name)
        Public ReadOnly Property Series As New NamedCollection(Of Series)(Function(s) s.Name)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)(Function(t) t.Name)
        Public Property BorderlineColor As Color
        Public Property BorderlineWidth As Integer = 1

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim top As Single = 5
            For Each title In Titles
                Dim title_font = If(title.Font, Font)
                Using brush As New SolidBrush(title.ForeColor)
                    g.DrawString(title.Text, title_font, brush, (Width - g.MeasureString(title.Text, title_font).Width) / 2, top)
                End Using
                top += title_font.GetHeight(g) + 5
            Next
            ' Legends are never painted, even when enabled; the library draws an enabled legend.
            ' Only the first chart area is used, and each series' ChartArea and Legend names are
            ' ignored.
            Dim points = Series.SelectMany(Function(s) s.Points).ToList()
            If ChartAreas.Count = 0 OrElse points.Count = 0 Then Return
            Dim area = ChartAreas(0)
            Dim label_font = If(area.AxisX.LabelStyle.Font, Font)
            Dim plot As New RectangleF(60, top + 20, Width - 90, Height - top - 20 - 2 * label_font.GetHeight(g) - 10)
            ' The value axis always runs from the lowest value minus 1 to the highest plus 1, so
            ' IsStartedFromZero has no effect. The library starts the axis at zero by default when
            ' every value is positive.
            Dim min = points.Min(Function(p) p.YValues(0)) - 1
            Dim max = points.Max(Function(p) p.YValues(0)) + 1
            Dim count = Series.Max(Function(s) s.Points.Count)
            Dim x = Function(i As Integer) plot.Left + plot.Width * (i + 0.5F) / count
            Dim y = Function(v As Double) CSng(plot.Bottom - (v - min) / (max - min) * plot.Height)
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            Using axis_pen As New Pen(area.AxisY.LineColor), axis_brush As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
                g.DrawLine(axis_pen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(axis_pen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                Dim stride = Math.Max(1, CInt(Math.Floor((max - min) / 5)))
                For value = CInt(Math.Ceiling(min)) To CInt(Math.Floor(max)) Step stride
                    g.DrawString(value.ToString(area.AxisY.LabelStyle.Format), If(area.AxisY.LabelStyle.Font, Font), axis_brush, 0, y(value) - 6)
                Next
                Dim longest = Series.First(Function(s) s.Points.Count = count)
                For i = 0 To count - 1
                    g.DrawString(longest.Points(i).AxisLabel, label_font, axis_brush, x(i) - 20, plot.Bottom + 4)
                Next
            End Using
            For Each line_series In Series
                Dim line = line_series.Points.Select(Function(p, i) New PointF(x(i), y(p.YValues(0)))).ToArray()
                Using pen As New Pen(line_series.Color, line_series.BorderWidth), brush As New SolidBrush(line_series.Color), label_brush As New SolidBrush(line_series.LabelForeColor)
                    If line.Length > 1 Then g.DrawLines(pen, line)
                    Dim r = line_series.MarkerSize / 2.0F
                    For i = 0 To line.Length - 1
                        ' Every point gets a square marker even when MarkerStyle is left unset. In
                        ' the library the default is no marker.
                        g.FillRectangle(brush, line(i).X - r, line(i).Y - r, 2 * r, 2 * r)
                        If line_series.IsValueShownAsLabel Then g.DrawString(line_series.Points(i).YValues(0).ToString(), If(line_series.Font, Font), label_brush, line(i).X - 8, line(i).Y - 22)
                    Next
                End Using
            Next
        End Sub
    End Class
End Namespace
