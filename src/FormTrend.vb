' Plots live register readings as line charts that scroll in time. A BackgroundWorker polls every
' meter's tag on a grid of dataRate milliseconds and queues points in each TrendMeter; on each
' progress report the UI thread moves the queued points into the chart series, slides and trims
' the X axis, and refits the Y axis. All meters share one timeline measured in ms from firstTick
' and led by meters(0).lastX, and meters, ListView1 rows and chart series stay in matching order.
' Setting stopped ends the worker loop, and every caller that needs the worker gone then pumps
' messages until RunWorkerCompleted sets workerStopped. In manual scaling each meter is mapped
' onto a 0–100 axis by its multiplier and offset; auto-scale instead rounds each area's axis
' limits to the raw data.
Imports System.ComponentModel

Public Class FormTrend

    ''' <summary>
    ''' One sampled reading: its time in ms and seconds, the raw and scaled values, and a flag that
    ''' paints the plotted point white.
    ''' </summary>
    Private Class TrendDataPoint
        Public time_s As Double = 0
        Public time_ms As Integer = 0
        Public value_raw As Double = 0
        Public value_scaled As Double = 0
        Public white As Boolean = False

        Public Sub New(t As Integer, r As Double, s As Double, Optional whiteOut As Boolean = False)
            time_ms = t
            ' VB "/" divides in floating point, so 1250 ms gives 1.25 s.
            time_s = t / 1000
            value_raw = r
            value_scaled = s
            white = whiteOut
        End Sub
    End Class

    ''' <summary>
    ''' One plotted register. displaySeries is the series addLine adds to Chart1; rawSeries keeps
    ''' the unscaled values at the same indexes, which rescaling and the value readout read back.
    ''' </summary>
    Public Class TrendMeter

        Public parentForm As FormTrend
        Public reg As String = ""
        Public name As String = ""
        Public unit As String = ""
        Public chart As Integer = 0
        Public hidden As Boolean = False
        Public rawSeries As New DataVisualization.Charting.Series
        Public displaySeries As New DataVisualization.Charting.Series
        ''' <summary>
        ''' X in ms of the most recently queued point; -1 means nothing queued yet, which makes the
        ''' worker start this meter at x = 0.
        ''' </summary>
        Public lastX As Integer = -1
        ''' <summary>
        ''' Set on the UI thread while the worker runs; the worker then forces an immediate report,
        ''' and ProgressChanged removes the line on the UI thread.
        ''' </summary>
        Public killPending As Boolean = False
        ''' <summary>
        ''' Set by updateScaling so that points still waiting in addQueue, whose scaled values used
        ''' the old multiplier and offset, are recomputed when they are drained.
        ''' </summary>
        Private scaleChanged As Boolean = False
        ''' <summary>
        ''' Running extremes of raw values, seeded so the first point replaces both; checkHeight
        ''' reads them and clear resets them.
        ''' </summary>
        Public min As Double = Double.MaxValue
        Public max As Double = Double.MinValue
        Public meter As MBLink.Tag
        Public originalMeter As MBLink.Tag
        ''' <summary>
        ''' Applied by the worker to the tag value before scaling; addLine sets it either to the
        ''' caller's value or to 1 / the item's scale.
        ''' </summary>
        Public rawMultiplier As Double = 1
        ''' <summary>
        ''' Plotted value = raw * multiplier + offset.
        ''' </summary>
        Public multiplier As Double = 1
        Public offset As Double = 0
        ''' <summary>
        ''' Scaling remembered while auto-scale forces 1 and 0, and restored when auto-scale is
        ''' turned off.
        ''' </summary>
        Public multiplier_setting As Double = 1
        Public offset_setting As Double = 0
        Public dataType As Integer
        ''' <summary>
        ''' addLine sets 32 for FLOAT32 and REF tags and 1 for BOOL; other types keep 16.
        ''' </summary>
        Public bits As Integer = 16
        Public listItem As ListViewItem

        Public Sub New()

        End Sub

        ''' <summary>
        ''' addQueue holds points waiting to be copied into the series on the UI thread;
        ''' backGroundQueue parks points produced while a progress report is still being handled.
        ''' </summary>
        Private addQueue As New Queue(Of TrendDataPoint)
        Private backGroundQueue As New Queue(Of TrendDataPoint)

        ''' <summary>
        ''' Called from the worker thread. The worker passes its reporting flag as backGround, so
        ''' points made while ProgressChanged may be draining addQueue are parked instead. Parked
        ''' points always store white as False.
        ''' </summary>
        Public Sub addPoint(ms As Integer, raw As Double, scaled As Double, Optional backGround As Boolean = False, Optional whiteOut As Boolean = False)
            If backGround Then
                backGroundQueue.Enqueue(New TrendDataPoint(ms, raw, scaled, False))
            Else
                ' Parked points move into addQueue ahead of the new one, so the series stays in
                ' time order.
                If backGroundQueue.Count > 0 Then
                    Do While backGroundQueue.Count > 0
                        addQueue.Enqueue(backGroundQueue.Dequeue)
                    Loop
                End If
                addQueue.Enqueue(New TrendDataPoint(ms, raw, scaled, whiteOut))
            End If
            ' Updated on both paths, so the worker's next step continues from here even while
            ' points are parked.
            lastX = ms
        End Sub

        ''' <summary>
        ''' UI-thread side of the queue. Each point goes into both series at the same index, its
        ''' scaled value is recomputed if scaling changed since it was queued, and the raw extremes
        ''' are widened. For example, a point with raw 5 queued before a change to multiplier 2 and
        ''' offset 10 is plotted at 20. The list readout is refreshed afterwards.
        ''' </summary>
        Public Sub updatePoints()
            If addQueue.Count < 1 Then Exit Sub
            Dim point As TrendDataPoint = Nothing
            Do While addQueue.Count > 0
                point = addQueue.Dequeue
                rawSeries.Points.AddXY(point.time_ms, point.value_raw)
                If scaleChanged Then point.value_scaled = point.value_raw * multiplier + offset
                displaySeries.Points.AddXY(point.time_ms, point.value_scaled)
                ' Count - 1 is the point just added.
                If point.white Then displaySeries.Points(displaySeries.Points.Count - 1).Color = Color.White

                ' Extremes track raw values, not plotted ones; checkHeight sets axes from them,
                ' and those match the plot only while multiplier is 1 and offset is 0, as
                ' auto-scale enforces.
                If point.value_raw > max Then max = point.value_raw
                If point.value_raw < min Then min = point.value_raw
            Loop
            scaleChanged = False
            updateValue()
        End Sub

        ''' <summary>
        ''' Fills the Value, Units/Division and Range columns. With x = -1 it shows the newest raw
        ''' value; otherwise it looks for a raw point whose X equals x exactly, which is why
        ''' Chart1_MouseDown snaps x to a multiple of dataRate. A miss blanks Value and leaves the
        ''' other two columns as they were.
        ''' </summary>
        Public Sub updateValue(Optional x As Integer = -1)
            If rawSeries.Points.Count < 1 Then Exit Sub
            Dim p As DataVisualization.Charting.DataPoint = rawSeries.Points(rawSeries.Points.Count - 1)
            If x > -1 Then
                Dim foundPoint As Boolean = False
                For Each data As DataVisualization.Charting.DataPoint In rawSeries.Points
                    If data.XValue = x Then
                        p = data
                        foundPoint = True
                        Exit For
                    End If
                Next
                If Not foundPoint Then
                    listItem.SubItems(2).Text = ""
                    Exit Sub
                Else
                    listItem.SubItems(2).Text = p.YValues(0) & " " & unit
                End If
            Else
                listItem.SubItems(2).Text = p.YValues(0) & " " & unit
            End If

            ' These locals hide the min/max fields. The axis limits are in plotted units and are
            ' turned back into raw units by inverting raw * multiplier + offset: axis 0–100 with
            ' multiplier 2 and offset 10 gives -5 to 45.
            Dim min As Double = parentForm.Chart1.ChartAreas(chart).AxisY.Minimum
            min = Math.Round((min - offset) / multiplier, 3)
            Dim max As Double = parentForm.Chart1.ChartAreas(chart).AxisY.Maximum
            max = Math.Round((max - offset) / multiplier, 3)

            listItem.SubItems(4).Text = min & " – " & max

            ' Raw units per Y division: with -5 to 45 and 4 divisions, 12.5.
            Dim div As Double = Math.Abs(max - min) / parentForm.yDivisions
            div = Math.Round(div, 3)
            listItem.SubItems(3).Text = div & " " & unit
        End Sub

        ''' <summary>
        ''' Removes the oldest points from both series together, keeping their indexes paired, which
        ''' updateScaling depends on.
        ''' </summary>
        Public Sub trimPoints(maxCount As Integer)
            Do While rawSeries.Points.Count > maxCount
                rawSeries.Points.RemoveAt(0)
                displaySeries.Points.RemoveAt(0)
            Loop
        End Sub

        ''' <summary>
        ''' Full reset: series, extremes and both queues are emptied, and lastX = -1 makes the
        ''' worker restart this meter at x = 0.
        ''' </summary>
        Public Sub clear()
            rawSeries.Points.Clear()
            displaySeries.Points.Clear()
            min = Double.MaxValue
            max = Double.MinValue
            lastX = -1
            addQueue.Clear()
            backGroundQueue.Clear()
        End Sub

        ''' <summary>
        ''' Only addQueue is emptied; points parked in backGroundQueue survive.
        ''' </summary>
        Public Sub clearQueue()
            addQueue.Clear()
        End Sub

        ''' <summary>
        ''' Rewrites each plotted Y from the raw point at the same index, so the two series must
        ''' hold equal counts. scaleChanged makes the next updatePoints rescale any points still
        ''' queued. While stopped no progress reports arrive, so the readout is refreshed here.
        ''' </summary>
        Public Sub updateScaling(mult As Double, off As Double)
            Dim o As Double = offset
            multiplier = mult
            offset = off
            Dim rp, dp As DataVisualization.Charting.DataPoint
            For i As Integer = 0 To rawSeries.Points.Count - 1
                rp = rawSeries.Points(i)
                dp = displaySeries.Points(i)
                dp.YValues(0) = rp.YValues(0) * mult + off
            Next
            scaleChanged = True
            If parentForm.stopped Then updateValue()
        End Sub
    End Class

    ''' <summary>
    ''' Picks the register set that the preset constructor loads.
    ''' </summary>
    Public Enum Presets
        StandardHMI
        StandardCurrent
        StandardGroundFault
        StandardPower
        StandardVoltage
        StandardFrequency
        ParallelHMI
        ParallelFrequency
        ParallelVoltage
        ParallelAverageCurrent
        ParallelBusCurrent
        ParallelPower
        Commissioning
    End Enum

    ''' <summary>
    ''' ArrayList of TrendMeter shared with the worker thread. Its SyncRoot is taken when addLine
    ''' appends and while the worker walks the list. Indexes match ListView1 rows, since rows and
    ''' meters are added and removed together.
    ''' </summary>
    Public meters As New ArrayList
    ''' <summary>
    ''' Index of the meter selected in ListView1; -1 when none.
    ''' </summary>
    Private selectedMeter As Integer = -1
    Private defaultCaptureName As String = "Meter Trend"
    Public captureName As String = "Meter Trend"
    Public caputreNumber As Integer = 0
    Public captureNameChosen As Boolean = False
    Public connectionName As String = ""
    ''' <summary>
    ''' True ends the worker loop and puts the UI in browse mode, with the location trackbar and
    ''' click readouts.
    ''' </summary>
    Public stopped As Boolean = False
    ''' <summary>
    ''' True from ReportProgress until ProgressChanged finishes; meanwhile the worker parks new
    ''' points.
    ''' </summary>
    Private reporting As Boolean = False
    ''' <summary>
    ''' Starts True; DoWork clears it and RunWorkerCompleted sets it, and the stop paths spin on
    ''' DoEvents until it is True again.
    ''' </summary>
    Private workerStopped As Boolean = True
    Private updateRate As Integer = 500 'how often the dataprocessingworker will tell the UI to update
    Public dataRate As Integer = 25 'how often to collect data
    Private displayTime As Integer = 60 'initial seconds to display
    ''' <summary>
    ''' Sample counts for the visible width and the retained history, derived from seconds and
    ''' dataRate: 60 s at 25 ms gives 2400, and 600 s gives 24000.
    ''' </summary>
    Private displayCount As Integer
    Private maxTime As Integer = 600 'max seconds to keep
    Private maxCount As Integer
    Public defaultMin As Double = 0
    Public defaultMax As Double = 100
    Private settingsHeight As Integer
    Private splitter1Height As Integer
    Private splitter2height As Integer
    Public yDivisions As Integer = 4
    Public xDivisions As Integer = 6
    Public legendPosition As Integer = 1
    Public view As Integer = 0
    ''' <summary>
    ''' Milliseconds of history already trimmed from the front, so location trackbar 0 maps to the
    ''' oldest kept point.
    ''' </summary>
    Private xOffset As Integer = 0
    ''' <summary>
    ''' True while the width trackbar calls changeWidth; a location scroll during that time only
    ''' updates its label.
    ''' </summary>
    Private zoomChanging As Boolean = False
    ''' <summary>
    ''' Keeps cboChart_SelectedIndexChanged from moving a meter while the selection code sets the
    ''' combo box itself.
    ''' </summary>
    Private indexChanging As Boolean = False
    ''' <summary>
    ''' Defers loading a plot file to the Load event, after the form exists.
    ''' </summary>
    Private loadFile As Boolean = False
    ''' <summary>
    ''' The worker's start time; every X value is ms elapsed since it.
    ''' </summary>
    Private firstTick As Date

    Private interfaceForm As FormInterface

    Friend WithEvents ListView1 As ListView

    ''' <summary>
    ''' Builds the meter list in code as a bcView. Its five columns match the four subitems addLine
    ''' creates: name, register, value, units/division and range. The list stays hidden until the
    ''' first meter arrives.
    ''' </summary>
    Private Sub setupListView()
        ListView1 = New bcView(False)
        SplitContainer2.Panel1.Controls.Add(ListView1)
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ListView1.Location = New Point(3, 4)
        ListView1.Size = New Size(710, 99)
        ListView1.Dock = DockStyle.Fill
        ListView1.MultiSelect = False
        ListView1.Name = "ListView1"
        ListView1.TabIndex = 17
        ListView1.UseCompatibleStateImageBehavior = False
        ListView1.View = System.Windows.Forms.View.Details
        ListView1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        ListView1.Columns.Add("Name", 164, HorizontalAlignment.Left)
        ListView1.Columns.Add("Register", 75, HorizontalAlignment.Left)
        ListView1.Columns.Add("Value", 94, HorizontalAlignment.Left)
        ListView1.Columns.Add("Units/Division", 185, HorizontalAlignment.Left)
        ListView1.Columns.Add("Range on Graph", 185, HorizontalAlignment.Left)
        ListView1.ContextMenuStrip = ContextMenuStrip_meterList
        AddHandler ListView1.SelectedIndexChanged, AddressOf ListView1_SelectedIndexChanged
        ListView1.Visible = False
    End Sub

    ''' <summary>
    ''' Takes dataRate from the device scan rate with a floor of 25 ms, keeps updateRate at least
    ''' dataRate, and derives the sample counts. Scan rate 100 gives displayCount 600, maxCount 6000
    ''' and an X axis of 60000 ms. The first call creates count areas and legends. Later calls, from
    ''' restartGraph, find the existing areas by name and reset only their X axes and strip lines,
    ''' leaving Y settings alone.
    ''' </summary>
    Private Sub setupChartAreas(count As Integer)
        Dim scanRate As Integer = getScanRate()
        If scanRate >= 25 Then dataRate = scanRate
        If dataRate > updateRate Then updateRate = dataRate
        lblScanRate_value.Text = dataRate / 1000

        displayCount = displayTime * 1000 / dataRate
        maxCount = maxTime * 1000 / dataRate
        If maxCount < displayCount Then maxCount = displayCount

        Chart1.PaletteCustomColors = {Color.Lime, Color.Yellow, Color.Aqua, Color.Red, Color.Green, Color.FromArgb(255, 128, 0), Color.FromArgb(128, 0, 255), Color.Blue, Color.Fuchsia}
        Dim firstArea As Boolean = True
        If Chart1.ChartAreas.Count > 1 Then firstArea = False 'don't have to make new chartareas always
        'chart areas and legends
        Dim firstArea2 As New DataVisualization.Charting.ChartArea
        For i As Integer = 1 To count
            'always make a chartarea named "ChartAreai" and a legend named "Legendi"
            Dim areaName As String = "ChartArea" & i
            Dim legendName As String = "Legend" & i
            Dim area As New DataVisualization.Charting.ChartArea(areaName)
            ' On later calls the freshly built area is replaced by the existing one of the same
            ' name, so no duplicates are added.
            If Not firstArea Then area = Chart1.ChartAreas(areaName) 'just use existing chartarea if it's already made

            area.BackColor = Color.Black
            area.AxisX.MajorGrid.LineColor = Color.White
            area.AxisY.MajorGrid.LineColor = Color.White
            area.BorderColor = Color.White
            ' X is in ms: 2400 samples at 25 ms give a 60000 ms width, and 6 divisions give 10000
            ' ms gridlines.
            area.AxisX.Maximum = displayCount * dataRate
            area.AxisX.Minimum = 0
            area.AxisX.MajorGrid.Enabled = True
            area.AxisX.Interval = displayCount * dataRate / xDivisions
            area.AxisX.MajorTickMark.Enabled = False
            area.AxisX.LabelStyle.Enabled = False
            area.AxisX.StripLines.Clear()

            If firstArea Then 'only set values and make charts on first call
                area.AxisY.Minimum = defaultMin
                area.AxisY.Maximum = defaultMax
                area.AxisY.MajorTickMark.Enabled = False

                area.AxisY.Interval = Math.Abs(defaultMax - defaultMin) / yDivisions

                ' Area 1 is placed by hand at full size; the others align vertically with it so
                ' all X axes line up, and manageChartAreas later sets their heights.
                If i = 1 Then
                    firstArea2 = area
                    area.Position.Auto = False
                    area.Position.Y = 0
                    area.Position.X = 0
                    area.Position.Height = 99
                    area.Position.Width = 99
                Else
                    area.AlignWithChartArea = firstArea2.Name
                    area.AlignmentOrientation = (DataVisualization.Charting.AreaAlignmentOrientations.Vertical)
                End If
                Chart1.ChartAreas.Add(area)

                Dim newLegend As New DataVisualization.Charting.Legend(legendName)
                newLegend.DockedToChartArea = areaName
                newLegend.BackColor = Color.Black
                newLegend.BorderColor = Color.White
                newLegend.ForeColor = Color.White
                Chart1.Legends.Add(newLegend)
                ' New areas start hidden; addLine and manageChartAreas show only areas that hold a
                ' visible meter.
                area.Visible = False 'make invisible if shouldn't be
            End If
        Next
        ' Applies the current legend mode to the newly made legends.
        setLegend(legendPosition)
    End Sub

    ''' <summary>
    ''' Hides every area, then shows each area that holds at least one visible meter; the first such
    ''' area in meter order becomes the one the others align with. Visible areas are then stacked in
    ''' collection order with a gap of extraPercent. With two areas and a gap of 3, height is (99 -
    ''' 6) / 2 = 46.5, and Y positions are 3 and 52, because lastPos is an Integer and 52.5 rounds
    ''' to even.
    ''' </summary>
    Private Sub manageChartAreas()
        If Chart1.ChartAreas.Count = 0 Then Exit Sub 'do nothing without chartareas
        'hide everything, assign charts
        For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
            area.Visible = False
        Next
        Dim topArea As DataVisualization.Charting.ChartArea = Chart1.ChartAreas(0)
        Dim areaCount As Integer = 0
        For Each meter As TrendMeter In meters
            If Not meter.hidden Then
                If Not Chart1.ChartAreas(meter.chart).Visible Then
                    Chart1.ChartAreas(meter.chart).Visible = True
                    areaCount += 1
                    If areaCount = 1 Then topArea = Chart1.ChartAreas(meter.chart)
                End If
            End If
        Next
        Dim extraPercent As Double = 3
        If CheckAutoScale.Checked Then extraPercent = 1
        ' With no visible meter areaCount is 0, and the Double division gives a non-finite height,
        ' but no area is visible to receive it.
        Dim height As Double = (99 - extraPercent * areaCount) / areaCount
        Dim lastPos As Integer = extraPercent
        For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
            If area.Visible Then
                area.Position.Y = lastPos
                area.Position.Height = height
                lastPos += height + extraPercent
                If Not area Is topArea Then
                    area.AlignWithChartArea = topArea.Name
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Constructor for a single register or an empty form. cboChart gets 1..N plus a final "Hide"
    ''' whose index equals the area count, which cboChart_SelectedIndexChanged reads as hide.
    ''' Loading a file is left to FormTrend_Load through loadFile.
    ''' </summary>
    Public Sub New(f As FormInterface, Optional register As String = "", Optional openFile As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        setupListView()
        setupChartAreas(5)
        cboChart.Items.Clear()
        For i As Integer = 1 To Chart1.ChartAreas.Count
            cboChart.Items.Add(i)
        Next
        cboChart.Items.Add("Hide")

        ' A "0" connection setting takes the TCP address for the title; any other value takes the
        ' serial node.
        If getConnection() = "0" Then
            connectionName = "    " & getTCPSettings()(0)
        Else
            connectionName = "      Node " & getSerialSettings()(0)
        End If

        Me.Text = captureName & connectionName
        interfaceForm = f
        If Not register.Equals("") Then
            addLine(register)
        ElseIf openFile Then
            loadFile = True
        End If
    End Sub

    ''' <summary>
    ''' Preset constructor: fills the chart from a fixed register list, then titles the window. For
    ''' the parallel presets count is the number of inverters, and each inverter's register is 24
    ''' above the previous one: ParallelVoltage with 3 gives 48116, 48140 and 48164.
    ''' </summary>
    Public Sub New(f As FormInterface, p As Presets, count As Integer)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        setupListView()
        setupChartAreas(5)
        interfaceForm = f
        'set up cboChart to have the proper number of charts
        For i As Integer = 0 To Chart1.ChartAreas.Count - 1
            cboChart.Items.Add(i + 1)
            If i > 0 Then Chart1.ChartAreas(i).Visible = False
        Next
        cboChart.Items.Add("Hide")
        'add meters based on the chart type
        Select Case p
            Case Presets.StandardCurrent
                addLine("40423", "Current A", Color.Red)
                addLine("40424", "Current B", Color.Green)
                addLine("40425", "Current C", Color.Blue)
                addLine("40401", "Average", Color.Yellow)
                captureName = "Current"
            Case Presets.StandardGroundFault
                CheckAutoScale.Checked = False
                ' Auto-scale is off and overwrite applies these factors: a tag value of 100
                ' becomes raw 1, plotted at 1 * 10 + 50 = 60.
                addLine("44809", "Ground Fault", Color.Red, 0.01, 10, 50, True)
                captureName = "Ground Fault Input"
            Case Presets.StandardPower
                addLine("40404", "Motor kW")
                captureName = "Motor kW"
            Case Presets.StandardVoltage
                addLine("40433", "DC Pole Voltage", Color.Yellow)
                captureName = "Voltage"
            Case Presets.StandardFrequency, Presets.ParallelFrequency
                CheckAutoScale.Checked = False
                ' Both frequency lines go to area 0, with no forced data type and unit Hz.
                addLine("40021", "Freq Command", Color.Blue, 0.01, 1.25, 0, True, 0, -1, "Hz")
                addLine("40400", "Frequency", Color.LimeGreen, 0.01, 1.25, 0, True, 0, -1, "Hz")
                captureName = "Output Frequency"
            Case Presets.ParallelVoltage
                Dim reg As Integer = 48116
                Dim name As String = "Voltage"
                For i As Integer = 1 To count
                    addLine(reg, "Inv " & i & " " & name)
                    reg += 24
                Next
                captureName = "DC Pole Voltages"
            Case Presets.ParallelAverageCurrent
                addLine(48010, "Motor Current")
                If count > 1 Then
                    Dim reg As Integer = 48118
                    Dim name As String = "Current"
                    For i As Integer = 1 To count
                        ' Per-inverter lines go to area 1, while the motor total stays on an area
                        ' chosen by addLine.
                        addLine(reg, "Inv " & i & " " & name, , , , , , 1)
                        reg += 24
                    Next
                End If
                captureName = "Average Current"
            Case Presets.ParallelBusCurrent
                addLine(48019, "Motor Bus Current")
                If count > 1 Then
                    Dim reg As Integer = 48117
                    Dim name As String = "Bus Current"
                    For i As Integer = 1 To count
                        addLine(reg, "Inv " & i & " " & name, , , , , , 1)
                        reg += 24
                    Next
                End If
                captureName = "Bus Current"
            Case Presets.ParallelPower
                addLine(48014, "Motor kW")
                addLine(48020, "DC Bus kW")
                addLine(48016, "Motor kVa", , , , , , 1)
                captureName = "Power"
        End Select

        If getConnection() = "0" Then
            connectionName = "    " & getTCPSettings()(0)
        Else
            connectionName = "      Node " & getSerialSettings()(0)
        End If

        Me.Text = captureName & connectionName
    End Sub

    ''' <summary>
    ''' Compares with meter.reg, which holds the register as passed to addLine, before the bit-index
    ''' rewrite.
    ''' </summary>
    Public Function containsReg(register As String) As Boolean
        For Each meter As TrendMeter In meters
            If meter.reg.Equals(register) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Checks every meter, hidden ones too, whose series are not in Chart1.Series.
    ''' </summary>
    Private Function seriesNameTaken(n As String) As Boolean
        For Each m As TrendMeter In meters
            If n.Equals(m.displaySeries.Name) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Detaches from the interface form, unregisters this form's tags from extraGroup, then stops
    ''' the worker and waits for it.
    ''' </summary>
    Private Sub FormTrend_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not interfaceForm.plotWindow Is Nothing AndAlso interfaceForm.plotWindow.Equals(Me) Then interfaceForm.plotWindow = Nothing
        interfaceForm.plotCount -= 1
        For Each m As TrendMeter In meters
            If extraGroup.Tags.Contains(m.meter) Then extraGroup.Tags.Remove(m.meter)
        Next
        stopped = True
        ' RunWorkerCompleted runs on this UI thread and is what sets workerStopped, so the wait
        ' must pump messages or it would never end.
        Do Until workerStopped
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Without a file, the width labels show the starting 60 s window split into xDivisions, 10 s
    ''' each.
    ''' </summary>
    Private Sub FormTrend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Chart1.BackColor = Me.BackColor
        If loadFile Then
            loadPlotFromFile(Me)
            loadFile = False
        Else
            lblWidth.Text = displayTime
            lblXdiv.Text = displayTime / xDivisions
        End If
    End Sub

    ''' <summary>
    ''' Fits the split containers to the client area and records the splitter and settings heights
    ''' that setView restores.
    ''' </summary>
    Private Sub FormTrend_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SplitContainer1.Location = New Point(0, MenuStrip1.Height)
        SplitContainer1.Width = Me.ClientSize.Width
        SplitContainer1.Height = Me.ClientSize.Height - MenuStrip1.Height
        SplitContainer1.SplitterWidth = 2
        SplitContainer2.SplitterWidth = 2
        ListView1.Location = New Point(0, 0)
        ListView1.Width = SplitContainer2.Panel1.Width
        ListView1.Height = SplitContainer2.Panel1.Height
        settingsHeight = SplitContainer2.Panel2.Height
        splitter1Height = SplitContainer1.SplitterDistance
        splitter2height = SplitContainer2.SplitterDistance
    End Sub

    ''' <summary>
    ''' Builds a meter for reg. A known single-length tag from allTags lends its type, length,
    ''' scale, unit, limits and display name. Otherwise the type comes from dataType, or is BOOL for
    ''' a dotted address and INT16 for any other, and overwrite is forced so the given factors
    ''' apply. The meter is then named uniquely, registered with extraGroup, scaled, appended to
    ''' meters, given a list row, series colour and chart area, and the worker starts with the first
    ''' meter. Any exception shows the "Bad Address" message.
    ''' </summary>
    Public Sub addLine(reg As String, Optional name As String = "", Optional color As Color = Nothing, Optional rawMultiplier As Double = 1, Optional userMultiplier As Double = 1, Optional offset As Double = 0, Optional overwrite As Boolean = False, Optional area As Integer = -1, Optional dataType As Integer = -1, Optional unit As String = "")
        If name = "" Then name = reg
        Dim item As New RalraNo.bcViewItem("")
        Dim newMeter As MBLink.Tag
        Try
            Dim meter As New TrendMeter

            meter.reg = reg
            meter.parentForm = Me

            ' Only tags of length 1 reuse the catalogue item's settings.
            If allTags.ContainsKey(reg) AndAlso allTags(reg).Tag.length = 1 Then
                Dim icon As bcViewItem = allTags(reg)
                Dim onIcon As MBLink.Tag = icon.Tag
                newMeter = New MBLink.Tag(reg, onIcon.DataType)
                newMeter.Length = onIcon.Length
                item.scale = icon.scale
                item.unit = icon.unit
                item.min = icon.min
                item.max = icon.max
                item.enumKey = icon.enumKey

                ' The supplied unit replaces the catalogue unit only when that is empty or
                ' overwrite is set.
                If (item.unit = "" Or overwrite) And Not unit.Equals("") Then item.unit = unit

                ' A default name, one equal to reg, becomes the catalogue item's second column.
                If name = reg Then name = icon.SubItems(1).Text
            Else
                If dataType > -1 Then
                    Dim type As MBLink.Tag.ATOMIC = dataType
                    newMeter = New MBLink.Tag(reg, type)
                Else
                    If reg.Contains(".") Then
                        newMeter = New MBLink.Tag(reg, MBLink.Tag.ATOMIC.BOOL)
                    Else
                        newMeter = New MBLink.Tag(reg, MBLink.Tag.ATOMIC.INT16)
                    End If
                End If
                item.scale = 1
                item.unit = unit
                item.min = 0
                item.max = 65535
                item.enumKey = 0
                overwrite = True
            End If

            If reg.Contains(".") Then
                Dim parts() As String = reg.Split(".")
                ' A bit address "a.b" becomes "a.(b-1)": "40001.3" becomes "40001.2". The string
                ' part is converted to a number for the subtraction, and the tag itself was built
                ' from the original address. A non-numeric part throws here, before the meter is
                ' stored.
                If reg.Equals(name) Then name = parts(0) & "." & parts(1) - 1
                reg = parts(0) & "." & parts(1) - 1
            End If

            ' Series names must be unique among all meters, hidden ones included, so a clash gets
            ' the first free suffix: a second Current becomes Current 2.
            If seriesNameTaken(name) Then
                Dim x As Integer = 2
                Do While seriesNameTaken(name & " " & x)
                    x += 1
                Loop
                name = name & " " & x
            End If

            item.Tag = newMeter
            item.SubItems.Add(name)
            ' extraGroup holds the tag until the closing, removal or load paths take it out.
            extraGroup.AddTag(newMeter)

            meter.meter = item.Tag
            meter.name = name
            ' With overwrite, the given factors are used and kept as the settings that auto-scale
            ' restores. Otherwise rawMultiplier undoes the catalogue scale (scale 10 gives 0.1),
            ' and multiplier and offset stay 1 and 0.
            If overwrite Then
                meter.rawMultiplier = rawMultiplier
                meter.multiplier = userMultiplier
                meter.offset = offset
                meter.multiplier_setting = userMultiplier
                meter.offset_setting = offset
            Else
                meter.rawMultiplier = 1 / item.scale
            End If
            meter.unit = item.unit

            meter.dataType = newMeter.DataType
            If newMeter.DataType = MBLink.Tag.ATOMIC.FLOAT32 Or newMeter.DataType = MBLink.Tag.ATOMIC.REF Then
                meter.bits = 32
            ElseIf newMeter.DataType = MBLink.Tag.ATOMIC.BOOL Then
                meter.bits = 1
            End If

            ' The new meter's position, used below to pick a palette colour.
            Dim index As Integer = meters.Count
            ' A later meter starts on the first meter's timeline, set before the worker can see it.
            ' Left at -1, the worker would fill every step from 0 to now with the current reading.
            SyncLock meters.SyncRoot
                If meters.Count > 0 Then meter.lastX = meters(0).lastX
                meters.Add(meter)
            End SyncLock

            ' The first meter reveals the list and editing controls, hides the empty-form buttons
            ' and names the capture after itself. Later meters reveal the chart chooser and
            ' restore the default title only if no name was chosen.
            If meters.Count = 1 Then
                ListView1.Visible = True
                ListView1.Enabled = True
                btnSearch.Visible = False
                btnSearch.Enabled = False
                btnLoadValues.Visible = False
                btnLoadValues.Enabled = False
                lblName.Visible = True
                txtName.Visible = True
                lblLineColor.Visible = True
                btnLineColor.Visible = True
                CheckAutoScale.Visible = True
                btnHide.Visible = True
                captureName = meter.name
                captureNameChosen = True
                Me.Text = captureName & connectionName
            Else
                lblChart.Visible = True
                cboChart.Visible = True
                If Not captureNameChosen Then
                    captureName = defaultCaptureName
                    Me.Text = captureName & connectionName
                End If
            End If

            ' When the name is just the register, the Name column is left blank and the Register
            ' column shows it.
            Dim list As New ListViewItem(name)
            If name.Equals(reg) Then list.Text = ""
            list.SubItems.Add(reg)
            list.SubItems.Add("")
            list.SubItems.Add("")
            list.SubItems.Add("")
            meter.listItem = list

            'add a series to the chart and assign it to a chartarea
            meter.rawSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line

            meter.displaySeries.ChartType = DataVisualization.Charting.SeriesChartType.Line

            meter.displaySeries.Name = name
            meter.displaySeries.BorderWidth = 2
            If Not color.Equals(Color.Empty) Then
                meter.displaySeries.Color = color
            Else
                ' Palette colours repeat: with 9 colours, index 10 wraps to 1, Yellow.
                Do Until index < Chart1.PaletteCustomColors.Count
                    index -= Chart1.PaletteCustomColors.Count
                Loop
                meter.displaySeries.Color = Chart1.PaletteCustomColors(index)
            End If
            Chart1.Series.Add(meter.displaySeries)

            ' Indexes past the last area wrap (6 with 5 areas gives 1). -1 picks the last visible
            ' area after area 0, or 0 when none is visible.
            If area >= Chart1.ChartAreas.Count Then
                Do Until area < Chart1.ChartAreas.Count
                    area -= Chart1.ChartAreas.Count
                Loop
            ElseIf area = -1 Then
                area = 0
                For i As Integer = 1 To Chart1.ChartAreas.Count - 1
                    If Chart1.ChartAreas(i).Visible Then
                        area = i
                    End If
                Next
            End If

            meter.chart = area
            meter.displaySeries.ChartArea = Chart1.ChartAreas(area).Name
            ' Legend and area share an index because setupChartAreas creates one legend per area
            ' in the same order.
            meter.displaySeries.Legend = Chart1.Legends(area).Name
            Chart1.ChartAreas(area).Visible = True

            manageChartAreas()
            ' In manual scaling the per-meter zero ticks must be rebuilt whenever area membership
            ' changes.
            If Not CheckAutoScale.Checked Then resetLabels()
            ListView1.Items.Add(list)
            list.Selected = True
            list.EnsureVisible()

            ' The worker starts only with the first meter; later meters join the running loop
            ' under the lock.
            If meters.Count = 1 And Not stopped Then BackgroundWorkerTrend.RunWorkerAsync()
        Catch ex As Exception
            MsgBox("Failed to create tag for register " & reg, MsgBoxStyle.Exclamation, "Bad Address")
        End Try
    End Sub

    ''' <summary>
    ''' Relies on ListView rows and meters sharing indexes. When reached from ProgressChanged for a
    ''' kill, the worker is spinning until reporting clears, so it is not walking meters meanwhile.
    ''' Afterwards the row now at the same index is selected, or the last row.
    ''' </summary>
    Private Sub removeLine(index As Integer)
        If index < 0 Or index > meters.Count - 1 Then Exit Sub
        Dim meter As TrendMeter = meters(index)
        Chart1.Series.Remove(meter.displaySeries)
        ListView1.Items.RemoveAt(index)
        If extraGroup.Tags.Contains(meter.meter) Then extraGroup.Tags.Remove(meter.meter)
        meters.Remove(meter)
        manageChartAreas()
        If Not CheckAutoScale.Checked Then resetLabels()
        If ListView1.Items.Count > 0 Then
            Dim toSelect As ListViewItem
            If index >= ListView1.Items.Count Then
                toSelect = ListView1.Items(ListView1.Items.Count - 1)
            Else
                toSelect = ListView1.Items(index)
            End If
            toSelect.Selected = True
            toSelect.EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Takes the series off the chart but keeps the meter, its data and its list row, so sampling
    ''' continues. A series not in the chart is left alone.
    ''' </summary>
    Public Sub hideLine(index As Integer)
        If index < 0 Or index > meters.Count - 1 Then Exit Sub
        Dim meter As TrendMeter = meters(index)
        If Chart1.Series.Contains(meter.displaySeries) Then
            Chart1.Series.Remove(meter.displaySeries)

            meter.hidden = True
            manageChartAreas()
            If Not CheckAutoScale.Checked Then resetLabels()
        End If
    End Sub

    ''' <summary>
    ''' Puts the series back on the chart in the area stored in meter.chart.
    ''' </summary>
    Private Sub unHideLine(index As Integer)
        If index < 0 Or index > meters.Count - 1 Then Exit Sub
        Dim meter As TrendMeter = meters(index)
        If meter.hidden Or Not Chart1.Series.Contains(meter.displaySeries) Then
            meter.hidden = False
            Chart1.Series.Add(meter.displaySeries)
            meter.displaySeries.ChartArea = Chart1.ChartAreas(meter.chart).Name

            manageChartAreas()
            If Not CheckAutoScale.Checked Then resetLabels()
        End If
    End Sub

    ''' <summary>
    ''' Once the newest X passes the right edge, every area scrolls by the overflow, keeping the
    ''' width: max 60000 and x 60025 give 25 to 60025. Past the retained span, xOffset records the
    ''' trimmed ms and each meter is cut to maxCount points. meters(0) leads because all meters
    ''' share one timeline.
    ''' </summary>
    Private Sub updateX()
        If meters.Count = 0 Then Exit Sub
        Dim x As Integer = meters(0).lastX
        If x > Chart1.ChartAreas(0).AxisX.Maximum Then
            Dim overflow As Double = x - Chart1.ChartAreas(0).AxisX.Maximum
            Dim newMin As Integer = Chart1.ChartAreas(0).AxisX.Minimum + overflow

            For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                area.AxisX.Minimum = newMin
                area.AxisX.Maximum = x
            Next
        End If

        ' With maxCount 24000 at 25 ms the span is 600000 ms, so x = 600050 gives xOffset 50.
        If x > maxCount * dataRate Then
            xOffset = x - (maxCount * dataRate)
            For Each meter As TrendMeter In meters
                meter.trimPoints(maxCount)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Per area, takes the raw extremes of the visible meters that have points and snaps them to
    ''' round limits: data from 3 to 137 gives 0 to 140. Areas with no data and areas whose limits
    ''' are unchanged are skipped.
    ''' </summary>
    Public Sub checkHeight()
        'see if the chart's current minimum and maximum allow for all the points to fit, and adjust if necessary
        If Not CheckAutoScale.Checked Then Exit Sub
        For chartCount As Integer = 0 To Chart1.ChartAreas.Count - 1
            Dim chart As DataVisualization.Charting.ChartArea = Chart1.ChartAreas(chartCount)

            Dim hasData As Boolean = False

            Dim currentMin As Double = chart.AxisY.Minimum
            Dim currentMax As Double = chart.AxisY.Maximum

            Dim dataMin As Double = Double.MaxValue
            Dim dataMax As Double = Double.MinValue

            'determine the min and max of all the points
            For Each meter As TrendMeter In meters
                If meter.hidden Or meter.chart <> chartCount Then Continue For
                If meter.displaySeries.Points.Count = 0 Then Continue For
                hasData = True
                If meter.min < dataMin Then dataMin = meter.min
                If meter.max > dataMax Then dataMax = meter.max
            Next
            If Not hasData Then Continue For 'data hasn't actually been added

            'if negative is included, change it so 0 is at the bottom
            If dataMin > 0 Then
                dataMin = 0
            ElseIf dataMin < 0 Then
                ' A negative minimum makes the range symmetric about zero: -12 to 30 becomes -30
                ' to 30.
                Dim f As Double = Math.Max(Math.Abs(dataMin), Math.Abs(dataMax))
                dataMin = -f
                dataMax = f
            End If

            'max cannot equal min
            If dataMin = dataMax Then
                ' Only all-zero data reaches this, since positive minimums were set to 0 and
                ' negative ranges were mirrored.
                dataMin = 0
                dataMax = 100
            End If

            ' Maximum rounding: at most 1 gives 1, below 200 the next multiple of 10, otherwise
            ' the next multiple of 100 (0.4 → 1, 137 → 140, 250 → 300). The minimum mirrors this
            ' below.
            If dataMax > 0 Then
                If dataMax <= 1 Then
                    dataMax = 1
                ElseIf dataMax < 200 Then
                    Dim i As Double = 10
                    Do Until i >= dataMax
                        i += 10
                    Loop
                    dataMax = i
                Else
                    Dim i As Double = 100
                    Do Until i >= dataMax
                        i += 100
                    Loop
                    dataMax = i
                End If
            End If

            If dataMin < 0 Then
                If dataMin >= -1 Then
                    dataMin = -1
                ElseIf dataMin > -200 Then
                    Dim i As Double = -10
                    Do Until i <= dataMin
                        i -= 10
                    Loop
                    dataMin = i
                Else
                    Dim i As Double = -100
                    Do Until i <= dataMin
                        i -= 100
                    Loop
                    dataMin = i
                End If
            End If

            ' Leaves an area untouched when its limits would not change.
            If dataMin = currentMin And dataMax = currentMax Then Continue For

            chart.AxisY.Maximum = dataMax
            chart.AxisY.Minimum = dataMin
            chart.AxisY.Interval = Math.Abs(dataMax - dataMin) / yDivisions

            ' In auto mode the min/max boxes follow the selected meter's area.
            If selectedMeter > -1 Then
                Dim meter As TrendMeter = meters(selectedMeter)
                If meter.chart = chartCount And Not meter.hidden Then
                    txtMinY.Text = dataMin
                    txtMaxY.Text = dataMax
                End If
            End If
        Next
    End Sub

    Private Sub btnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        If meters.Count <= 0 Then Exit Sub
        stopGraph()
    End Sub

    ''' <summary>
    ''' Setting stopped ends the worker loop at its next check; the UI switches to browsing. The
    ''' trackbar shows the left edge in whole seconds after the trimmed history: axis minimum 30000
    ''' with xOffset 0 gives 30.
    ''' </summary>
    Public Sub stopGraph()
        stopped = True
        btnPause.Visible = False
        lblLocation_text.Visible = True
        lblLocation_value.Visible = True
        TrackBarLocation.Visible = True
        lblScanRate_text.Visible = False
        lblScanRate_value.Visible = False

        If Chart1.ChartAreas(0).AxisX.Minimum < 0 Then
            'if for some reason data collection got done before stop pressed, start the graph at 0
            Dim dif As Double = Chart1.ChartAreas(0).AxisX.Maximum - Chart1.ChartAreas(0).AxisX.Minimum
            For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                area.AxisX.Minimum = 0
                area.AxisX.Maximum = dif
            Next

        End If

        Dim loc As Double = Chart1.ChartAreas(0).AxisX.Minimum - xOffset
        TrackBarLocation.Value = loc / 1000
        lblLocation_value.Text = TrackBarLocation.Value
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If meters.Count <= 0 Then Exit Sub
        restartGraph()
    End Sub

    ''' <summary>
    ''' Stops and waits for the worker, clears every meter's data and timeline, resets the X axes
    ''' and starts a new capture. Any exception is swallowed.
    ''' </summary>
    Public Sub restartGraph()
        Try
            btnPause.Visible = True
            lblLocation_text.Visible = False
            lblLocation_value.Visible = False
            TrackBarLocation.Visible = False
            lblScanRate_text.Visible = True
            lblScanRate_value.Visible = True

            stopped = True
            Do Until workerStopped
                Application.DoEvents()
            Loop
            For Each meter As TrendMeter In meters
                meter.clear()
            Next
            xOffset = 0

            ' Passing the existing count makes setupChartAreas reuse the areas and reset only
            ' their X axes; Y scales stay as they were.
            setupChartAreas(Chart1.ChartAreas.Count)

            stopped = False
            BackgroundWorkerTrend.RunWorkerAsync()
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Manual-scale marker: one tick on each area at every visible meter's offset, where raw zero
    ''' lands; offset 50 puts a tick at 50.
    ''' </summary>
    Private Sub resetLabels()
        For i As Integer = 0 To Chart1.ChartAreas.Count - 1
            Dim area As DataVisualization.Charting.ChartArea = Chart1.ChartAreas(i)
            area.AxisY.CustomLabels.Clear()
            For Each meter As TrendMeter In meters
                If meter.chart = i And Not meter.hidden Then
                    area.AxisY.CustomLabels.Add(New DataVisualization.Charting.CustomLabel(meter.offset, meter.offset, "", 0, DataVisualization.Charting.LabelMarkStyle.None, DataVisualization.Charting.GridTickTypes.TickMark))
                    area.AxisY.MajorTickMark.Enabled = True
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Maps the typed raw range onto the 0–100 plot: min -50 and max 150 give multiplier 100 / 200
    ''' = 0.5 and offset 100 - 75 = 25, so -50 plots at 0. A max below the min gives a negative
    ''' multiplier, which flips the line.
    ''' </summary>
    Private Sub btnSetMult_Click(sender As Object, e As EventArgs) Handles btnSetMult.Click 'sets the multiplier and offset and updates scaling
        Dim meter As TrendMeter
        Try

            If selectedMeter < 0 Or selectedMeter > meters.Count - 1 Then Exit Sub
            meter = meters(selectedMeter)
            Dim chart As DataVisualization.Charting.ChartArea = Chart1.ChartAreas(meter.chart)

            If Not (IsNumeric(txtMinY.Text) And IsNumeric(txtMaxY.Text)) Then
                MsgBox("Enter 2 valid numbers to change Y scaling", MsgBoxStyle.Information, "Bad Input")
                Exit Sub
            End If
            Dim minY As Double = Double.Parse(txtMinY.Text)
            Dim maxY As Double = Double.Parse(txtMaxY.Text)
            If minY = maxY Then
                MsgBox("Minimum and Maximum must be different numbers", MsgBoxStyle.Information, "Bad input")
                Exit Sub
            End If
            Dim mult As Double = 100 / (maxY - minY)
            Dim off As Double = 100 - (maxY * mult)

            If Not (mult = meter.multiplier And off = meter.offset) Then
                meter.updateScaling(mult, off)
                resetLabels()
                If stopped Then
                    ' When a cursor line exists, the value shown is refreshed at the cursor's X
                    ' rather than at the newest point.
                    If Chart1.ChartAreas(0).AxisX.StripLines.Count > 0 Then
                        meter.updateValue(Chart1.ChartAreas(0).AxisX.StripLines(0).IntervalOffset)
                    Else
                        meter.updateValue()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Failed to update, bad input", MsgBoxStyle.Exclamation, "Error")
        End Try
        Me.Chart1.Refresh()
    End Sub

    ''' <summary>
    ''' time is in seconds. 30 s at 25 ms gives a width of 30000 ms, 1200 samples and 5000 ms
    ''' gridlines. While running, the view stays anchored at 0 until data fills it and then follows
    ''' the newest point; while stopped, the old centre is kept and the location trackbar is clamped
    ''' to its range. maxCount then grows to cover the window or returns to the 600 s default.
    ''' </summary>
    Public Sub changeWidth(time As Double)
        Try
            Dim count As Integer = time * 1000
            Dim newDisplayCount As Integer = count / dataRate

            ' Nothing changes unless the sample count changes.
            If Not newDisplayCount = displayCount Then

                Dim meter As TrendMeter = Nothing
                If meters.Count > 0 Then meter = meters(0)

                Dim newMin As Double = Chart1.ChartAreas(0).AxisX.Minimum
                Dim newMax As Double = Chart1.ChartAreas(0).AxisX.Maximum
                Dim interval As Double = count / xDivisions

                If stopped Then
                    'keep the current middle and spread the new width around it
                    Dim mid As Integer = newMin + ((newMax - newMin) / 2)
                    ' With min 10000, max 70000 and a new width of 30000, the centre 40000 gives
                    ' 25000 to 55000.
                    newMin = mid - count / 2
                    newMax = mid + count / 2
                    Dim zoomValue As Integer = (newMin - xOffset) / 1000
                    If zoomValue < 0 Then
                        TrackBarLocation.Value = 0
                    ElseIf zoomValue > TrackBarLocation.Maximum Then
                        TrackBarLocation.Value = TrackBarLocation.Maximum
                    Else
                        TrackBarLocation.Value = zoomValue
                    End If
                    lblLocation_value.Text = TrackBarLocation.Value
                Else
                    ' Compares with the old right edge: until the newest point reaches it, the
                    ' view starts at 0.
                    If meters.Count = 0 OrElse meter.lastX < newMax Then
                        newMin = 0
                        newMax = newMin + count
                    Else
                        newMax = meter.lastX
                        newMin = newMax - count
                    End If
                End If

                For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                    area.AxisX.Minimum = newMin
                    area.AxisX.Maximum = newMax
                    area.AxisX.Interval = interval
                Next

                displayTime = time
                displayCount = newDisplayCount
                If displayCount > maxCount Then
                    maxCount = displayCount
                Else
                    maxCount = maxTime * 1000 / dataRate
                End If
            End If
        Catch ex As Exception
            MsgBox("Failed to update, bad input", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Editing any of these boxes makes Enter apply the scaling. sender is late-bound.
    ''' </summary>
    Private Sub display_TextChanged(sender As Object, e As EventArgs) Handles txtMaxY.TextChanged, txtMinY.TextChanged, txtName.TextChanged
        If sender.enabled And meters.Count > 0 Then Me.AcceptButton = btnSetMult
    End Sub

    Private Sub DisplaySettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplaySettingsToolStripMenuItem.Click
        If meters.Count = 0 Then
            MsgBox("Nothing to save. Add a meter to the display to setup display settings.", MsgBoxStyle.Exclamation, "No Meters")
        Else
            ' Passes the visible X range; the second argument selects values (True) or display
            ' settings only (False).
            savePlot(Me, False, Chart1.ChartAreas(0).AxisX.Minimum, Chart1.ChartAreas(0).AxisX.Maximum)
        End If
    End Sub

    Private Sub ValuesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValuesToolStripMenuItem.Click
        If meters.Count = 0 Then
            MsgBox("Nothing to save. Add a meter to the display to capture values.", MsgBoxStyle.Exclamation, "No Meters")
        Else
            savePlot(Me, True, Chart1.ChartAreas(0).AxisX.Minimum, Chart1.ChartAreas(0).AxisX.Maximum)
        End If
    End Sub

    ''' <summary>
    ''' With interval and width both 0 the strip draws only its border, a single dotted line at X =
    ''' y.
    ''' </summary>
    Public Function createStrip(y As Double, lineColor As Color) As DataVisualization.Charting.StripLine
        Dim strip As New DataVisualization.Charting.StripLine
        strip.BackColor = lineColor
        strip.Interval = 0
        strip.StripWidth = 0
        strip.BorderColor = lineColor
        strip.BorderWidth = 2
        strip.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        strip.IntervalOffset = y
        Return strip
    End Function

    ''' <summary>
    ''' Worker loop. Each pass waits until dataRate ms after captureTick, floors the elapsed time to
    ''' the dataRate grid, then for each meter with a value queues every step from lastX + dataRate
    ''' up to one step before that time, all at the current reading. Gaps are filled with repeats
    ''' and every meter reaches the same X. The UI is signalled every updateRate ms.
    ''' </summary>
    Private Sub BackgroundWorkerTrend_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerTrend.DoWork
        If meters.Count = 0 Then Exit Sub
        workerStopped = False
        firstTick = Now
        Dim captureDiff As TimeSpan
        Dim tickDiff As TimeSpan
        Dim captureTick As Date = Now
        Dim tick As Date = Now
        Try
            Do Until stopped
                captureDiff = Now - captureTick
                tickDiff = Now - tick
                ' Busy wait in 1 ms sleeps until the next sample is due.
                If captureDiff.TotalMilliseconds < dataRate Then
                    System.Threading.Thread.Sleep(1)
                    Continue Do
                End If

                ' A stall longer than maxTime seconds ends the loop with stopped still False,
                ' which RunWorkerCompleted reports as an error.
                If captureDiff.TotalMilliseconds > maxTime * 1000 Then Exit Do

                Dim quit As Boolean = False
                Dim tickTime As TimeSpan = Now - firstTick
                ' Assigning the Double rounds to the nearest ms; the Mod then floors to the grid:
                ' 1037.6 → 1038 → 1025 at 25 ms.
                Dim tickTime_ms As Integer = tickTime.TotalMilliseconds 'round down to last capture interval
                tickTime_ms = tickTime_ms - (tickTime_ms Mod dataRate)

                Dim isMissing As Boolean = False
                SyncLock meters.SyncRoot
                For Each meter As TrendMeter In meters
                    ' A meter with no value and error code 2 whose name is in allTags switches to
                    ' that shared tag and drops its own from extraGroup, one such switch per pass.
                    ' Other meters without a value are skipped this pass and catch up later
                    ' through the fill loop.
                    If meter.meter.Value Is Nothing Then
                        If Not isMissing And meter.meter.ErrorCode = 2 Then
                            If allTags.ContainsKey(meter.meter.Name) Then
                                If extraGroup.Tags.Contains(meter.meter) Then extraGroup.Tags.Remove(meter.meter)
                                meter.meter = allTags(meter.meter.Name).Tag
                                isMissing = True
                            Else
                                Continue For
                            End If
                        Else
                            Continue For
                        End If
                    End If

                    ' A pending kill forces an immediate report, and the worker waits for it
                    ' below.
                    If meter.killPending Then quit = True

                    Dim rawValue As Double = meter.meter.Value * meter.rawMultiplier
                    ' BOOL tags plot as 1 or 0, replacing the multiplied value.
                    If meter.meter.DataType = MBLink.Tag.ATOMIC.BOOL Then
                        If meter.meter.Value Then
                            rawValue = 1
                        Else
                            rawValue = 0
                        End If
                    End If
                    Dim scaledValue As Double = rawValue * meter.multiplier + meter.offset

                    Dim x As Integer = 0
                    ' A meter with lastX = -1 starts at x = 0.
                    If meter.lastX >= 0 Then
                        x = meter.lastX + dataRate
                    End If

                    'if the last recorded point isn't up to date, fill it in
                    Do While x <= tickTime_ms - dataRate
                        ' Passing reporting parks the point while the UI may still be draining
                        ' addQueue.
                        meter.addPoint(x, rawValue, scaledValue, reporting)
                        x += dataRate
                    Loop

                    ' Sets the next capture time to when the following point is due; the last
                    ' meter processed decides it.
                    captureTick = firstTick.AddMilliseconds(x)
                Next
                End SyncLock

                ' And binds tighter than Or, so a kill reports even when the interval has not
                ' passed or stopped is set.
                If tickDiff.TotalMilliseconds >= updateRate And Not stopped Or quit Then
                    tick = Now
                    reporting = True
                    BackgroundWorkerTrend.ReportProgress(Nothing)
                    If quit Then
                        ' Holds the worker until the UI has removed the killed meters.
                        Do Until Not reporting
                            System.Threading.Thread.Sleep(1)
                        Loop
                    End If
                End If
            Loop
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' UI thread. Killed meters are removed first, with i not advanced after a removal because the
    ''' next meter moves into that slot. Queues are then drained, X scrolled and trimmed, and Y
    ''' refitted. reporting is cleared last, so the worker parks points for the whole handler.
    ''' </summary>
    Private Sub BackgroundWorkerTrend_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerTrend.ProgressChanged
        'add points to chart
        Try
            Chart1.SuspendLayout()

            Dim i As Integer = 0
            Do While i < meters.Count
                Dim meter As TrendMeter = meters(i)
                If meter.killPending Then
                    removeLine(i)
                Else
                    i += 1
                End If
            Loop

            For Each meter As TrendMeter In meters
                meter.updatePoints()
            Next

            updateX()
            checkHeight()
            Chart1.ResumeLayout()

            ' Once every meter is gone, the capture stops.
            If meters.Count = 0 Then
                stopGraph()
            End If
            reporting = False
        Catch ex As Exception
            BackgroundWorkerTrend.CancelAsync()
        End Try
    End Sub

    ''' <summary>
    ''' With stopped set the shutdown was requested: remaining queued points are flushed before
    ''' workerStopped releases the waiting callers. Otherwise the loop ended by stall or exception,
    ''' and the capture is stopped with a warning.
    ''' </summary>
    Private Sub BackgroundWorkerTrend_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerTrend.RunWorkerCompleted
        Try
            If stopped Then
                For Each meter As TrendMeter In meters
                    meter.updatePoints()
                Next

                updateX()
                checkHeight()

                workerStopped = True
            Else
                workerStopped = True
                stopGraph()
                MsgBox("Trender encountered an error. Save values or reset capture.", MsgBoxStyle.Exclamation, "Trend Error")
            End If

        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected meter into the editor. indexChanging keeps the combo box handler from
    ''' moving the meter, and a hidden meter selects "Hide". In manual mode the boxes show the raw
    ''' values that plot at 0 and 100: offset 25 and multiplier 0.5 give -50 and 150, the inverse of
    ''' btnSetMult.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If ListView1.SelectedItems.Count < 1 Then Exit Sub
        Dim index As Integer = ListView1.SelectedIndices(0)
        If index > -1 And index < meters.Count Then
            indexChanging = True
            selectedMeter = index
            Dim meter As TrendMeter = meters(index)
            txtName.Text = meter.name
            btnLineColor.BackColor = meter.displaySeries.Color
            If meter.hidden Then
                cboChart.SelectedIndex = cboChart.Items.Count - 1
            Else
                cboChart.SelectedIndex = meter.chart
            End If
            If CheckAutoScale.Checked Then
                Dim chart As DataVisualization.Charting.ChartArea = Chart1.ChartAreas(meter.chart)
                txtMinY.Text = chart.AxisY.Minimum
                txtMaxY.Text = chart.AxisY.Maximum
            Else
                txtMinY.Text = (0 - meter.offset) / meter.multiplier
                txtMaxY.Text = (100 - meter.offset) / meter.multiplier
            End If
            indexChanging = False
        End If
    End Sub

    ''' <summary>
    ''' Turning auto-scale on removes the manual ticks, fits the axes to raw data, saves each
    ''' meter's factors and forces 1 and 0. Turning it off restores the saved factors onto a fixed
    ''' 0–100 axis.
    ''' </summary>
    Private Sub checkAutoScale_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAutoScale.CheckedChanged
        If CheckAutoScale.Checked Then
            lblMinY.Visible = False
            lblMaxY.Visible = False
            txtMinY.Visible = False
            txtMaxY.Visible = False
            btnSetMult.Visible = False

            For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                area.AxisY.CustomLabels.Clear()
                area.AxisY.MajorTickMark.Enabled = False
            Next
            checkHeight()
            For Each meter As TrendMeter In meters
                meter.multiplier_setting = meter.multiplier
                meter.offset_setting = meter.offset
                meter.updateScaling(1, 0)
            Next
        Else
            lblMinY.Visible = True
            lblMaxY.Visible = True
            txtMinY.Visible = True
            txtMaxY.Visible = True
            btnSetMult.Visible = True

            For Each meter As TrendMeter In meters
                Dim mult As Double
                Dim off As Double

                ' Factors of 1 and 0 count as never set, so the current axis range is fitted
                ' instead: max 140 gives 100 / 140. An axis with a negative minimum halves that
                ' and adds 50, so -30 to 30 maps onto 0 to 100 with zero at 50.
                If meter.multiplier_setting = 1 And meter.offset_setting = 0 Then
                    Dim max As Double = Chart1.ChartAreas(meter.chart).AxisY.Maximum
                    Dim min As Double = Chart1.ChartAreas(meter.chart).AxisY.Minimum
                    mult = 100 / max

                    off = 0
                    If min < 0 Then
                        mult /= 2
                        off = 50
                    End If

                    meter.updateScaling(mult, off)
                Else
                    meter.updateScaling(meter.multiplier_setting, meter.offset_setting)
                End If

                If Not meter.hidden Then Chart1.ChartAreas(meter.chart).AxisY.CustomLabels.Add(New DataVisualization.Charting.CustomLabel(meter.offset, meter.offset, "", 0, DataVisualization.Charting.LabelMarkStyle.None, DataVisualization.Charting.GridTickTypes.TickMark))
            Next

            For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                area.AxisY.Minimum = 0
                area.AxisY.Maximum = 100
                area.AxisY.Interval = 25
                area.AxisY.MajorTickMark.Enabled = True
            Next
            For Each meter As TrendMeter In meters
                meter.updateValue()
            Next
        End If
        manageChartAreas()
    End Sub

    ''' <summary>
    ''' The trackbar gives seconds per division, with 0 meaning 0.25 s; the window width is that
    ''' times xDivisions: 10 gives 60 s and 0 gives 1.5 s.
    ''' </summary>
    Private Sub TrackBarWidth_Scroll(sender As Object, e As EventArgs) Handles TrackBarWidth.Scroll
        Dim x As Double = TrackBarWidth.Value
        If x < 1 Then x = 0.25
        zoomChanging = True
        changeWidth(x * xDivisions)
        lblWidth.Text = x * xDivisions
        lblXdiv.Text = x
        zoomChanging = False
    End Sub

    Private Sub TrackBarLocation_Scroll(sender As Object, e As EventArgs) Handles TrackBarLocation.Scroll
        If Not stopped Then Exit Sub
        lblLocation_value.Text = TrackBarLocation.Value
        If zoomChanging Then Exit Sub
        ' The left edge is whole seconds after the trimmed history: value 30 with xOffset 50 gives
        ' 30050 to 90050.
        Dim leftBound As Double = (TrackBarLocation.Value * 1000) + xOffset
        Dim rightBound As Integer = leftBound + (displayTime * 1000)

        For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
            area.AxisX.Minimum = leftBound
            area.AxisX.Maximum = rightBound
        Next
    End Sub

    Private Sub btnLineColor_Click(sender As Object, e As EventArgs) Handles btnLineColor.Click
        If selectedMeter < 0 Or selectedMeter > meters.Count - 1 Then Exit Sub
        Try

            Dim meter As TrendMeter = meters(selectedMeter)
            Dim newColor As New ColorDialog
            newColor.Color = meter.displaySeries.Color
            Dim customColors As New List(Of Integer)
            For Each col As Color In Chart1.PaletteCustomColors
                ' ColorDialog custom colours are 0x00BBGGRR integers, so Lime (0, 255, 0) becomes
                ' 65280.
                Dim colorVal As Integer = col.B * 65536 Or col.G * 256 Or col.R
                customColors.Add(colorVal)
            Next
            newColor.CustomColors = customColors.ToArray
            If newColor.ShowDialog = DialogResult.OK Then
                meter.displaySeries.Color = newColor.Color
                btnLineColor.BackColor = newColor.Color
            End If
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' 0 docks legends inside on the right, 1 inside on the left, 2 outside on the right, and 3
    ''' hides them. Any other value leaves legendPosition unchanged.
    ''' </summary>
    Public Sub setLegend(newPosition As Integer)
        Select Case newPosition
            Case 0
                For Each legend As DataVisualization.Charting.Legend In Chart1.Legends
                    legend.IsDockedInsideChartArea = True
                    legend.Enabled = True
                    legend.Docking = DataVisualization.Charting.Docking.Right
                Next
            Case 1
                For Each legend As DataVisualization.Charting.Legend In Chart1.Legends
                    legend.IsDockedInsideChartArea = True
                    legend.Enabled = True
                    legend.Docking = DataVisualization.Charting.Docking.Left
                Next
            Case 2
                For Each legend As DataVisualization.Charting.Legend In Chart1.Legends
                    legend.IsDockedInsideChartArea = False
                    legend.Enabled = True
                    legend.Docking = DataVisualization.Charting.Docking.Right
                Next
            Case 3
                For Each legend As DataVisualization.Charting.Legend In Chart1.Legends
                    legend.Enabled = False
                Next
            Case Else
                Exit Sub
        End Select
        legendPosition = newPosition
    End Sub

    Private Sub RightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RightToolStripMenuItem.Click
        setLegend(0)
    End Sub

    Private Sub LeftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LeftToolStripMenuItem.Click
        setLegend(1)
    End Sub

    Private Sub OutsideChartToolStripMenuItem_Click(sender As Object, e As EventArgs)
        setLegend(2)
    End Sub

    Private Sub HiddenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HiddenToolStripMenuItem.Click
        setLegend(3)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Opens the register search tied to this form and the interface form.
        Dim make As New FormSearch(interfaceForm, Me)
        make.Show()
    End Sub

    Private Sub btnLoadValues_Click(sender As Object, e As EventArgs) Handles btnLoadValues.Click
        ' Confirmation is asked only when meters exist; cancelling skips the load.
        If meters.Count > 0 Then
            If MsgBoxResult.Cancel = MsgBox("Clear current meters and load values?", MsgBoxStyle.OkCancel, "Data Loss") Then Exit Sub
        End If
        loadPlotFromFile(Me)
    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        Dim make As New FormSearch(interfaceForm, Me)
        make.Show()
    End Sub

    Private Sub LegendToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles LegendToolStripMenuItem.DropDownOpening
        RightToolStripMenuItem.Checked = False
        LeftToolStripMenuItem.Checked = False
        HiddenToolStripMenuItem.Checked = False

        ' Mode 2 has no menu item, so none is checked.
        Select Case legendPosition
            Case 0
                RightToolStripMenuItem.Checked = True
            Case 1
                LeftToolStripMenuItem.Checked = True
            Case 2

            Case 3
                HiddenToolStripMenuItem.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Existing meters are torn down before loading, and the worker is stopped and awaited first
    ''' because it walks meters under its lock.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadToolStripMenuItem.Click
        If meters.Count > 0 Then
            If MsgBoxResult.Cancel = MsgBox("Clear current meters and load values?", MsgBoxStyle.OkCancel, "Data Loss") Then Exit Sub
            stopped = True
            Do Until workerStopped
                Application.DoEvents()
            Loop
            For Each meter As TrendMeter In meters
                If extraGroup.Tags.Contains(meter.meter) Then extraGroup.Tags.Remove(meter.meter)
                meter.clear()
            Next
            meters.Clear()
            selectedMeter = -1
            Chart1.Series.Clear()
            For Each area As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                area.AxisX.StripLines.Clear()
            Next
            ListView1.Items.Clear()
            txtName.Text = ""
            txtMinY.Text = ""
            txtMaxY.Text = ""
            cboChart.SelectedIndex = -1
            cboChart.Visible = False
            lblChart.Visible = False
            btnLineColor.BackColor = Color.Black
        End If

        loadPlotFromFile(Me)
    End Sub

    ''' <summary>
    ''' The last item, index equal to the area count, hides the meter; any other index moves its
    ''' series and legend to that area. While stopped in auto mode no report will refit, so it
    ''' happens here.
    ''' </summary>
    Private Sub cboChart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChart.SelectedIndexChanged
        If indexChanging Then Exit Sub
        Try
            If selectedMeter < 0 Then Exit Sub
            Dim box As Integer = cboChart.SelectedIndex
            If box < 0 Then Exit Sub
            If box > Chart1.ChartAreas.Count - 1 Then
                hideLine(selectedMeter)
            Else
                Dim meter As TrendMeter = meters(selectedMeter)
                meter.hidden = False
                If Not Chart1.Series.Contains(meter.displaySeries) Then Chart1.Series.Add(meter.displaySeries)
                meter.displaySeries.ChartArea = Chart1.ChartAreas(box).Name
                meter.displaySeries.Legend = Chart1.Legends(box).Name
                meter.chart = box
            End If
            manageChartAreas()
            If Not CheckAutoScale.Checked Then
                resetLabels()
            Else
                If stopped Then checkHeight()
            End If
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    Private Sub ViewToolStripMenuItem_DropDownOpened(sender As Object, e As EventArgs) Handles ViewToolStripMenuItem.DropDownOpened
        FullToolStripMenuItem.Checked = False
        ValuesAndTrendToolStripMenuItem.Checked = False
        TrendOnlyToolStripMenuItem.Checked = False

        Select Case view
            Case 0
                FullToolStripMenuItem.Checked = True
            Case 1
                ValuesAndTrendToolStripMenuItem.Checked = True
            Case 2
                TrendOnlyToolStripMenuItem.Checked = True
        End Select
    End Sub

    Private Sub FullToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullToolStripMenuItem.Click
        setView(0)
    End Sub

    Private Sub ValuesAndTrendToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValuesAndTrendToolStripMenuItem.Click
        setView(1)
    End Sub

    Private Sub TrendOnlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrendOnlyToolStripMenuItem.Click
        setView(2)
    End Sub

    ''' <summary>
    ''' Collapses the settings panel, view 1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnHide.Click
        setView(1)
    End Sub

    Private Sub listView1_doubleClick(sender As ListView, e As EventArgs) Handles ListView1.DoubleClick
        If sender.SelectedItems.Count = 0 Then Exit Sub
        ' Double-clicking a row in values-and-trend view brings back the full view.
        If view = 1 Then
            setView(0)
        End If
    End Sub

    ''' <summary>
    ''' 0 restores the splitter distances recorded when the form was shown; 1 collapses the settings
    ''' panel and shrinks the list pane by its recorded height; 2 collapses SplitContainer1.Panel1.
    ''' A layout exception leaves view unchanged.
    ''' </summary>
    Public Sub setView(newView As Integer)
        Try
            Select Case newView
                Case 0
                    SplitContainer1.Panel1Collapsed = False
                    SplitContainer2.Panel2Collapsed = False
                    SplitContainer1.SplitterDistance = splitter1Height
                    SplitContainer2.SplitterDistance = splitter2height
                Case 1
                    SplitContainer1.Panel1Collapsed = False
                    SplitContainer2.Panel2Collapsed = True
                    SplitContainer1.SplitterDistance = splitter1Height
                    If SplitContainer1.SplitterDistance > settingsHeight Then SplitContainer1.SplitterDistance -= settingsHeight
                Case 2
                    SplitContainer1.Panel1Collapsed = True
                Case Else
                    Exit Sub
            End Select
            view = newView
        Catch ex As Exception

        End Try
    End Sub

    Private Sub generic_MouseClick(sender As Object, e As MouseEventArgs) Handles SplitContainer1.Panel1.MouseClick, SplitContainer1.Panel2.MouseClick, SplitContainer1.MouseClick, SplitContainer2.Panel1.MouseClick, SplitContainer2.Panel2.MouseClick, Me.MouseClick
        ' Moving focus off txtName raises its Leave event, which commits the rename.
        If txtName.Focused Then btnLineColor.Focus()
    End Sub

    ''' <summary>
    ''' Renames the selected meter. Clashes are checked only against series on the chart, so names
    ''' of hidden meters are not seen here; a clash gets the first free numeric suffix.
    ''' </summary>
    Private Sub txtName_Leave(sender As Object, e As EventArgs) Handles txtName.Leave
        Try
            If selectedMeter < 0 Or selectedMeter > meters.Count - 1 Then Exit Sub
            Dim meter As TrendMeter = meters(selectedMeter)
            Dim newName As String = txtName.Text
            If newName.Equals("") Or newName.Equals(meter.name) Then Exit Sub
            If Not Chart1.Series.IndexOf(newName) = -1 Then
                Dim x As Integer = 2
                Do Until Chart1.Series.IndexOf(newName & " " & x) = -1
                    x += 1
                Loop
                newName = newName & " " & x
                txtName.Text = newName
            End If

            meter.name = newName
            meter.listItem.Text = newName
            meter.displaySeries.Name = newName
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works only while stopped. A click outside the X range clears the cursor and shows newest
    ''' values. Inside it, x is clamped to 0..lastX and rounded to the nearest dataRate step (1037 →
    ''' 1025 and 1038 → 1050 at 25 ms), so updateValue's exact match finds a point. A solid cursor
    ''' line is then drawn on every area.
    ''' </summary>
    Private Sub Chart1_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If meters.Count = 0 Or Not stopped Then Exit Sub
            Dim x As Integer = Chart1.ChartAreas(0).AxisX.PixelPositionToValue(e.X)
            If x < Chart1.ChartAreas(0).AxisX.Minimum Or x > Chart1.ChartAreas(0).AxisX.Maximum Then
                'if out of bounds, unselect it
                For Each chartArea As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                    chartArea.AxisX.StripLines.Clear()
                Next
                For Each meter As TrendMeter In meters
                    meter.updateValue()
                Next
                Exit Sub
            End If

            If x < 0 Then
                x = 0
            ElseIf x > meters(0).lastX Then
                x = meters(0).lastX
            End If

            Dim xhalf As Double = dataRate / 2

            If x Mod dataRate > xhalf Then x += dataRate
            x = x - (x Mod dataRate)

            For Each meter As TrendMeter In meters
                meter.updateValue(x)
            Next

            For Each chartArea As DataVisualization.Charting.ChartArea In Chart1.ChartAreas
                Dim linecolor As Color = Color.Bisque
                Dim strip As New DataVisualization.Charting.StripLine
                strip.BackColor = linecolor
                strip.Interval = 0
                strip.StripWidth = 0
                strip.BorderColor = linecolor
                strip.BorderWidth = 2
                strip.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                strip.IntervalOffset = x
                chartArea.AxisX.StripLines.Clear()
                chartArea.AxisX.StripLines.Add(strip)
            Next

        End If
    End Sub

    Private Sub ContextMenuStrip_meterList_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip_meterList.Opening
        If ListView1.SelectedItems.Count < 1 Then
            DeleteToolStripMenuItem.Enabled = False
        Else
            DeleteToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When stopped the row is removed now; otherwise it is flagged and removed on the next report,
    ''' which the flag forces at once.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If ListView1.SelectedItems.Count < 1 OrElse ListView1.SelectedIndices(0) < 0 Then Exit Sub
        If stopped Then
            removeLine(ListView1.SelectedIndices(0))
        Else
            Dim meter As TrendMeter = meters(ListView1.SelectedIndices(0))
            meter.killPending = True
        End If
    End Sub

    ''' <summary>
    ''' Delete and Backspace remove like the menu item. H toggles hiding through cboChart. Keys 1–9
    ''' pick an area through cboChart: D1 (49) and NumPad1 (97) both give index 0, and indexes at or
    ''' past "Hide" are ignored.
    ''' </summary>
    Private Sub listView1_keyDown(sender As ListView, e As KeyEventArgs) Handles ListView1.KeyDown
        Try


            If ListView1.SelectedItems.Count < 1 OrElse ListView1.SelectedIndices(0) < 0 Then Exit Sub
            Dim index As Integer = ListView1.SelectedIndices(0)
            Dim meter As TrendMeter = meters(index)
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    If stopped Then
                        removeLine(ListView1.SelectedIndices(0))
                    Else
                        meter.killPending = True
                    End If
                Case Keys.H
                    If meter.hidden Then
                        If meter.chart > -1 And meter.chart < Chart1.ChartAreas.Count Then
                            cboChart.SelectedIndex = meter.chart
                        Else
                            cboChart.SelectedIndex = (Chart1.ChartAreas.Count - 1)
                        End If
                    Else
                        cboChart.SelectedIndex = (cboChart.Items.Count - 1)
                    End If
                Case Keys.D1 To Keys.D9
                    Dim key As Integer = e.KeyCode - 49
                    If key < cboChart.Items.Count - 1 Then
                        cboChart.SelectedIndex = key
                    End If
                Case Keys.NumPad1 To Keys.NumPad9
                    Dim key As Integer = e.KeyCode - 97
                    If key < cboChart.Items.Count - 1 Then
                        cboChart.SelectedIndex = key
                    End If
                Case Else

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the device's graphs folder, falling back to the full device name and creating that
    ''' folder if it is missing.
    ''' </summary>
    Private Sub OpenXMLFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenXMLFolderToolStripMenuItem.Click
        Dim dir As String = AppDataFolder & "\graphs\" & getDeviceString()
        If Not IO.Directory.Exists(dir) Then
            dir = AppDataFolder & "\graphs\" & getDeviceFullString(-1)
            If Not IO.Directory.Exists(dir) Then
                IO.Directory.CreateDirectory(dir)
            End If
        End If
        Process.Start(dir)
    End Sub

    ''' <summary>
    ''' Same folder lookup as the XML item.
    ''' </summary>
    Private Sub OpencsvFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpencsvFolderToolStripMenuItem.Click
        Dim dir As String = AppDataFolder & "\graphs\" & getDeviceString()
        If Not IO.Directory.Exists(dir) Then
            dir = AppDataFolder & "\graphs\" & getDeviceFullString(-1)
            If Not IO.Directory.Exists(dir) Then
                IO.Directory.CreateDirectory(dir)
            End If
        End If
        Process.Start(dir)
    End Sub

End Class
