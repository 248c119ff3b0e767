Imports System.Reflection
Imports System.Windows.Forms
Imports RalraNo
Imports Xunit

''' <summary>The trend window (FormTrend) on the MV stand-in: presets, meters, display and save/load.</summary>
Public Class TrendTests
    Implements IDisposable

    ''' <summary>
    ''' Each preset click is expected to open its own trend window, whose meters carry exactly the
    ''' listed registers in order.
    ''' </summary>
    <Fact>
    Public Sub PresetsAndCtrlTPlotTheDrivesRegisters()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            Dim presets As New Dictionary(Of ToolStripMenuItem, String) From {
                {f.DriveCurrentToolStripMenuItem, "40423 40424 40425 40401"}, {f.DriveGroundFaultToolStripMenuItem, "44809"},
                {f.DriveKWToolStripMenuItem, "40404"}, {f.DriveVoltageToolStripMenuItem, "40433"}, {f.DriveFrequencyToolStripMenuItem, "40021 40400"}}
            For Each p In presets
                p.Key.PerformClick()
                Assert.Equal(p.Value, Regs(f.plotWindow))
            Next
            ' Frequency: 900 counts at 0.01 is 9 Hz.
            Assert.True(WaitFor(Function() Value(f.plotWindow, 0) = "9 Hz"))

            ' After the five presets above, this is the sixth trend window, which the later count
            ' of 6 relies on.
            f.DriveCurrentToolStripMenuItem.PerformClick()
            Dim t As FormTrend = f.plotWindow
            Assert.True(WaitFor(Function() Value(t, 0) = "100 A"))
            drive.SetValue("40423", 60)
            Assert.True(WaitFor(Function() Value(t, 0) = "60 A" AndAlso LastY(t, 0) = 60))
            Assert.Equal(6, f.plotCount)

            ' Ctrl+T opens another trend window with no meters instead of reusing the last one.
            Handler(f, "FormInterface_keyDown", f, New KeyEventArgs(Keys.Control Or Keys.T))
            Assert.NotSame(t, f.plotWindow)
            Assert.Empty(f.plotWindow.meters)
            CloseTrends()
            ' Closing all the trend windows brings plotCount back to zero.
            Assert.Equal(0, f.plotCount)
        End Using
    End Sub

    <Fact>
    Public Sub ParallelDrivePresetsShowOnlyWithParallelInverters()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            f.TrendToolStripMenuItem.ShowDropDown()
            ' The menu item is read while the Trend drop-down is open.
            Assert.True(f.DriveParallelHMIToolStripMenuItem.Available)
            f.TrendToolStripMenuItem.HideDropDown()
            f.VoltageToolStripMenuItem1.PerformClick()
            Assert.Equal("48116 48140", Regs(f.plotWindow))
            f.AverageCurrentToolStripMenuItem.PerformClick()
            Assert.Equal("48010 48118 48142", Regs(f.plotWindow))
            f.BusCurrentToolStripMenuItem.PerformClick()
            Assert.Equal("48019 48117 48141", Regs(f.plotWindow))
            f.PowerToolStripMenuItem.PerformClick()
            Assert.Equal("48014 48020 48016", Regs(f.plotWindow))
            drive.SetValue("48014", 750)
            ' This value has no unit, so only a trailing space follows the number.
            Assert.True(WaitFor(Function() Value(f.plotWindow, 0) = "750 "))
            CloseTrends()

            drive.SetValue("40189", 0)
            NewAppData()
            f = Launch(0, drive.Port)
            f.TrendToolStripMenuItem.ShowDropDown()
            Assert.False(f.DriveParallelHMIToolStripMenuItem.Available)
            f.TrendToolStripMenuItem.HideDropDown()
        End Using
    End Sub

    <Fact>
    Public Sub TrendValueOpensANewWindowOrAddsToTheLastOne()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            RightClick(f.parView1, 0)
            ' With no trend window open yet, Add to Window is disabled.
            Assert.False(f.AddToWindowToolStripMenuItem.Enabled)
            f.NewWindowToolStripMenuItem.PerformClick()
            ' PerformClick on the item leaves the context menu open, so it is closed by hand
            ' before the next right click.
            f.ContextMenuStrip_meters.Close()
            Dim t As FormTrend = f.plotWindow
            ' Motor FLA: 1250 counts at scale 10.
            Assert.Equal("40101", Regs(t))
            Assert.True(WaitFor(Function() Value(t, 0) = "125 A"))

            ' Row 1 of meters list (1, 1) is Current B, register 40424. It is added to the same
            ' window as the second meter.
            RightClick(f.getListView(1, 1), 1)
            f.AddToWindowToolStripMenuItem.PerformClick()
            f.ContextMenuStrip_meters.Close()
            Assert.Equal("40101 40424", Regs(t))
            Assert.True(WaitFor(Function() Value(t, 1) = "101 A"))
            CloseTrends()
        End Using
    End Sub

    <Fact>
    Public Sub MetersAreRemovedHiddenAndMovedBetweenAreas()
        Dim t As FormTrend = CurrentTrend()
        ' Removing while running waits for the worker's next report.
        Pick(t, 3)
        t.DeleteToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() t.meters.Count = 3))
        Assert.Equal("40423 40424 40425", Regs(t))
        ' Each meter owns one chart series, so the series count follows the meter count.
        Assert.Equal(3, t.Chart1.Series.Count)

        ' H hides the selected meter, a number key moves it to that area.
        Pick(t, 1)
        ' H on meter 1 (40424) takes its series off the chart while the meter stays in the list.
        Handler(t, "listView1_keyDown", t.ListView1, New KeyEventArgs(Keys.H))
        Assert.True(Meter(t, 1).hidden)
        Assert.False(t.Chart1.Series.Contains(Meter(t, 1).displaySeries))

        Pick(t, 2)
        ' Key 2 sends meter 2 to ChartArea2, which is ChartAreas(1); that area becomes visible
        ' while ChartAreas(2) stays hidden.
        Handler(t, "listView1_keyDown", t.ListView1, New KeyEventArgs(Keys.D2))
        Assert.Equal("ChartArea2", Meter(t, 2).displaySeries.ChartArea)
        Assert.True(t.Chart1.ChartAreas(1).Visible)
        Assert.False(t.Chart1.ChartAreas(2).Visible)
        CloseTrends()
    End Sub

    <Fact>
    Public Sub StopScrollZoomAndTheValueCursor()
        Dim t As FormTrend = CurrentTrend()
        Dim drive = runningDrive
        ' lastX is in milliseconds, so this waits for at least 2 s of data before the value
        ' changes to 60.
        Assert.True(WaitFor(Function() Meter(t, 0).lastX >= 2000))
        drive.SetValue("40423", 60)
        Assert.True(WaitFor(Function() Value(t, 0) = "60 A"))
        ' The chart is drawn first so that the axis has a pixel layout for PixelPositionToValue.
        t.Chart1.Refresh()
        t.btnPause.PerformClick()
        Assert.True(t.stopped)
        Assert.True(t.TrackBarLocation.Visible)

        ' The cursor at 1000 ms shows each meter's value there.
        Dim axis = t.Chart1.ChartAreas(0).AxisX
        ' Takes the first pixel from the left whose axis value reaches 1000 ms.
        Dim px As Integer = Enumerable.Range(0, t.Chart1.Width).First(Function(p) axis.PixelPositionToValue(p) >= 1000)
        Handler(t, "Chart1_MouseDown", t.Chart1, New MouseEventArgs(MouseButtons.Left, 1, px, t.Chart1.Height \ 2, 0))
        Assert.Equal(1000.0, axis.StripLines(0).IntervalOffset)
        ' At 1000 ms the value was still 100 A, from before the change to 60 A, so the cursor
        ' shows past data rather than the live value.
        Assert.Equal("100 A", Value(t, 0))

        ' 5 s a division is 30 s wide, kept around the middle while stopped; the slider then scrolls.
        t.TrackBarWidth.Value = 5
        Handler(t, "TrackBarWidth_Scroll", t.TrackBarWidth, EventArgs.Empty)
        ' The window is 5 s × 6 divisions = 30 s, centred on 30000 ms: 15000 to 45000.
        Assert.Equal({15000.0, 45000.0}, {axis.Minimum, axis.Maximum})
        t.TrackBarLocation.Value = 2
        Handler(t, "TrackBarLocation_Scroll", t.TrackBarLocation, EventArgs.Empty)
        ' Slider value 2 moves the window to start at 2000 ms, keeping the 30000 ms width.
        Assert.Equal({2000.0, 32000.0}, {axis.Minimum, axis.Maximum})

        t.btnReset.PerformClick()
        Assert.False(t.stopped)
        ' Reset clears the plotted points at once and restarts live plotting from x = 0.
        Assert.Equal(0, Meter(t, 0).displaySeries.Points.Count)
        Assert.True(WaitFor(Function() Meter(t, 0).displaySeries.Points.Count > 0))
        Assert.Equal({0.0, 30000.0}, {axis.Minimum, axis.Maximum})
        CloseTrends()
    End Sub

    <Fact>
    Public Sub ManualYScaleRenameLegendAndView()
        Dim t As FormTrend = CurrentTrend()
        Assert.True(WaitFor(Function() Value(t, 1) = "101 A"))
        t.CheckAutoScale.Checked = False
        ' Turning auto scale off gives a fixed 0 to 100 Y axis.
        Assert.Equal({0.0, 100.0}, {t.Chart1.ChartAreas(0).AxisY.Minimum, t.Chart1.ChartAreas(0).AxisY.Maximum})

        ' 20..60 A on the 0..100 axis: 101 A is drawn at 202.5.
        Pick(t, 1)
        t.txtMinY.Text = "20"
        t.txtMaxY.Text = "60"
        t.btnSetMult.PerformClick()
        Assert.True(WaitFor(Function() t.ListView1.Items(1).SubItems(4).Text = "20 – 60"))
        ' (101 − 20) / (60 − 20) × 100 = 81 / 40 × 100 = 202.5.
        Assert.Equal(202.5, Meter(t, 1).displaySeries.Points(0).YValues(0))
        t.CheckAutoScale.Checked = True
        ' With auto scale back on, the point is drawn at its raw value again.
        Assert.Equal(101.0, Meter(t, 1).displaySeries.Points(0).YValues(0))

        ' A name already in use gets a number.
        t.txtName.Text = "Current A"
        ' Meter 0 already uses "Current A", so the rename applies "Current A 2" to both the series
        ' and the list row.
        Handler(t, "txtName_Leave", t.txtName, EventArgs.Empty)
        Assert.Equal("Current A 2", Meter(t, 1).displaySeries.Name)
        Assert.Equal("Current A 2", t.ListView1.Items(1).Text)

        t.RightToolStripMenuItem.PerformClick()
        Assert.True(t.Chart1.Legends.All(Function(l) l.Enabled AndAlso l.Docking = DataVisualization.Charting.Docking.Right))
        t.HiddenToolStripMenuItem.PerformClick()
        Assert.True(t.Chart1.Legends.All(Function(l) Not l.Enabled))

        t.TrendOnlyToolStripMenuItem.PerformClick()
        ' Trend only collapses the values panel, and Values and trend collapses the second split's
        ' lower panel. Full opens both again.
        Assert.True(t.SplitContainer1.Panel1Collapsed)
        t.ValuesAndTrendToolStripMenuItem.PerformClick()
        Assert.True(t.SplitContainer2.Panel2Collapsed)
        t.FullToolStripMenuItem.PerformClick()
        Assert.False(t.SplitContainer1.Panel1Collapsed Or t.SplitContainer2.Panel2Collapsed)
        CloseTrends()
    End Sub

    <Fact>
    Public Sub SavedValuesAndDisplaySettingsLoadBack()
        Dim t As FormTrend = CurrentTrend()
        ' At least 1.5 s of data is needed so that the CSV has several rows before the fifth meter
        ' joins.
        Assert.True(WaitFor(Function() Meter(t, 0).lastX >= 1500))
        ' A meter added later is padded at the front in the CSV.
        t.addLine("40101")
        Assert.True(WaitFor(Function() Meter(t, 4).rawSeries.Points.Count > 0))
        Pick(t, 2)
        ' Chart index 1 for meter 2 shows up as chart = 1 after loading.
        t.cboChart.SelectedIndex = 1
        Pick(t, 3)
        ' The last chart choice for meter 3 shows up as hidden after loading.
        t.cboChart.SelectedIndex = t.cboChart.Items.Count - 1
        Meter(t, 0).displaySeries.Color = Drawing.Color.Magenta
        t.btnPause.PerformClick()
        Dim folder As String = AppDataFolder & "\graphs\" & getDeviceFullString(-1) & "\"
        Dim x = t.Chart1.ChartAreas(0).AxisX
        ' True saves the data points as well, and False saves only the display settings. The CSV
        ' goes to a csv subfolder named after the file.
        savePlot(t, True, x.Minimum, x.Maximum, folder & "values.xml")
        savePlot(t, False, x.Minimum, x.Maximum, folder & "settings.xml")
        Dim csv() As String = IO.File.ReadAllLines(folder & "csv\values.csv")
        Assert.Equal("Time,Current A(40423),Current B(40424),Current C(40425),Average(40401),Motor FLA(40101)", csv(0))
        ' First row: time 0, the three currents 100, 101 and 99, then 0 for Average and 0 padded
        ' for the Motor FLA meter that joined later.
        Assert.Equal("0,100,101,99,0,0", csv(1))
        Assert.EndsWith(",125", csv.Last())
        ' One header line plus one line per raw point of meter 0.
        Assert.Equal(Meter(t, 0).rawSeries.Points.Count + 1, csv.Length)
        ' Kept so the loaded fifth meter can be checked for the same shorter point count.
        Dim later As Integer = Meter(t, 4).rawSeries.Points.Count

        Dim values As FormTrend = Opened()
        loadPlotFromFile(values, folder & "values.xml")
        ' The capture takes its name from the file name without its extension.
        Assert.Equal("values", values.captureName)
        Assert.True(values.stopped)
        Assert.Equal(Regs(t), Regs(values))
        Assert.Equal(Drawing.Color.Magenta.ToArgb(), Meter(values, 0).displaySeries.Color.ToArgb())
        Assert.Equal(1, Meter(values, 2).chart)
        Assert.True(Meter(values, 3).hidden)
        Assert.Equal(csv.Length - 1, Meter(values, 1).displaySeries.Points.Count)
        ' Loading restores the padding-free point count of the meter that joined later.
        Assert.Equal(later, Meter(values, 4).displaySeries.Points.Count)

        Dim settings As FormTrend = Opened()
        loadPlotFromFile(settings, folder & "settings.xml")
        ' A settings-only file loads as a live trend that reads the drive again.
        Assert.False(settings.stopped)
        Assert.Equal(Regs(t), Regs(settings))
        Assert.True(WaitFor(Function() Value(settings, 1) = "101 A"))
        CloseTrends()
    End Sub

    Private runningDrive As StandIn.DriveServer
    Private main As FormInterface

    ''' <summary>The MV stand-in, connected, with a running Current preset trend.</summary>
    Private Function CurrentTrend() As FormTrend
        NewAppData()
        If runningDrive IsNot Nothing Then runningDrive.Dispose()
        runningDrive = StartDrive("mv.txt")
        main = Launch(0, runningDrive.Port)
        main.DriveCurrentToolStripMenuItem.PerformClick()
        Dim t As FormTrend = main.plotWindow
        Assert.True(WaitFor(Function() Value(t, 0) = "100 A"))
        Return t
    End Function

    ''' <summary>An empty trend window of the main window, as New Trend opens it.</summary>
    Private Function Opened() As FormTrend
        main.PlotMetersToolStripMenuItem.PerformClick()
        Return main.plotWindow
    End Function

    ''' <summary>
    ''' Clearing first leaves row i as the only selected row, which the menu and key handlers act
    ''' on.
    ''' </summary>
    Private Shared Sub Pick(t As FormTrend, i As Integer)
        t.ListView1.SelectedItems.Clear()
        t.ListView1.Items(i).Selected = True
    End Sub

    ''' <summary>Opens a list's context menu on row i as a right click does (WM_CONTEXTMENU).</summary>
    Private Shared Sub RightClick(list As ListView, i As Integer)
        list.Items(i).Focused = True
        Dim p = list.PointToScreen(list.Items(i).Bounds.Location)
        Dim m = Message.Create(list.Handle, &H7B, list.Handle, New IntPtr(p.Y << 16 Or p.X))
        list.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {m})
    End Sub

    Private Shared Function Meter(t As FormTrend, i As Integer) As FormTrend.TrendMeter
        Return t.meters(i)
    End Function

    Private Shared Function Regs(t As FormTrend) As String
        Return String.Join(" ", t.meters.Cast(Of FormTrend.TrendMeter).Select(Function(m) m.reg))
    End Function

    ''' <summary>
    ''' Column 2 of a trend row is the value, with its unit.
    ''' </summary>
    Private Shared Function Value(t As FormTrend, i As Integer) As String
        Return t.ListView1.Items(i).SubItems(2).Text
    End Function

    ''' <summary>
    ''' Throws if the series has no points yet.
    ''' </summary>
    Private Shared Function LastY(t As FormTrend, i As Integer) As Double
        Dim points = Meter(t, i).displaySeries.Points
        Return points(points.Count - 1).YValues(0)
    End Function

    ''' <summary>Calls a form's private event handler, as its event does.</summary>
    Friend Shared Sub CloseTrends()
        ' ToList takes a snapshot, because closing a form removes it from OpenForms during the
        ' loop.
        For Each w As Form In Application.OpenForms.OfType(Of FormTrend)().ToList()
            w.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseTrends()
        If runningDrive IsNot Nothing Then runningDrive.Dispose()
    End Sub
End Class
