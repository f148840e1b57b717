' Stand-in for System.Windows.Forms.DataVisualization (the .NET chart control), whose Mono build throws
' from BeginInit and AddXY and draws nothing: the chart members the calibration page uses. A chart draws
' its first chart area: title, axes with grid and labels, line series and horizontal line annotations.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only two members here, far fewer than the library's SeriesChartType; OnPaint draws every
    ''' series as a line whatever this holds.
    ''' </summary>
    Public Enum SeriesChartType
        Line
        FastLine
    End Enum

    Public Enum ChartValueType
        Auto
        [Double]
        DateTime
        Time
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    ''' <summary>A collection whose changes redraw the chart that owns it.</summary>
    Public Class ChartCollection(Of T)
        Inherits Collection(Of T)

        Friend Owner As Chart

        ''' <summary>
        ''' Only inserts and clears redraw; removing or replacing an item does not, unlike the
        ''' library. Until EndInit sets Owner on a point collection or axis, its changes redraw
        ''' nothing.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub

    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartCollection(Of ChartArea) With {.Owner = Me}
        Public ReadOnly Property Series As New ChartCollection(Of Series) With {.Owner = Me}
        Public ReadOnly Property Titles As New ChartCollection(Of Title) With {.Owner = Me}
        Public ReadOnly Property Annotations As New ChartCollection(Of Annotation) With {.Owner = Me}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>
        ''' Empty in this stub. EndInit only links points and axes to the chart, so series or areas
        ''' added afterwards never get an owner.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each s As Series In Series
                s.Points.Owner = Me
            Next
            For Each a As ChartArea In ChartAreas
                a.AxisX.Owner = Me
                a.AxisY.Owner = Me
            Next
        End Sub

        ''' <summary>
        ''' Unlike the library, only the first chart area is drawn, with fixed pixel margins and no
        ''' legend. Each series's ChartArea name is ignored, so all series share one plot.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim g As Graphics = e.Graphics
            Dim top As Integer = 4
            For Each t As Title In Titles
                Dim h As Integer = CInt(g.MeasureString(t.Text, t.Font).Height)
                Using b As New SolidBrush(t.ForeColor)
                    g.DrawString(t.Text, t.Font, b, New RectangleF(0, top, Width, h), New StringFormat With {.Alignment = StringAlignment.Center})
                End Using
                top += h
            Next
            Dim area As ChartArea = ChartAreas(0)
            Dim plot As New Rectangle(58, top + 6, Width - 70, Height - top - 6 - 62)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Using b As New SolidBrush(area.BackColor)
                g.FillRectangle(b, plot)
            End Using
            Dim points As IEnumerable(Of DataPoint) = Series.SelectMany(Function(s) s.Points).Where(Function(p) Not p.IsEmpty)
            Dim xMin As Double = area.AxisX.Limit(True, points.Select(Function(p) p.XValue))
            Dim xMax As Double = area.AxisX.Limit(False, points.Select(Function(p) p.XValue))
            Dim yMin As Double = area.AxisY.Limit(True, points.Select(Function(p) p.YValues(0)))
            Dim yMax As Double = area.AxisY.Limit(False, points.Select(Function(p) p.YValues(0)))
            If xMax <= xMin Then xMax = xMin + 1
            If yMax <= yMin Then yMax = yMin + 1
            Dim px As Func(Of Double, Single) = Function(x) CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
            Dim py As Func(Of Double, Single) = Function(y) CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height)
            ' Grid and labels: the Y axis at its interval (or five steps), the X axis in five steps.
            Dim yStep As Double = If(area.AxisY.Interval > 0 AndAlso (yMax - yMin) / area.AxisY.Interval <= 20, area.AxisY.Interval, NiceStep((yMax - yMin) / 5))
            Using grid As New Pen(area.AxisY.MajorGrid.LineColor), lb As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
                For y As Double = Math.Ceiling(yMin / yStep - 0.001) * yStep To yMax + yStep / 1000 Step yStep
                    g.DrawLine(grid, plot.Left, py(y), plot.Right, py(y))
                    Dim text As String = y.ToString("0.##")
                    Dim sz As SizeF = g.MeasureString(text, area.AxisY.LabelStyle.Font)
                    g.DrawString(text, area.AxisY.LabelStyle.Font, lb, plot.Left - sz.Width - 2, py(y) - sz.Height / 2)
                Next
                ' The X axis always gets six lines at fifths of its range and labels turned 90
                ' degrees. AxisX.Interval, LabelStyle.Angle and the auto-fit settings are never
                ' read, unlike the library.
                For i As Integer = 0 To 5
                    Dim x As Double = xMin + i * (xMax - xMin) / 5
                    g.DrawLine(grid, px(x), plot.Top, px(x), plot.Bottom)
                    Dim text As String = If(Series.Count > 0 AndAlso Series(0).XValueType = ChartValueType.Time, Date.FromOADate(x).ToString(area.AxisX.LabelStyle.Format), x.ToString("0.##"))
                    Dim sz As SizeF = g.MeasureString(text, area.AxisX.LabelStyle.Font)
                    g.TranslateTransform(px(x) + sz.Height / 2, plot.Bottom + 2)
                    g.RotateTransform(90)
                    g.DrawString(text, area.AxisX.LabelStyle.Font, lb, 0, 0)
                    g.ResetTransform()
                Next
                If Not String.IsNullOrEmpty(area.AxisY.Title) Then
                    Using tb As New SolidBrush(area.AxisY.TitleForeColor)
                        g.TranslateTransform(2, plot.Top + plot.Height / 2.0F)
                        g.RotateTransform(-90)
                        g.DrawString(area.AxisY.Title, Font, tb, 0, 0, New StringFormat With {.Alignment = StringAlignment.Center})
                        g.ResetTransform()
                    End Using
                End If
            End Using
            Using axisPen As New Pen(area.AxisY.LineColor)
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using
            g.SetClip(plot)
            For Each s As Series In Series
                Dim line As PointF() = s.Points.Where(Function(p) Not p.IsEmpty).Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
                If line.Length < 2 Then Continue For
                Using pen As New Pen(s.Color, s.BorderWidth)
                    g.DrawLines(pen, line)
                End Using
            Next
            ' The line always spans the plot width at Y; AxisX, AxisY, AnchorY, IsInfinitive and
            ' ClipToChartArea are ignored here, while the library uses them.
            For Each a As HorizontalLineAnnotation In Annotations.OfType(Of HorizontalLineAnnotation)().Where(Function(x) x.Visible)
                Using pen As New Pen(a.LineColor, CSng(a.Width))
                    g.DrawLine(pen, plot.Left, py(a.Y), plot.Right, py(a.Y))
                End Using
            Next
            g.ResetClip()
        End Sub

        ''' <summary>The step of 1, 2 or 5 times a power of ten at or above raw.</summary>
        Private Shared Function NiceStep(raw As Double) As Double
            Dim p As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m As Double In {1, 2, 5}
                If m * p >= raw Then Return m * p
            Next
            Return 10 * p
        End Function

    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        Public ReadOnly Property Axes As Axis()
            Get
                Return {AxisX, AxisY}
            End Get
        End Property
    End Class

    Public Class Axis
        Friend Owner As Chart
        Private _minimum As Double = Double.NaN, _maximum As Double = Double.NaN

        Public Property Title As String
        Public Property TitleForeColor As Color = Color.Black
        Public Property LineColor As Color = Color.Black
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid

        ''' <summary>The lowest value shown; NaN follows the data.</summary>
        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(value As Double)
                _maximum = value
                Owner?.Invalidate()
            End Set
        End Property

        ''' <summary>The set limit, or the data's when none is set.</summary>
        Friend Function Limit(lower As Boolean, values As IEnumerable(Of Double)) As Double
            Dim setLimit As Double = If(lower, _minimum, _maximum)
            If Not Double.IsNaN(setLimit) Then Return setLimit
            If Not values.Any() Then Return If(lower, 0, 1)
            Return If(lower, values.Min(), values.Max())
        End Function
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property Font As Font = New Font("Segoe UI", 8.0!)
        Public Property Format As String = ""
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Gainsboro
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Segoe UI", 10.0!)
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property XValueType As ChartValueType
        Public Property BorderWidth As Integer = 1
        Public Property Color As Color = Color.SteelBlue
        Public Property LabelForeColor As Color = Color.Black
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property IsEmpty As Boolean
    End Class

    Public Class DataPointCollection
        Inherits ChartCollection(Of DataPoint)

        ''' <summary>
        ''' Both values go through CDbl into a single Y value; the library's AddXY also accepts
        ''' DateTime values, which CDbl does not convert.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint With {.XValue = CDbl(xValue), .YValues = {CDbl(yValue)}})
            Return Count - 1
        End Function
    End Class

    Public Class Annotation
        Public Property Visible As Boolean = True
        Public Property ToolTip As String
    End Class

    Public Class HorizontalLineAnnotation
        Inherits Annotation
        Public Property AxisX As Axis
        Public Property AxisY As Axis
        Public Property ClipToChartArea As String
        Public Property IsInfinitive As Boolean
        Public Property LineColor As Color = Color.Black
        Public Property Width As Double = 1
        Public Property Y As Double
        Public Property AnchorY As Double
    End Class

End Namespace
