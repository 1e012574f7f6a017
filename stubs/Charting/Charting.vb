' Stand-in for the chart control of System.Windows.Forms.DataVisualization.Charting, whose Mono
' build throws NotImplementedException in Chart.BeginInit. It keeps only the members the program
' calls and draws its series for real: axes with their limits, interval and titles, Line series as
' lines and Point series as markers, from added points or from the bound DataSource columns.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    <Flags>
    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum

    Public Enum AxisArrowStyle
        None
        Triangle
        SharpTriangle
        Lines
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        OffsetLabels = 4
        LabelsAngleStep30 = 8
        LabelsAngleStep45 = 16
        LabelsAngleStep90 = 32
        WordWrap = 64
        StaggeredLabels = 128
    End Enum

    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
        Stacked
    End Enum

    ''' <summary>
    ''' This enum keeps only Point and Line of the library's chart types, with the library's
    ''' numbers. DrawArea draws every type other than Line as markers.
    ''' </summary>
    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    ''' <summary>
    ''' Only two of the library's value types are kept. The drawing ignores both and always reads
    ''' the values as numbers.
    ''' </summary>
    Public Enum ChartValueType
        Auto
        [Double]
    End Enum

    ''' <summary>A list of named chart elements, reached by index or by name.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits List(Of T)

        ''' <summary>
        ''' Gives Nothing when no element has the name, because List.Find returns the default. The
        ''' library's chart collections throw an ArgumentException for an unknown name.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Find(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>A part of a chart whose changes redraw the chart that holds it.</summary>
    Public MustInherit Class ChartElement
        Friend Owner As Chart

        Protected Sub SetValue(Of T)(ByRef field As T, value As T)
            field = value
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class ChartNamedElement
        Inherits ChartElement
        Public Property Name As String
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Gainsboro
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property Size As Single = 1
    End Class

    Public Class LabelStyle
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Inherits ChartElement
        Private min As Double = Double.NaN, max As Double = Double.NaN, stepValue As Double = Double.NaN
        Public Property ArrowStyle As AxisArrowStyle
        Public Property Crossing As Double = Double.NaN
        Public Property InterlacedColor As Color
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelStyle As New LabelStyle()
        Public Property MajorGrid As New Grid()
        Public Property MinorGrid As New Grid() With {.Enabled = False}
        Public Property MajorTickMark As New TickMark()
        Public Property MinorTickMark As New TickMark() With {.Enabled = False}
        Public Property Minimum As Double
            Get
                Return min
            End Get
            Set(value As Double)
                SetValue(min, value)
            End Set
        End Property
        Public Property Maximum As Double
            Get
                Return max
            End Get
            Set(value As Double)
                SetValue(max, value)
            End Set
        End Property
        Public Property Interval As Double
            Get
                Return stepValue
            End Get
            Set(value As Double)
                SetValue(stepValue, value)
            End Set
        End Property
        Public Property TextOrientation As TextOrientation
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)

        ''' <summary>Limits and step of the axis: the set ones, else rounded around the data.</summary>
        Friend Function Scale(dataMin As Double, dataMax As Double) As Double()
            Dim lo As Double = If(Double.IsNaN(Minimum), Math.Min(dataMin, 0), Minimum)
            Dim hi As Double = If(Double.IsNaN(Maximum), dataMax, Maximum)
            If Not hi > lo Then hi = lo + 1
            Dim stp As Double = Interval
            If Double.IsNaN(stp) OrElse stp <= 0 OrElse (hi - lo) / stp > 50 Then
                stp = Math.Pow(10, Math.Floor(Math.Log10((hi - lo) / 5)))
                If (hi - lo) / stp > 10 Then stp *= 2
                If (hi - lo) / stp > 10 Then stp *= 2.5
            End If
            If Double.IsNaN(Minimum) Then lo = Math.Floor(lo / stp) * stp
            If Double.IsNaN(Maximum) Then hi = Math.Ceiling(hi / stp) * stp
            Return {lo, hi, stp}
        End Function
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single = 100
        Public Property Height As Single = 100
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AxisX As New Axis()
        Public Property AxisY As New Axis()
        Public Property Position As New ElementPosition()
        Private shown As Boolean = True
        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(value As Boolean)
                SetValue(shown, value)
            End Set
        End Property
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)
        Friend Owner As Chart

        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.XValue = Convert.ToDouble(xValue), .YValues = Array.ConvertAll(yValue, Function(v) Convert.ToDouble(v))})
            If Owner IsNot Nothing Then Owner.Invalidate()
            Return Count - 1
        End Function

        Public Overloads Sub Clear()
            MyBase.Clear()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Point
        Public Property Color As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property IsValueShownAsLabel As Boolean
        Public Property Label As String = ""
        Public Property LabelBackColor As Color
        Public Property LabelBorderColor As Color
        Public Property LabelBorderDashStyle As ChartDashStyle
        Public Property Legend As String = ""
        Public Property MarkerSize As Integer = 5
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property YValuesPerPoint As Integer = 1
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public ReadOnly Property Points As New DataPointCollection()

        ''' <summary>The points to draw: the bound table's columns when members are set, else Points.</summary>
        Friend Function Values(source As Object) As List(Of PointF)
            Dim list As New List(Of PointF)
            Dim table As DataTable = TryCast(source, DataTable)
            If table IsNot Nothing AndAlso XValueMember <> "" AndAlso YValueMembers <> "" Then
                For Each row As DataRow In table.Rows
                    ' YValueMembers is read as a single column name. The library splits a
                    ' comma-separated list of names into several Y columns.
                    If Not IsDBNull(row(XValueMember)) AndAlso Not IsDBNull(row(YValueMembers)) Then
                        list.Add(New PointF(CSng(row(XValueMember)), CSng(row(YValueMembers))))
                    End If
                Next
            Else
                For Each p As DataPoint In Points
                    list.Add(New PointF(CSng(p.XValue), CSng(p.YValues(0))))
                Next
            End If
            Return list
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineDashStyle As ChartDashStyle
        Private source As Object
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Invalidate()
            End Set
        End Property
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)()
        ''' <summary>
        ''' Legends are only stored here and Draw never paints them, whereas the library shows a
        ''' legend for its enabled entries.
        ''' </summary>
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)()
        Public ReadOnly Property Series As New NamedCollection(Of Series)()

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' BeginInit is empty here, so nothing is suspended until EndInit. Changes made before
        ''' EndInit cause no redraw only because Owner is not yet set.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>From here on, changes to the areas and series redraw the chart.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Owner is set only for the areas and series present at this moment. Any added later
            ' never redraw the chart when they change, unlike in the library, which repaints on
            ' any change.
            For Each a As ChartArea In ChartAreas
                a.Owner = Me
                a.AxisX.Owner = Me
                a.AxisY.Owner = Me
            Next
            For Each s As Series In Series
                s.Owner = Me
                s.Points.Owner = Me
            Next
        End Sub

        ''' <summary>Writes the drawn chart to a file in the given format.</summary>
        Public Sub SaveImage(imageFileName As String, format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g)
                End Using
                bmp.Save(imageFileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        Private Sub Draw(g As Graphics)
            g.Clear(BackColor)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Any style other than NotSet draws a solid one-pixel border, whereas the library uses
            ' the chosen dash style.
            If BorderlineDashStyle <> ChartDashStyle.NotSet Then
                Using pen As New Pen(BorderlineColor)
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            For Each area As ChartArea In ChartAreas
                If area.Visible Then DrawArea(g, area)
            Next
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea)
            Dim data As New Dictionary(Of Series, List(Of PointF))
            Dim xMin, yMin As Double, xMax As Double = 1, yMax As Double = 1
            Dim first As Boolean = True
            For Each s As Series In Series
                If s.ChartArea <> area.Name Then Continue For
                data(s) = s.Values(DataSource)
                For Each p As PointF In data(s)
                    If first Then xMin = p.X : xMax = p.X : yMin = p.Y : yMax = p.Y : first = False
                    xMin = Math.Min(xMin, p.X) : xMax = Math.Max(xMax, p.X)
                    yMin = Math.Min(yMin, p.Y) : yMax = Math.Max(yMax, p.Y)
                Next
            Next
            Dim sx As Double() = area.AxisX.Scale(xMin, xMax)
            Dim sy As Double() = area.AxisY.Scale(yMin, yMax)

            ' Plot rectangle inside the area's position (percent of the control), leaving room for labels.
            Dim pos As ElementPosition = area.Position
            Dim outer As RectangleF = If(pos.Auto, New RectangleF(0, 0, Width, Height),
                New RectangleF(pos.X * Width / 100, pos.Y * Height / 100, pos.Width * Width / 100, pos.Height * Height / 100))
            Dim plot As New RectangleF(outer.X + 48, outer.Y + 6, Math.Max(outer.Width - 58, 1), Math.Max(outer.Height - 40, 1))
            Dim px = Function(v As Double) CSng(plot.Left + (v - sx(0)) / (sx(1) - sx(0)) * plot.Width)
            Dim py = Function(v As Double) CSng(plot.Bottom - (v - sy(0)) / (sy(1) - sy(0)) * plot.Height)

            Dim xl As Font = area.AxisX.LabelStyle.Font, yl As Font = area.AxisY.LabelStyle.Font
            ' Grid lines on both axes use the Y axis minor-grid color, and Y grid lines also show
            ' when only the minor grid is enabled. The library draws each grid with its own color.
            Using gridPen As New Pen(area.AxisY.MinorGrid.LineColor)
                For i As Integer = 0 To CInt(Math.Round((sx(1) - sx(0)) / sx(2)))
                    Dim v As Double = sx(0) + i * sx(2)
                    If area.AxisX.MajorGrid.Enabled Then g.DrawLine(gridPen, px(v), plot.Top, px(v), plot.Bottom)
                    Dim t As String = v.ToString(area.AxisX.LabelStyle.Format)
                    g.DrawString(t, xl, Brushes.Black, px(v) - g.MeasureString(t, xl).Width / 2, plot.Bottom + 2)
                Next
                For i As Integer = 0 To CInt(Math.Round((sy(1) - sy(0)) / sy(2)))
                    Dim v As Double = sy(0) + i * sy(2)
                    If area.AxisY.MajorGrid.Enabled OrElse area.AxisY.MinorGrid.Enabled Then g.DrawLine(gridPen, plot.Left, py(v), plot.Right, py(v))
                    Dim t As String = v.ToString(area.AxisY.LabelStyle.Format)
                    g.DrawString(t, yl, Brushes.Black, plot.Left - g.MeasureString(t, yl).Width - 2, py(v) - yl.Height / 2)
                Next
            End Using
            ' Axes cross at the set Crossing value, else at the low end of the other axis.
            Dim crossY As Double = If(Double.IsNaN(area.AxisX.Crossing) OrElse area.AxisX.Crossing < sy(0) OrElse area.AxisX.Crossing > sy(1), sy(0), area.AxisX.Crossing)
            Dim crossX As Double = If(Double.IsNaN(area.AxisY.Crossing) OrElse area.AxisY.Crossing < sx(0) OrElse area.AxisY.Crossing > sx(1), sx(0), area.AxisY.Crossing)
            g.DrawLine(Pens.Black, plot.Left, py(crossY), plot.Right, py(crossY))
            g.DrawLine(Pens.Black, px(crossX), plot.Top, px(crossX), plot.Bottom)
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black, plot.Left + plot.Width / 2 - g.MeasureString(area.AxisX.Title, area.AxisX.TitleFont).Width / 2, plot.Bottom + xl.Height + 4)
            Dim state = g.Save()
            g.TranslateTransform(outer.X + 2, plot.Top + plot.Height / 2 + g.MeasureString(area.AxisY.Title, area.AxisY.TitleFont).Width / 2)
            g.RotateTransform(-90)
            g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, 0, 0)
            g.Restore(state)

            g.SetClip(plot)
            For Each kv In data
                Dim s As Series = kv.Key
                Dim pts As PointF() = kv.Value.ConvertAll(Function(p) New PointF(px(p.X), py(p.Y))).ToArray()
                If s.ChartType = SeriesChartType.Line Then
                    If pts.Length > 1 Then
                        Using pen As New Pen(s.Color, s.BorderWidth)
                            g.DrawLines(pen, pts)
                        End Using
                    End If
                Else
                    Using brush As New SolidBrush(s.Color)
                        For i As Integer = 0 To pts.Length - 1
                            g.FillEllipse(brush, pts(i).X - s.MarkerSize / 2.0F, pts(i).Y - s.MarkerSize / 2.0F, s.MarkerSize, s.MarkerSize)
                            If s.IsValueShownAsLabel Then
                                ' Only the #VAL{N2} keyword is replaced, using the first Y value,
                                ' whereas the library expands its other label keywords as well.
                                Dim t As String = s.Label.Replace("#VAL{N2}", kv.Value(i).Y.ToString("N2"))
                                g.DrawString(t, s.Font, Brushes.Black, pts(i).X + s.MarkerSize, pts(i).Y - s.Font.Height - 2)
                            End If
                        Next
                    End Using
                End If
            Next
            g.ResetClip()
        End Sub
    End Class
End Namespace
