' Stands in for System.Windows.Forms.DataVisualization.Charting (the members RalraNo calls); ZedGraph does the drawing.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Z = ZedGraph

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum ChartDashStyle
        Solid
        Dot
    End Enum

    Public Enum Docking
        Right
        Left
    End Enum

    Public Enum AreaAlignmentOrientations
        Vertical
    End Enum

    Public Enum LabelMarkStyle
        None
    End Enum

    Public Enum GridTickTypes
        TickMark
    End Enum

    ''' <summary>
    ''' A chart control. Each visible ChartArea is drawn as a ZedGraph GraphPane, each of its Series as
    ''' a line, its docked Legend as the pane legend. Any change to what is drawn repaints the chart.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly charts As New List(Of Chart)
        Private pending As Boolean

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        ''' <summary>
        ''' Never read in this stub, so a series without a Color of its own gets no palette colour,
        ''' while the real chart takes such colours from this palette.
        ''' </summary>
        Public Property PaletteCustomColors As Color() = {}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            charts.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Something drawn has changed: each chart repaints once, when its window next paints.</summary>
        Friend Shared Sub Changed()
            For Each c As Chart In charts
                If Not c.pending Then
                    c.pending = True
                    c.Invalidate()
                End If
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            charts.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            pending = False
            Dim g As Graphics = e.Graphics
            Dim shown As List(Of ChartArea) = ChartAreas.Where(Function(a) a.Visible).ToList()
            For Each a As ChartArea In ChartAreas
                a.drawnPane = If(a.Visible, a.pane, shown.FirstOrDefault()?.pane)
            Next

            ' A legend docked outside takes the same room beside every area, so the plots stay aligned.
            Dim roomLeft, roomRight As Single
            For Each lg As Legend In Legends.Where(Function(l) l.Enabled AndAlso Not l.IsDockedInsideChartArea AndAlso shown.Any(Function(a) a.Name = l.DockedToChartArea))
                For Each s As Series In Series
                    Dim w As Single = g.MeasureString(s.Name, Font).Width + 50
                    If lg.Docking = Docking.Left Then roomLeft = Math.Max(roomLeft, w) Else roomRight = Math.Max(roomRight, w)
                Next
            Next

            For Each a As ChartArea In shown
                Dim p As Z.GraphPane = a.pane
                Dim pos As ElementPosition = a.Position
                Dim across As ElementPosition = horizontal(a, ChartAreas.Count)
                Dim w As Single = ClientSize.Width / 100.0F
                Dim h As Single = ClientSize.Height / 100.0F
                p.Rect = New RectangleF(across.X * w, pos.Y * h, If(across.Width > 0, across.Width, 100) * w, If(pos.Height > 0, pos.Height, 100) * h)
                Dim plot As New RectangleF(p.Rect.X + 50 + roomLeft, p.Rect.Y + 6, p.Rect.Width - 58 - roomLeft - roomRight, p.Rect.Height - 12 - If(a.AxisX.LabelStyle.Enabled, 16, 0))
                If plot.Width < 2 Or plot.Height < 2 Then Continue For
                p.Chart.Rect = plot
                p.Chart.IsRectAuto = False
                p.Fill = New Z.Fill(BackColor)
                p.Chart.Fill = New Z.Fill(a.BackColor)
                p.Chart.Border.Color = a.BorderColor

                p.GraphObjList.Clear()
                a.AxisX.apply(p.XAxis, p, plot.Height)
                a.AxisY.apply(p.YAxis, p, plot.Width)

                ' Series of no known area go to the first area.
                p.CurveList.Clear()
                For Each s As Series In Series
                    If s.ChartArea = a.Name OrElse (a Is ChartAreas(0) AndAlso Not ChartAreas.Any(Function(o) o.Name = s.ChartArea)) Then s.addTo(p)
                Next

                Dim lg As Legend = Legends.FirstOrDefault(Function(l) l.DockedToChartArea = a.Name OrElse (l.DockedToChartArea = "" AndAlso a Is shown(0)))
                p.Legend.IsVisible = lg IsNot Nothing AndAlso lg.Enabled
                If p.Legend.IsVisible Then
                    ' Placed by hand at the top of the plot, inside it or in the room beside it.
                    Dim right As Boolean = lg.Docking = Docking.Right
                    Dim x As Double = If(right, 1 - 4 / plot.Width, 4 / plot.Width)
                    If Not lg.IsDockedInsideChartArea Then x = If(right, 1 + 4 / plot.Width, -(roomLeft + 46) / plot.Width)
                    p.Legend.Position = Z.LegendPos.Float
                    p.Legend.Location = New Z.Location(x, 4 / plot.Height, Z.CoordType.ChartFraction, If(right And lg.IsDockedInsideChartArea, Z.AlignH.Right, Z.AlignH.Left), Z.AlignV.Top)
                    p.Legend.IsHStack = False
                    p.Legend.Fill = New Z.Fill(lg.BackColor)
                    p.Legend.Border.Color = lg.BorderColor
                    p.Legend.FontSpec.FontColor = lg.ForeColor
                End If

                p.AxisChange(g)
                p.Draw(g)
            Next
        End Sub

        ''' <summary>
        ''' An area without a width of its own spans the chart as the area it aligns with does, so
        ''' vertically aligned plots share their left and right edges.
        ''' </summary>
        Private Function horizontal(a As ChartArea, depth As Integer) As ElementPosition
            Dim other As ChartArea = ChartAreas.FirstOrDefault(Function(o) o.Name = a.AlignWithChartArea AndAlso o IsNot a)
            If a.Position.Width > 0 Or depth < 1 Or other Is Nothing Then Return a.Position
            Return horizontal(other, depth - 1)
        End Function
    End Class

    ''' <summary>A collection whose changes repaint the charts.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Chart.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Chart.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart.Changed()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartElementCollection(Of ChartArea)

        Default Public Overloads ReadOnly Property Item(name As String) As ChartArea
            Get
                Return Me.First(Function(a) a.Name = name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        Public Overloads Function IndexOf(name As String) As Integer
            For i As Integer = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        Public Sub InsertXY(index As Integer, xValue As Double, yValue As Double)
            Insert(index, New DataPoint(xValue, yValue))
        End Sub
    End Class

    Public Class CustomLabelsCollection
        Inherits ChartElementCollection(Of CustomLabel)

        Public Overloads Function Add(fromPosition As Double, toPosition As Double, text As String, labelRow As Integer, markStyle As LabelMarkStyle, gridTick As GridTickTypes) As CustomLabel
            Dim label As New CustomLabel(fromPosition, toPosition, text, labelRow, markStyle, gridTick)
            Add(label)
            Return label
        End Function
    End Class

    ''' <summary>Left, top, width and height in percent of the chart; 0 width or height means all of it.</summary>
    Public Class ElementPosition
        ''' <summary>
        ''' Never read in this stub, and setting X, Y, Width or Height leaves it True; in the real
        ''' class, setting any of them turns Auto off.
        ''' </summary>
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class ChartArea
        Friend ReadOnly pane As New Z.GraphPane()
        Friend drawnPane As Z.GraphPane
        Private _visible As Boolean = True

        Public Property Name As String = ""
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public ReadOnly Property Position As New ElementPosition
        Public Property AlignWithChartArea As String = ""
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis

        Public Sub New()
            AxisX = New Axis(Me, True)
            AxisY = New Axis(Me, False)
            pane.Title.IsVisible = False
            pane.Border.IsVisible = False
            pane.IsFontsScaled = False
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Chart.Changed()
            End Set
        End Property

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
    End Class

    Public Class Axis
        Private ReadOnly area As ChartArea
        Private ReadOnly isX As Boolean
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Private _interval As Double = Double.NaN

        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property StripLines As New ChartElementCollection(Of StripLine)
        Public ReadOnly Property CustomLabels As New CustomLabelsCollection

        Friend Sub New(area As ChartArea, isX As Boolean)
            Me.area = area
            Me.isX = isX
        End Sub

        ''' <summary>NaN lets the axis fit the data.</summary>
        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                Chart.Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(value As Double)
                _maximum = value
                Chart.Changed()
            End Set
        End Property

        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                Chart.Changed()
            End Set
        End Property

        ''' <summary>
        ''' A pixel of the chart control to an axis value, through the area's pane as last drawn (a
        ''' hidden area uses the first visible one). 0 before anything was drawn.
        ''' </summary>
        Public Function PixelPositionToValue(position As Double) As Double
            Dim p As Z.GraphPane = area.drawnPane
            If p Is Nothing Then Return 0
            Return If(isX, p.XAxis.Scale, p.YAxis.Scale).ReverseTransform(CSng(position))
        End Function

        ''' <summary>
        ''' Sets the ZedGraph axis as this one says. Custom labels replace the value labels and mark
        ''' their positions with a tick; strip lines are lines across the plot at IntervalOffset.
        ''' </summary>
        Friend Sub apply(z As Z.Axis, p As Z.GraphPane, across As Single)
            z.Title.IsVisible = False
            If Double.IsNaN(Minimum) Then z.Scale.MinAuto = True Else z.Scale.Min = Minimum
            If Double.IsNaN(Maximum) Then z.Scale.MaxAuto = True Else z.Scale.Max = Maximum
            If Interval > 0 Then z.Scale.MajorStep = Interval Else z.Scale.MajorStepAuto = True
            z.Scale.MagAuto = False
            z.Scale.Mag = 0
            z.Scale.Format = "G"
            z.Scale.FontSpec.Size = 10
            z.Scale.IsVisible = LabelStyle.Enabled AndAlso CustomLabels.Count = 0
            z.MajorGrid.IsVisible = MajorGrid.Enabled
            z.MajorGrid.Color = MajorGrid.LineColor
            z.MajorGrid.DashOff = 0
            z.MajorGrid.IsZeroLine = False
            z.MinorTic.IsAllTics = False
            z.MajorTic.IsAllTics = False
            z.MajorTic.IsOutside = MajorTickMark.Enabled
            For Each l As CustomLabel In CustomLabels
                Dim v As Double = (l.FromPosition + l.ToPosition) / 2
                If Not (v < Minimum Or v > Maximum) Then p.GraphObjList.Add(lineAt(v, -5 / across, 0, Color.Black, 1, DashStyle.Solid, False))
            Next
            For Each s As StripLine In StripLines
                p.GraphObjList.Add(lineAt(s.IntervalOffset, 0, 1, s.BorderColor, s.BorderWidth, If(s.BorderDashStyle = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid), True))
            Next
        End Sub

        ''' <summary>A line at value v of this axis, from fraction a to b across the plot.</summary>
        Private Function lineAt(v As Double, a As Double, b As Double, c As Color, width As Single, style As DashStyle, clip As Boolean) As Z.LineObj
            Dim l As Z.LineObj
            If isX Then
                l = New Z.LineObj(c, v, 1 - a, v, 1 - b)
                l.Location.CoordinateFrame = Z.CoordType.XScaleYChartFraction
            Else
                l = New Z.LineObj(c, a, v, b, v)
                l.Location.CoordinateFrame = Z.CoordType.XChartFractionYScale
            End If
            l.Line.Width = width
            l.Line.Style = style
            l.IsClippedToChartRect = clip
            l.ZOrder = Z.ZOrder.A_InFront
            Return l
        End Function
    End Class

    Public Class Legend
        Private _enabled As Boolean = True
        Private _docking As Docking = Docking.Right
        Private _inside As Boolean = True

        Public Property Name As String
        Public Property DockedToChartArea As String = ""
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public Property ForeColor As Color = Color.Black

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Chart.Changed()
            End Set
        End Property

        Public Property Docking As Docking
            Get
                Return _docking
            End Get
            Set(value As Docking)
                _docking = value
                Chart.Changed()
            End Set
        End Property

        Public Property IsDockedInsideChartArea As Boolean
            Get
                Return _inside
            End Get
            Set(value As Boolean)
                _inside = value
                Chart.Changed()
            End Set
        End Property
    End Class

    Public Class Series
        Private _name As String = ""
        Private _color As Color = Color.Empty
        Private _chartArea As String = ""

        Public Property ChartType As SeriesChartType
        Public Property BorderWidth As Integer = 1
        ''' <summary>
        ''' Ignored in this stub, where every series shows in each drawn legend; the real control
        ''' lists a series only in the legend its Legend property names.
        ''' </summary>
        Public Property Legend As String = ""
        Public ReadOnly Property Points As New DataPointCollection

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                Chart.Changed()
            End Set
        End Property

        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Chart.Changed()
            End Set
        End Property

        Public Property ChartArea As String
            Get
                Return _chartArea
            End Get
            Set(value As String)
                _chartArea = value
                Chart.Changed()
            End Set
        End Property

        ''' <summary>
        ''' Adds the line to the pane. Empty points leave a gap; a point with its own colour paints the
        ''' segment that ends at it in that colour, on top of the line.
        ''' </summary>
        Friend Sub addTo(p As Z.GraphPane)
            Dim line As New Z.PointPairList
            Dim marked As New Dictionary(Of Color, Z.PointPairList)
            Dim prev As DataPoint = Nothing
            For Each d As DataPoint In Points
                line.Add(d.XValue, If(d.IsEmpty, Z.PointPair.Missing, d.YValues(0)))
                If Not d.Color.IsEmpty AndAlso prev IsNot Nothing Then
                    If Not marked.ContainsKey(d.Color) Then marked(d.Color) = New Z.PointPairList
                    marked(d.Color).Add(prev.XValue, prev.YValues(0))
                    marked(d.Color).Add(d.XValue, d.YValues(0))
                    marked(d.Color).Add(d.XValue, Z.PointPair.Missing)
                End If
                prev = d
            Next
            For Each m As KeyValuePair(Of Color, Z.PointPairList) In marked
                Dim segments As Z.LineItem = p.AddCurve("", m.Value, m.Key, Z.SymbolType.None)
                segments.Label.IsVisible = False
                segments.Line.Width = BorderWidth
            Next
            Dim curve As Z.LineItem = p.AddCurve(Name, line, Color, Z.SymbolType.None)
            curve.Line.Width = BorderWidth
            curve.Line.IsOptimizedDraw = True
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Color As Color = Color.Empty
        Public Property IsEmpty As Boolean

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    ''' <summary>Only a single line at IntervalOffset is drawn (Interval and StripWidth 0, as the program sets them).</summary>
    Public Class StripLine
        Public Property BackColor As Color
        Public Property Interval As Double
        Public Property StripWidth As Double
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property IntervalOffset As Double
    End Class

    ''' <summary>Drawn as a tick mark only: the program's custom labels carry no text.</summary>
    Public Class CustomLabel
        Public ReadOnly Property FromPosition As Double
        Public ReadOnly Property ToPosition As Double

        Public Sub New(fromPosition As Double, toPosition As Double, text As String, labelRow As Integer, markStyle As LabelMarkStyle, gridTick As GridTickTypes)
            Me.FromPosition = fromPosition
            Me.ToPosition = toPosition
        End Sub
    End Class

End Namespace
