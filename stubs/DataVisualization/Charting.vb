' Stand-in for the charting library (System.Windows.Forms.DataVisualization), which Mono does not implement: it holds the chart's areas, series and points and draws them plainly.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartValueType
        Auto = 0
        [Double] = 1
    End Enum

    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Column = 10
        Area = 13
    End Enum

    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
    End Enum

    Public Enum AxisType
        Primary = 0
        Secondary = 1
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    Public Enum GradientStyle
        None = 0
        LeftRight = 1
        TopBottom = 2
    End Enum

    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
        Left = 3
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        DashDot = 2
        DashDotDot = 3
        Dot = 4
        Solid = 5
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
        Bmp = 2
        Tiff = 3
        Gif = 4
        Emf = 5
    End Enum

    ' Base of the elements that live in a chart's named collections.
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Property Chart As Chart

        Friend Sub Changed()
            If Chart IsNot Nothing AndAlso Chart.IsHandleCreated Then Chart.Invalidate()
        End Sub
    End Class

    ' ChartAreas, Series, Legends and Titles: looked up by index or by name.
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found.")
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Chart = _chart
            MyBase.InsertItem(index, item)
            item.Changed()
        End Sub
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color = Color.Black
    End Class

    ''' <summary>
    ''' The stub draws no grid lines or ticks and labels only the two ends of each axis, unlike the
    ''' library, which draws major grid lines and interval labels. So MajorGrid, MinorTickMark,
    ''' Crossing, IsMarginVisible and IntervalAutoMode are stored here but never read when drawing.
    ''' </summary>
    Public Class Axis
        Public Property Title As String = ""
        Public Property IsReversed As Boolean
        Public Property IsMarginVisible As Boolean = True
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property LineColor As Color = Color.Black
        Public Property Crossing As Double = Double.NaN
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorTickMark As New TickMark
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AlignWithChartArea As String = ""
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        ''' <summary>
        ''' Docking is kept but never read, because Draw always puts the legend in one row along the
        ''' bottom. The library places the legend by this setting, which defaults to the right.
        ''' </summary>
        Public Property Docking As Docking = Docking.Right
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Private _text As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()

        Public Sub New()
            YValues = New Double() {0}
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub

        Public Sub New(xValue As Double, yValues As Double())
            Me.XValue = xValue
            Me.YValues = yValues
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint(ToDouble(xValue), Array.ConvertAll(yValue, AddressOf ToDouble)))
            Return Count - 1
        End Function

        Public Overloads Function Add(ParamArray y As Double()) As DataPoint
            Dim point As New DataPoint(0, y)
            Add(point)
            Return point
        End Function

        ' A missing value (Nothing or DBNull) counts as zero.
        Private Shared Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            Return Convert.ToDouble(value)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            _series.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _series.Changed()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        ''' <summary>
        ''' The string is stored as given and never parsed, so settings in it change nothing here,
        ''' unlike the library, which applies them.
        ''' </summary>
        Public Property CustomProperties As String = ""
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property YAxisType As AxisType
        Public Property YValuesPerPoint As Integer = 1
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' These colours differ from the library's default palette, so a series without a Color set
        ''' gets a different colour than it would there.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Sienna}

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Series = New ChartNamedElementCollection(Of Series)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            Titles = New ChartNamedElementCollection(Of Title)(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Titles As ChartNamedElementCollection(Of Title)
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BorderlineWidth As Integer = 1
        Public Property SuppressExceptions As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using stream As New FileStream(imageFileName, FileMode.Create)
                SaveImage(stream, format)
            End Using
        End Sub

        Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(BackColor)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                Dim formats As ImageFormat() = {ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Bmp, ImageFormat.Tiff, ImageFormat.Gif, ImageFormat.Emf}
                bmp.Save(imageStream, formats(format))
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ' Titles on top, legend row at the bottom, chart areas stacked in between.
        Private Sub Draw(g As Graphics, bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim top As Single = bounds.Top + 2
            For Each t As Title In Titles
                Dim size As SizeF = g.MeasureString(t.Text, Font)
                g.DrawString(t.Text, Font, Brushes.Black, bounds.Left + (bounds.Width - size.Width) / 2, top)
                top += size.Height
            Next
            Dim bottom As Single = bounds.Bottom - 2
            If Legends.Count > 0 Then
                bottom -= Font.Height
                Dim x As Single = bounds.Left + 4
                ' Every series that is visible in the legend is listed in one shared row, whatever
                ' its Legend name and however many legends exist. The library draws each legend
                ' separately with only the series assigned to it.
                For Each s As Series In Series.Where(Function(item) item.IsVisibleInLegend)
                    Dim text As String = If(s.LegendText <> "", s.LegendText, s.Name)
                    Using brush As New SolidBrush(SeriesColor(s))
                        g.FillRectangle(brush, x, bottom + 3, 8, 8)
                    End Using
                    g.DrawRectangle(Pens.Gray, x, bottom + 3, 8, 8)
                    g.DrawString(text, Font, Brushes.Black, x + 10, bottom)
                    x += 18 + g.MeasureString(text, Font).Width
                Next
            End If
            If ChartAreas.Count > 0 Then
                Dim height As Single = (bottom - top) / ChartAreas.Count
                For i As Integer = 0 To ChartAreas.Count - 1
                    DrawArea(g, ChartAreas(i), New RectangleF(bounds.Left, top + i * height, bounds.Width, height))
                Next
            End If
            ' Any style other than NotSet draws a solid border line, while the library draws the
            ' chosen dash pattern.
            If BorderlineWidth > 0 AndAlso BorderlineDashStyle <> ChartDashStyle.NotSet Then
                Using pen As New Pen(If(BorderlineColor.IsEmpty, Color.Black, BorderlineColor), BorderlineWidth)
                    g.DrawRectangle(pen, bounds.Left, bounds.Top, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
        End Sub

        Private Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Return Palette(Series.IndexOf(s) Mod Palette.Length)
        End Function

        ' X of a point: its XValue, or its position when the series has no X values.
        Private Shared Function XOf(s As Series, i As Integer) As Double
            If s.Points.All(Function(p) p.XValue = 0) Then Return i + 1
            Return s.Points(i).XValue
        End Function

        Private Sub DrawArea(g As Graphics, area As ChartArea, box As RectangleF)
            Dim list As Series() = Series.Where(Function(s) s.ChartArea = area.Name OrElse (s.ChartArea = "" AndAlso area Is ChartAreas(0))).ToArray()
            Dim secondary As Boolean = list.Any(Function(s) s.YAxisType = AxisType.Secondary)
            Dim plot As New RectangleF(box.Left + 44, box.Top + 6, box.Width - If(secondary, 88, 54), box.Height - 20)
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            ' Ranges: X over all points of the area; Y per axis, always including zero.
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double() = {0, 0}, yMax As Double() = {0, 0}
            For Each s As Series In list
                For i As Integer = 0 To s.Points.Count - 1
                    xMin = Math.Min(xMin, XOf(s, i))
                    xMax = Math.Max(xMax, XOf(s, i))
                    yMin(s.YAxisType) = Math.Min(yMin(s.YAxisType), s.Points(i).YValues(0))
                    yMax(s.YAxisType) = Math.Max(yMax(s.YAxisType), s.Points(i).YValues(0))
                Next
            Next
            If xMin > xMax Then xMin = 0 : xMax = 1
            If xMax = xMin Then xMin -= 0.5 : xMax += 0.5
            For k As Integer = 0 To 1
                If yMax(k) = yMin(k) Then yMax(k) = yMin(k) + 1
            Next
            Dim yAxes As Axis() = {area.AxisY, area.AxisY2}
            Dim px = Function(x As Double) CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
            Dim py = Function(y As Double, k As Integer) As Single
                         Dim f As Double = (y - yMin(k)) / (yMax(k) - yMin(k))
                         Return CSng(If(yAxes(k).IsReversed, plot.Top + f * plot.Height, plot.Bottom - f * plot.Height))
                     End Function

            ' Axes: plain lines, end values and titles.
            g.DrawRectangle(Pens.Gray, plot.Left, plot.Top, plot.Width, plot.Height)
            If area.AxisX.LabelStyle.Enabled AndAlso list.Any(Function(s) s.Points.Count > 0) Then
                g.DrawString(xMin.ToString("0.##"), Font, Brushes.Black, plot.Left, plot.Bottom)
                Dim text As String = xMax.ToString("0.##")
                g.DrawString(text, Font, Brushes.Black, plot.Right - g.MeasureString(text, Font).Width, plot.Bottom)
            End If
            For k As Integer = 0 To If(secondary, 1, 0)
                Dim axis As Axis = yAxes(k)
                Dim x As Single = If(k = 0, box.Left, plot.Right + 2)
                If axis.LabelStyle.Enabled Then
                    For Each y As Double In {yMin(k), yMax(k)}
                        g.DrawString(y.ToString("0.##"), Font, Brushes.Black, x + If(k = 0, 14, 0), py(y, k) - Font.Height / 2)
                    Next
                End If
                If axis.Title <> "" Then
                    Dim size As SizeF = g.MeasureString(axis.Title, Font)
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(If(k = 0, box.Left, box.Right - size.Height), plot.Top + (plot.Height + size.Width) / 2)
                    g.RotateTransform(-90)
                    g.DrawString(axis.Title, Font, Brushes.Black, 0, 0)
                    g.Restore(state)
                End If
            Next

            ' Series: lines, filled areas, columns, markers and value labels.
            g.SetClip(RectangleF.Inflate(plot, 4, 4))
            For Each s As Series In list
                Dim k As Integer = s.YAxisType
                Dim color As Color = SeriesColor(s)
                Dim pts As PointF() = Enumerable.Range(0, s.Points.Count).Select(Function(i) New PointF(px(XOf(s, i)), py(s.Points(i).YValues(0), k))).ToArray()
                Dim baseY As Single = py(Math.Max(yMin(k), Math.Min(0, yMax(k))), k)
                Select Case s.ChartType
                    Case SeriesChartType.Line
                        If pts.Length > 1 Then
                            Using pen As New Pen(color, s.BorderWidth)
                                ' Only Dash and Dot are mapped to a pen style, so DashDot and
                                ' DashDotDot fall through to a solid line, unlike the library.
                                If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                                If s.BorderDashStyle = ChartDashStyle.Dot Then pen.DashStyle = DashStyle.Dot
                                g.DrawLines(pen, pts)
                            End Using
                        End If
                    Case SeriesChartType.Area
                        If pts.Length > 1 Then
                            Dim outline As New List(Of PointF)(pts)
                            outline.Add(New PointF(pts(pts.Length - 1).X, baseY))
                            outline.Add(New PointF(pts(0).X, baseY))
                            Dim fill As Brush
                            ' A LeftRight gradient is drawn as a solid fill here, while the
                            ' library shades it horizontally.
                            If s.BackGradientStyle = GradientStyle.TopBottom AndAlso Not s.BackSecondaryColor.IsEmpty Then
                                fill = New LinearGradientBrush(RectangleF.Inflate(plot, 0, 1), color, s.BackSecondaryColor, LinearGradientMode.Vertical)
                            Else
                                fill = New SolidBrush(color)
                            End If
                            g.FillPolygon(fill, outline.ToArray())
                            fill.Dispose()
                            g.DrawLines(Pens.Gray, pts)
                        End If
                    Case SeriesChartType.Column
                        Dim w As Single = Math.Max(2, Math.Min(12, plot.Width / Math.Max(1, pts.Length * 2)))
                        Using brush As New SolidBrush(color)
                            For Each p As PointF In pts
                                g.FillRectangle(brush, p.X - w / 2, Math.Min(p.Y, baseY), w, Math.Abs(p.Y - baseY))
                            Next
                        End Using
                End Select
                ' Every marker is drawn as a 6-pixel circle, Square included, unlike the library,
                ' which draws the chosen shape.
                If s.ChartType = SeriesChartType.Point OrElse s.MarkerStyle <> MarkerStyle.None Then
                    Using brush As New SolidBrush(If(s.MarkerColor.IsEmpty, color, s.MarkerColor))
                        For Each p As PointF In pts
                            g.FillEllipse(brush, p.X - 3, p.Y - 3, 6, 6)
                            If Not s.MarkerBorderColor.IsEmpty Then
                                Using pen As New Pen(s.MarkerBorderColor)
                                    g.DrawEllipse(pen, p.X - 3, p.Y - 3, 6, 6)
                                End Using
                            End If
                        Next
                    End Using
                End If
                If s.IsValueShownAsLabel Then
                    For i As Integer = 0 To pts.Length - 1
                        g.DrawString(s.Points(i).YValues(0).ToString("0.##"), Font, Brushes.Black, pts(i).X + 3, pts(i).Y - Font.Height)
                    Next
                End If
            Next
            g.ResetClip()
        End Sub
    End Class

End Namespace
