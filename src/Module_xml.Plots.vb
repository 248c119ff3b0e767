' Saves a trend chart's display settings as XML, optionally with its sample values plus a CSV
' copy, and loads such files back into a chart window. It also copies a folder tree. savePlot uses
' the first meter's series as the reference: every meter is padded, trimmed to the minX..maxX
' window and shifted to start at zero, so all meters line up index by index. loadPlotFromFile
' reads two layouts, one with a global element and one without (the layout savePlot writes). It
' stops the live graph, adds a line per meter with addLine, then feeds points through addPoint and
' finishes with updatePoints. Both methods pick the default folder the same way.
Imports System.IO
Imports System.Xml
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module Module_xml

    Dim xmlDoc As XmlDocument

    ''' <summary>
    ''' Exports the chart to XML. When values are included, it also writes a CSV beside it.
    ''' meters(0) is the reference series that sets the time range of the export. A given fileName
    ''' is written without asking (likewise in loadPlotFromFile).
    ''' </summary>
    Sub savePlot(ByVal trendForm As FormTrend, includeValues As Boolean, minX As Integer, maxX As Integer, Optional fileName As String = "")

        ' meters(0) is used as the reference series below, so an empty meter list has to return
        ' here, before any dialog opens.
        If trendForm.meters.Count = 0 Then
            MsgBox("Nothing to save. Add a meter to the display to save display settings.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Meters")
            Return
        End If

        ' The folder named by getDeviceString is used only if it already exists; otherwise the
        ' getDeviceFullString(-1) folder is used and created if needed.
        Dim defaultFolder As String = AppDataFolder & "\graphs\" & getDeviceString()
        If Not Directory.Exists(defaultFolder) Then
            defaultFolder = AppDataFolder & "\graphs\" & getDeviceFullString(-1)
            If Not Directory.Exists(defaultFolder) Then
                Directory.CreateDirectory(defaultFolder)
            End If
        End If

        Dim save As New SaveFileDialog()
        save.InitialDirectory = defaultFolder
        save.Filter = "XML | *.xml"
        save.FileName = fileName

        ' OrElse short-circuits: with a fileName given, no dialog is shown and save.FileName
        ' already holds that name.
        If fileName <> "" OrElse save.ShowDialog() = DialogResult.OK Then
            Try

                Dim master As DataVisualization.Charting.Series = trendForm.meters(0).displaySeries
                Dim ds As New List(Of DataVisualization.Charting.Series)
                Dim rawSeries As New List(Of DataVisualization.Charting.Series)
                Dim first As Double = 0
                ' width comes from the caller's window before maxX may be clamped, and it is what
                ' gets written as xmax. For example, minX 2000 and maxX 12000 give 10000, even if
                ' the data end at 8000.
                Dim width As Integer = maxX - minX
                If master.Points.Count > 0 Then
                    first = master.Points(0).XValue
                Else
                    ' If the reference series has no points, values are quietly dropped and only
                    ' the settings are saved.
                    includeValues = False
                End If

                If includeValues Then
                    ' Clamps the window end to the reference's last X, so maxX 12000 with a last
                    ' point at 8000 becomes 8000.
                    If master.Points(master.Points.Count - 1).XValue < maxX Then
                        maxX = master.Points(master.Points.Count - 1).XValue
                    End If

                    Dim r As Boolean = True
                    For Each m As FormTrend.TrendMeter In trendForm.meters

                        ' Copies into a new Series, so the padding, trimming and shifting below
                        ' leave the meter's raw series untouched.
                        Dim p As New DataVisualization.Charting.Series
                        For Each d As DataVisualization.Charting.DataPoint In m.rawSeries.Points
                            p.Points.AddXY(d.XValue, d.YValues(0))
                        Next

                        Dim index As Double
                        ' For an empty raw series, padding starts one dataRate past maxX, so the
                        ' loop fills empty points from maxX back down to first.
                        If m.rawSeries.Points.Count = 0 Then
                            index = maxX + trendForm.dataRate
                        Else
                            index = p.Points(0).XValue
                        End If

                        ' Prepends empty points one dataRate apart until reaching the reference's
                        ' first X. For example, first 0, a first point at 300 and a rate of 100
                        ' insert 200, 100 and 0. These placeholders are skipped in the XML, but
                        ' their Y of 0 reaches the CSV.
                        While index > first
                            index -= trendForm.dataRate
                            p.Points.InsertXY(0, index, 0)
                            p.Points(0).IsEmpty = True
                        End While

                        ' Drops points before the window start, then points after the clamped end.
                        While p.Points(0).XValue < minX
                            p.Points.RemoveAt(0)
                        End While

                        While p.Points(p.Points.Count - 1).XValue > maxX
                            p.Points.RemoveAt(p.Points.Count - 1)
                        End While

                        ' Shifts X so the export begins at zero: with minX 2000, a point at 2500
                        ' becomes 500.
                        For Each point As DataVisualization.Charting.DataPoint In p.Points
                            point.XValue = point.XValue - minX
                        Next


                        ' ds keeps the same order as trendForm.meters; count in the writing loop
                        ' depends on that.
                        ds.Add(p)
                        r = False
                    Next
                End If


                Dim saveSettings As XmlWriterSettings = New Xml.XmlWriterSettings
                saveSettings.Indent = True

                Dim writer As Xml.XmlWriter
                ' XmlWriter.Create overwrites any existing file at this path.
                writer = XmlWriter.Create(save.FileName, saveSettings)

                writer.WriteStartDocument(True)
                writer.WriteStartElement("plot")

                ' Values become text by implicit conversion; a Boolean becomes "True" or "False",
                ' which the loader compares in upper case.
                writer.WriteElementString("auto", trendForm.CheckAutoScale.Checked)
                writer.WriteElementString("xmax", width)
                writer.WriteElementString("rate", trendForm.dataRate)
                writer.WriteElementString("legend", trendForm.legendPosition)
                writer.WriteElementString("view", trendForm.view)

                Dim count As Integer = 0
                For Each meter As FormTrend.TrendMeter In trendForm.meters

                    writer.WriteStartElement("meter")

                    ' Only the presence of this empty element matters; the loader tests whether it
                    ' exists, not its text.
                    If meter.hidden Then
                        writer.WriteElementString("hidden", "")
                    End If

                    writer.WriteElementString("chart", meter.chart)

                    ' With auto-scale, the area's actual Y limits are saved. Otherwise the axis is
                    ' 0..100, and the saved limits are the values that map to 0 and 100 under
                    ' value*multiplier+offset. For example, offset 10 and multiplier 2 give ymin
                    ' -5 and ymax 45.
                    If trendForm.CheckAutoScale.Checked Then
                        writer.WriteElementString("ymin", trendForm.Chart1.ChartAreas(meter.chart).AxisY.Minimum)
                        writer.WriteElementString("ymax", trendForm.Chart1.ChartAreas(meter.chart).AxisY.Maximum)
                    Else
                        Dim minY As Double = (0 - meter.offset) / meter.multiplier
                        Dim maxY As Double = (100 - meter.offset) / meter.multiplier
                        writer.WriteElementString("ymin", minY)
                        writer.WriteElementString("ymax", maxY)
                    End If
                    writer.WriteElementString("unit", meter.unit)
                    writer.WriteElementString("dataType", meter.dataType)
                    writer.WriteElementString("name", meter.name)
                    writer.WriteElementString("reg", meter.reg)
                    writer.WriteElementString("rawMult", meter.rawMultiplier)

                    writer.WriteStartElement("color")
                    writer.WriteElementString("R", meter.displaySeries.Color.R)
                    writer.WriteElementString("G", meter.displaySeries.Color.G)
                    writer.WriteElementString("B", meter.displaySeries.Color.B)
                    writer.WriteEndElement() 'color

                    If includeValues Then
                        writer.WriteStartElement("points")
                        ' ds(count) belongs to this meter because ds was filled in the same meter
                        ' order.
                        For Each dp As DataVisualization.Charting.DataPoint In ds(count).Points
                            ' Padding placeholders are left out, so one meter's points list can be
                            ' shorter than another's.
                            If Not dp.IsEmpty Then

                                writer.WriteStartElement("point")

                                writer.WriteElementString("x", dp.XValue)
                                writer.WriteElementString("y", dp.YValues(0))

                                writer.WriteEndElement() 'point
                            End If
                        Next
                        writer.WriteEndElement() 'points
                    End If

                    writer.WriteEndElement() 'meter
                    count += 1
                Next

                writer.WriteEndElement() 'plot
                writer.WriteEndDocument()

                writer.Close()

                If includeValues Then
                    ' The XML is already closed at this point. Any failure while writing the CSV
                    ' is reported with its own message.
                    Try
                        ' The CSV takes the XML file name with ".xml" replaced by ".csv" and goes
                        ' in a csv subfolder beside the XML.
                        Dim csvName As String = Path.GetFileName(save.FileName)
                        csvName = csvName.Replace(".xml", ".csv")

                        Dim dir As String = Path.GetDirectoryName(save.FileName) & "\csv"
                        If Not Directory.Exists(dir) Then
                            Directory.CreateDirectory(dir)
                        End If

                        ' False means overwrite, not append.
                        Using file As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(dir & "\" & csvName, False)

                        Dim header As String = ""
                        header = "Time"
                        For Each meter As FormTrend.TrendMeter In trendForm.meters
                            header &= "," & meter.name
                            ' The register is added in parentheses unless the name already
                            ' contains it.
                            If Not meter.name.Contains(meter.reg) Then
                                header &= "(" & meter.reg & ")"
                            End If
                        Next

                        file.WriteLine(header)

                        ' Rows follow the reference ds(0), and each other meter supplies the point
                        ' at the same index, which the padding was meant to align. X is turned
                        ' from ms into seconds: 1500 becomes "1.5".
                        For count = 0 To ds(0).Points.Count - 1
                            Dim dp As DataVisualization.Charting.DataPoint = ds(0).Points(count)
                            Dim line As String = dp.XValue / 1000 & "," & dp.YValues(0)
                            If ds.Count > 1 Then
                                For x = 1 To ds.Count - 1
                                    dp = ds(x).Points(count)
                                    line &= "," & dp.YValues(0)
                                Next
                            End If
                            file.WriteLine(line)
                        Next

                        End Using
                    Catch ex As Exception
                        MsgBox("Failed to Save CSV Data", MsgBoxStyle.Exclamation)
                    End Try
                End If

            Catch ex As Exception
                MsgBox("Failed to Save Data", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores a saved plot into window. It stops live data, sets the axes and width, adds a line
    ''' per meter element and, if the file holds points, plots them. Without points, the graph
    ''' restarts.
    ''' </summary>
    Sub loadPlotFromFile(ByVal window As FormTrend, Optional fileName As String = "")
        Dim defaultFolder As String = AppDataFolder & "\graphs\" & getDeviceString()
        If Not Directory.Exists(defaultFolder) Then
            defaultFolder = AppDataFolder & "\graphs\" & getDeviceFullString(-1)
            If Not Directory.Exists(defaultFolder) Then
                Directory.CreateDirectory(defaultFolder)
            End If
        End If

        Dim open As New OpenFileDialog()
        open.InitialDirectory = defaultFolder
        open.Filter = "XML | *.xml"
        open.FileName = fileName
        ' Same short-circuit as in savePlot: a given fileName skips the dialog.
        If fileName <> "" OrElse System.Windows.Forms.DialogResult.OK = open.ShowDialog() Then

            ' The graph is stopped before loading, and stopped is set to True either way.
            If window.stopped = False Then
                window.stopGraph()
            End If
            window.stopped = True

            Dim loadFile As String = open.FileName

            Dim load As XmlDocument = New XmlDocument()
            ' With no resolver, external resources the file refers to, such as a DTD, are not
            ' fetched.
            load.XmlResolver = Nothing
            ' Load sits outside the Try below, so a parse error reaches the caller rather than the
            ' Load Failed message.
            load.Load(loadFile)

            ' Searches the whole document for any point element; the result decides whether points
            ' are plotted and whether the graph restarts at the end.
            Dim hasPoints As Boolean = load.SelectSingleNode("//point") IsNot Nothing


            Try
                ' The global layout stores per-meter mult and offset plus global ymin, ymax, count
                ' and rate.
                If load.SelectSingleNode("//global") IsNot Nothing Then
                    ' auto stays True only while every meter has offset 0 and a mult of 1, 0.1,
                    ' 0.01 or 0.001; any other meter switches all areas to the 0..100 percent
                    ' axis.
                    Dim auto As Boolean = True
                    Dim meters As XmlNodeList = load.SelectNodes("//meter")
                    For Each node As XmlNode In meters
                        Dim mult As Double = node.SelectSingleNode("mult").InnerText
                        Dim offst As Double = node.SelectSingleNode("offset").InnerText
                        If offst <> 0 Then
                            auto = False
                        ElseIf mult <> 1 Then
                            If Not (mult = 0.1 Or mult = 0.01 Or mult = 0.001) Then
                                auto = False
                            End If
                        End If
                    Next

                    Dim yMin As Double = load.SelectSingleNode("//global/ymin").InnerText
                    Dim yMax As Double = load.SelectSingleNode("//global/ymax").InnerText

                    ' Every area gets the same Y axis: the global yMin..yMax in auto mode, else
                    ' 0..100.
                    For Each area As DataVisualization.Charting.ChartArea In window.Chart1.ChartAreas
                        If auto Then
                            window.CheckAutoScale.Checked = True
                            area.AxisY.Minimum = yMin
                            area.AxisY.Maximum = yMax
                            area.AxisY.Interval = Math.Abs(yMax - yMin) / window.yDivisions
                        Else
                            window.CheckAutoScale.Checked = False
                            area.AxisY.Minimum = 0
                            area.AxisY.Maximum = 100
                            area.AxisY.Interval = 100 / window.yDivisions
                        End If
                    Next

                    'get the width here in seconds
                    Dim width As Double = load.SelectSingleNode("//global/count").InnerText
                    Dim rate As Double = load.SelectSingleNode("//global/rate").InnerText

                    rate /= 1000 'convert ms to sec

                    ' count times the rate in seconds gives the width: count 600 at 100 ms gives
                    ' 0.1 s, so 60 s.
                    width *= rate

                    ' The trackbar holds seconds per division: 60 s over 10 divisions gives 6, and
                    ' the axes below become 0..60000 ms with a 6000 interval.
                    window.TrackBarWidth.Value = width / window.xDivisions
                    window.lblWidth.Text = width
                    window.lblXdiv.Text = window.TrackBarWidth.Value
                    window.changeWidth(width)

                    'adjust for data rate
                    For Each area As DataVisualization.Charting.ChartArea In window.Chart1.ChartAreas
                        area.AxisX.Minimum = 0
                        area.AxisX.Maximum = (width) * 1000
                        area.AxisX.Interval = (width) * 1000 / window.xDivisions
                    Next


                    For Each node As XmlNode In meters
                        Dim reg As String = node.SelectSingleNode("reg").InnerText
                        Dim name As String = node.SelectSingleNode("name").InnerText

                        Dim display As Double = 1
                        Dim mult As Double = node.SelectSingleNode("mult").InnerText
                        Dim offst As Double = node.SelectSingleNode("offset").InnerText
                        Dim chartIndex As Integer = 0
                        Dim unit As String = ""
                        Dim dataType As Integer = 4
                        Dim c As Color
                        ' The stored mult and offset are kept to undo the raw scaling of each
                        ' saved y value.
                        Dim rawMult As Double = mult
                        Dim rawOff As Double = offst

                        ' A decimal multiplier is treated as a display factor: display takes it
                        ' and mult resets to 1.
                        If mult = 0.1 Or mult = 0.01 Or mult = 0.001 Or mult = 0.0001 Then
                            display = mult
                            mult = 1
                        End If

                        ' In percent mode, mult and offst are recomputed so the global yMin..yMax
                        ' maps onto 0..100. For example, yMin 0, yMax 50, offst 0, display 1 and
                        ' mult 2 give calMaxDis 25, calMinDis 0, then mult 4 and offst 0.
                        If Not auto Then
                            ' pre-calculate 
                            Dim calMaxDis As Double = (yMax - offst) / (display * mult)
                            Dim calMinDis As Double = (yMin - offst) / (display * mult)
                            mult = 100 / (calMaxDis - calMinDis)
                            offst = 100 - (calMaxDis * mult)
                            mult /= display
                        End If

                        ' c is never assigned, so the default Color is passed, along with chart 0,
                        ' dataType 4 and an empty unit.
                        window.addLine(reg, name, c, display, mult, offst, True, chartIndex, dataType, unit)

                        'add points
                        If hasPoints Then
                            ' addLine appends, so the new meter is last.
                            Dim meter As FormTrend.TrendMeter = window.meters(window.meters.Count - 1)
                            ' In this layout, point elements sit directly under meter.
                            For Each point As XmlNode In node.SelectNodes("point")
                                Dim x As Double = point("x").InnerText
                                ' Multiplying by rate (in seconds) times 1000 scales by the rate
                                ' in ms: x 5 at 100 ms gives 500.
                                x = x * rate * 1000
                                Dim y As Double = point("y").InnerText

                                ' yDis undoes the stored mult and offset and applies the display
                                ' factor; y then maps it onto the chart with mult and offst.
                                Dim yDis As Double = (y - rawOff) / rawMult * display

                                y = yDis * mult + offst

                                Dim hide = False
                                ' A point whose color element reads "white" is passed as hidden.
                                If point("color") IsNot Nothing Then
                                    hide = point("color").InnerText.Equals("white")
                                End If

                                meter.addPoint(x, yDis, y, False, hide)
                            Next
                            ' Called once, after all of the meter's points are added.
                            meter.updatePoints()
                        End If
                    Next
                Else 'get the relevant old tags
                    Dim scale As XmlNode = load.SelectSingleNode("//auto")
                    ' A missing auto element means auto-scale on; the upper-case compare matches
                    ' "True" as written by savePlot.
                    If scale Is Nothing OrElse scale.InnerText.ToUpper.Equals("TRUE") Then
                        window.CheckAutoScale.Checked = True
                    Else
                        window.CheckAutoScale.Checked = False
                    End If


                    ' xmax is the width in ms; the trackbar and labels take seconds, so 10000
                    ' gives 10 s, or 1 s per division with 10 divisions.
                    Dim width As Double = load.SelectSingleNode("//xmax").InnerText

                    'adjust for data rate
                    For Each area As DataVisualization.Charting.ChartArea In window.Chart1.ChartAreas
                        area.AxisX.Minimum = 0
                        area.AxisX.Maximum = width
                    Next

                    window.TrackBarWidth.Value = width / 1000 / window.xDivisions
                    window.lblWidth.Text = width / 1000
                    window.lblXdiv.Text = window.TrackBarWidth.Value
                    window.changeWidth(width / 1000)

                    ' The value must parse as an integer, since it is converted before setLegend.
                    Dim leg As Integer = load.SelectSingleNode("//legend").InnerText
                    window.setLegend(leg)

                    For Each node As XmlNode In load.SelectNodes("//meter")

                        Dim reg As String = node.SelectSingleNode("reg").InnerText
                        Dim name As String = node.SelectSingleNode("name").InnerText

                        Dim rawMult As Double = node.SelectSingleNode("rawMult").InnerText
                        Dim mult As Double = 1
                        Dim add As Double = 0

                        Dim minY As Double = node.SelectSingleNode("ymin").InnerText
                        Dim maxY As Double = node.SelectSingleNode("ymax").InnerText

                        Dim chartIndex As Integer = node.SelectSingleNode("chart").InnerText
                        Dim unit As String = node.SelectSingleNode("unit").InnerText
                        Dim dataType As Integer = node.SelectSingleNode("dataType").InnerText
                        Dim R As Integer = node.SelectSingleNode("color/R").InnerText
                        Dim G As Integer = node.SelectSingleNode("color/G").InnerText
                        Dim B As Integer = node.SelectSingleNode("color/B").InnerText

                        Dim lineColor As Color = Color.FromArgb(R, G, B)
                        Dim hidden = node.SelectSingleNode("hidden") IsNot Nothing

                        ' A negative index becomes 0; one too large wraps by the area count: 5
                        ' with 2 areas becomes 3, then 1.
                        If chartIndex < 0 Then
                            chartIndex = 0
                        End If
                        While chartIndex > window.Chart1.ChartAreas.Count - 1
                            chartIndex -= window.Chart1.ChartAreas.Count
                        End While

                        ' Auto mode takes the saved ymin/ymax per area. Otherwise the axis is
                        ' 0..100, and mult and add map ymin..ymax onto it: ymin -5 and ymax 45
                        ' give mult 2 and add 10, reversing savePlot's calculation.
                        If window.CheckAutoScale.Checked Then
                            window.Chart1.ChartAreas(chartIndex).AxisY.Minimum = minY
                            window.Chart1.ChartAreas(chartIndex).AxisY.Maximum = maxY
                            window.Chart1.ChartAreas(chartIndex).AxisY.Interval = Math.Abs(maxY - minY) / window.yDivisions
                        Else
                            window.Chart1.ChartAreas(chartIndex).AxisY.Minimum = 0
                            window.Chart1.ChartAreas(chartIndex).AxisY.Maximum = 100
                            window.Chart1.ChartAreas(chartIndex).AxisY.Interval = 100 / window.yDivisions

                            ' pre-calculate 
                            mult = 100 / (maxY - minY)
                            add = 100 - (maxY * mult)

                            ' Adds an unlabelled tick where a value of zero lands on the percent
                            ' axis.
                            window.Chart1.ChartAreas(chartIndex).AxisY.CustomLabels.Add(add, add, "", 0, DataVisualization.Charting.LabelMarkStyle.None, DataVisualization.Charting.GridTickTypes.TickMark)

                        End If


                        ' rawMult goes in the slot where the global branch passes display.
                        window.addLine(reg, name, lineColor, rawMult, mult, add, True, chartIndex, dataType, unit)

                        ' hideLine takes the index of the meter just added, which is last.
                        If (hidden) Then
                            window.hideLine(window.meters.Count - 1)
                        End If

                        'add points
                        If hasPoints Then
                            Dim meter As FormTrend.TrendMeter = window.meters(window.meters.Count - 1)

                            For Each point As XmlNode In node.SelectSingleNode("points").SelectNodes("point")
                                ' x is read as an Integer, so fractional ms values are rounded.
                                ' The values are already shifted ms and are used as they are.
                                Dim x As Integer = point.SelectSingleNode("x").InnerText
                                Dim yDis As Double = point.SelectSingleNode("y").InnerText

                                ' In auto mode, mult is 1 and add is 0, so y equals the saved
                                ' value.
                                Dim y As Double = yDis * mult + add


                                meter.addPoint(x, yDis, y, False, False)
                            Next
                            meter.updatePoints()
                        End If

                    Next
                End If


                ' The window title takes the file name without its extension, followed by
                ' connectionName.
                window.captureName = Path.GetFileNameWithoutExtension(open.FileName)
                window.captureNameChosen = True
                window.Text = window.captureName & window.connectionName

                ' Without points, the live graph restarts. With points, it stays stopped, takes
                ' dataRate from the first rate element found, and then calls checkHeight.
                If Not hasPoints Then
                    window.restartGraph()
                Else
                    Dim rateNode As XmlNode = load.SelectSingleNode("//rate")
                    If Not rateNode Is Nothing Then
                        window.dataRate = rateNode.InnerText
                    End If
                    window.checkHeight()
                End If

            Catch ex As Exception
                MsgBox("Failed to load saved xml", MsgBoxStyle.Exclamation, "Load Failed")
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Recursively copies source into dest, creating folders and overwriting files with the same
    ''' name. Files already in dest that are not in source stay. A missing source does nothing.
    ''' </summary>
    Public Sub updateDirectory(source As String, dest As String)

        If Not Directory.Exists(source) Then
            Return
        End If

        If Not Directory.Exists(dest) Then
            Directory.CreateDirectory(dest)
        End If

        For Each filePath As String In Directory.GetFiles(source)
            ' The file name is the text after the last backslash.
            Dim fileName As String = filePath.Split("\")(filePath.Split("\").Count - 1)

            Dim dFile As String = dest & "\" & fileName
            File.Copy(filePath, dFile, True)
        Next

        For Each subfolder As String In Directory.GetDirectories(source)
            Dim name As String = subfolder.Split("\")(subfolder.Split("\").Count - 1)
            ' Recurses with child paths rebuilt from the folder name, so the tree below dest
            ' mirrors source.
            updateDirectory(source & "\" & name, dest & "\" & name)
        Next
    End Sub

End Module
