' Builds an XML snapshot of the device view and turns saved snapshots back into an HTML page or a
' CSV file, or writes their settings back to the connected device. saveReport walks the parameter
' pages, the meter pages, the event log and the fault log of a FormInterface in that order. It
' writes one root DeviceSettings element that holds Title, DeviceName, Data, EventData and
' FaultData children, and the private write helpers all append to the same open XmlTextWriter
' while that root is still open. runWebReport, exportReportCsv and performImport each load such a
' file into an XmlDocument and select the same element names, so those names and the
' empty-DefaultValue convention for meters are the contract between the writers and the readers.
' saveToHMIText writes plain text files from the parameter pages, and getDeviceReportTitle maps a
' device index to a report heading.
Imports MBLink
Imports System.IO
Imports System.Xml
Module Module_Reports

    ''' <summary>
    ''' Returns the path of the XML file written, or "" when the user cancels the dialog or declines
    ''' to save while loading; a non-empty fullPath skips the dialog. Callers can test for "" to
    ''' tell that no file was written.
    ''' </summary>
    Function saveReport(deviceString As String, reportTitle As String, f As FormInterface, Optional fullPath As String = "") As String
        ' Every entry point in this module builds the same per-device folder under
        ' AppDataFolder\reports, so the open and save dialogs all start where the reports were
        ' saved.
        Dim dataFolderPath As String = AppDataFolder & "\reports\" & deviceString 'path to "reports" folder
        If Not IO.Directory.Exists(dataFolderPath) Then 'create report directory if it does not exist
            IO.Directory.CreateDirectory(dataFolderPath)
        End If
        ' The dialog is always built but only shown when no fullPath was passed.
        Dim dlg As New SaveFileDialog() 'file selection dialog
        dlg.InitialDirectory = dataFolderPath
        ' With AddExtension and DefaultExt set, a name typed without an extension gets ".xml"
        ' added, which matches the XML filter the open dialogs use to find reports.
        dlg.AddExtension = True
        dlg.DefaultExt = ".xml"
        dlg.Filter = "XML | *.xml"
        dlg.FilterIndex = 1
        dlg.ShowHelp = True
        ' Only the choice of target file is guarded here; a failure shows a message box instead of
        ' throwing to the caller.
        Try
            If fullPath <> "" Then 'a given path skips the dialog
                dataFolderPath = fullPath
            ElseIf dlg.ShowDialog() = DialogResult.OK Then 'user hit save
                dataFolderPath = dlg.FileName
            Else
                Return ""
            End If
        Catch ex As Exception
            MsgBox("Failed on File Selection Dialog", MsgBoxStyle.Exclamation, "File Error")
        End Try
        ' This prompt comes after the path is chosen but before the writer is created, so choosing
        ' Cancel returns "" without creating or overwriting any file.
        If f.loading = True AndAlso Not (MsgBox("First scan has not finished. Save report with some values blank?", MsgBoxStyle.OkCancel, "Loading Data") = MsgBoxResult.Ok) Then
            Return ""
        End If
        '
        'begin document writing
        '
        Dim writer As New System.Xml.XmlTextWriter(dataFolderPath, System.Text.Encoding.UTF8) 'xml document
        ' The declaration must be written before any element; True adds standalone="yes".
        writer.WriteStartDocument(True)
        ' Formatting is set before the first element so the whole document is indented two spaces
        ' per level.
        writer.Formatting = System.Xml.Formatting.Indented
        writer.Indentation = 2

        '
        'start with device settings on top
        '
        writer.WriteStartElement("DeviceSettings")
        ' profileVersionMatch is state kept outside this module and shared across calls; once it
        ' is True, later saves skip the device query entirely.
        If profileVersionMatch Then 'if profile and connected version match, only output profile version
            writer.WriteAttributeString("software", Module_xml.getVersionFromFile)
        Else
            ' getVersion asks the connected device for its software version, which is then
            ' compared with the version stored in the loaded profile.
            Dim deviceSoftware As String = getVersion()
            If deviceSoftware = Module_xml.getVersionFromFile Then 'if a version re-match is established, public recognization to that
                ' Setting the shared flag here means the next save takes the short branch above
                ' without querying the device again.
                profileVersionMatch = True
                writer.WriteAttributeString("software", deviceSoftware)
            Else
                writer.WriteAttributeString("software", Module_xml.getVersionFromFile) 'otherwisae, be sure to include both
                ' connectedSoftware is written only on a mismatch, and runWebReport uses its
                ' presence to add the Software, Profile and warning rows to the HTML header.
                writer.WriteAttributeString("connectedSoftware", deviceSoftware)
            End If
        End If
        ' faultFormat is written only when the fault log page is a child of the lists control, and
        ' only for the three named layouts. writeWebdata compares it in upper case, and when it is
        ' absent the reader falls back to the standard layout.
        If f.tcLists.Contains(f.tbFaultLog) Then
            Select Case (f.faultView)
                Case FormInterface.faultLogType.SEP
                    writer.WriteAttributeString("faultFormat", "SEP")
                Case FormInterface.faultLogType.groundFault
                    writer.WriteAttributeString("faultFormat", "groundFault")
                Case FormInterface.faultLogType.standard
                    writer.WriteAttributeString("faultFormat", "standard")
            End Select
        End If
        ' The time uses the current culture's default format and is only ever shown back as text
        ' ("Date Recorded"), never parsed.
        writer.WriteAttributeString("time", Date.Now.ToString)
        ' Title and DeviceName sit inside DeviceSettings, but the readers find them with //Title
        ' and //DeviceName, so their position does not matter to them.
        writer.WriteStartElement("Title") 'print title
        writer.WriteString(reportTitle)
        writer.WriteEndElement()
        writer.WriteStartElement("DeviceName") 'print target model
        writer.WriteString(deviceString)
        writer.WriteEndElement()

        '
        'print data
        '
        For index As Integer = 1 To f.tcParameters.TabPages.Count
            ' Parameter pages come from getListView(index, 0) with 1-based page numbers up to the
            ' tab count; meter = False makes each row carry DefaultValue, scale and Setting.
            writeDataPage(writer, f.getListView(index, 0), False)
        Next
        For index As Integer = 1 To f.tcMeters.TabPages.Count
            ' Meter rows get an empty DefaultValue and no Setting. The readers depend on this:
            ' writeWebdata tests for an empty DefaultValue, performImport selects
            ' DefaultValue!='', and exportReportCsv selects Data with or without Setting.
            writeDataPage(writer, f.getListView(index, 1), True)
        Next
        ' Events and faults are appended after all Data elements; readers select each group by
        ' name, so this order only affects how the file looks.
        writeEventPage(writer, f)
        writeFaultPage(writer, f)
        ' Closes the DeviceSettings root that was opened before the attributes, so every Data,
        ' EventData and FaultData element ends up inside it.
        writer.WriteEndElement()
        writer.WriteEndDocument()
        ' Close flushes the buffered output and releases the file before the path is handed back
        ' to the caller.
        writer.Close()
        ' The variable now holds the full file path chosen above, not the folder.
        Return dataFolderPath
    End Function
    ''' <summary>
    ''' Writes one Data element per list item of a page and skips the page when its tab text is
    ''' empty. CurrentValue is the displayed cell text, while Setting is rebuilt from the tag's raw
    ''' value so that performImport can write it back.
    ''' </summary>
    Private Sub writeDataPage(writer As XmlTextWriter, view As ListView, meter As Boolean)
        If view.Parent.Text <> "" Then
        For Each tvi2 As bcViewItem In view.Items
            ' Each list item carries its Tag object, which supplies the type, length and raw value
            ' used for Setting.
            Dim t As Tag = DirectCast(tvi2.Tag, Tag)
            Dim value As String = ""
            'get arrayed values into single written strings
            Try
                ' Boolean tags are stored as 0 or 1: True gives Convert.ToInt32 = 1, which becomes
                ' "1" when assigned to the String.
                If DirectCast(t.NetType, Type) = GetType(Boolean) Then
                    value = Convert.ToInt32(t.Value)
                Else
                    ' Array tags are joined with commas and no trailing comma: a length-3 tag
                    ' holding 5, 0 and 7 gives "5,0,7". performImport splits on commas and needs
                    ' the same count back.
                    If (t.Length > 1) Then
                        For index As Integer = 0 To t.Length - 1
                            value &= t.Value(index)
                            If index < t.Length - 1 Then
                                value += ","
                            End If
                        Next
                    Else
                        ' A single-element tag uses the value's own ToString.
                        value = t.Value.ToString
                    End If
                End If
            Catch ex As Exception
                ' If the raw value cannot be read, the whole item is left out, so no Data element
                ' appears for that row.
                Continue For
            End Try

            ' Child order is TabName, Group, Description, CurrentValue, DefaultValue and Register,
            ' plus scale and Setting for parameters; readers look children up by name, not
            ' position.
            writer.WriteStartElement("Data")
            writer.WriteStartElement("TabName")
            ' The tab's text is repeated in every row, and writeWebdata starts a new section
            ' heading each time this value changes from the previous row.
            writer.WriteString(view.Parent.Text)
            writer.WriteEndElement()
            writer.WriteStartElement("Group")
            ' SubItems(0) is the item's own text, and columns 1 to 3 hold the description, the
            ' current value and the default.
            writer.WriteString(tvi2.SubItems(0).Text)
            writer.WriteEndElement()
            writer.WriteStartElement("Description")
            writer.WriteString(tvi2.SubItems(1).Text)
            writer.WriteEndElement()
            writer.WriteStartElement("CurrentValue")
            writer.WriteString(tvi2.SubItems(2).Text)
            writer.WriteEndElement()
            ' Meters still get a DefaultValue element, just empty, so readers can take
            ' de("DefaultValue").InnerText without a null check and compare it with "".
            If meter Then
                writer.WriteStartElement("DefaultValue")
                writer.WriteString("")
                writer.WriteEndElement()
                writer.WriteStartElement("Register")
                writer.WriteString(tvi2.getRegister)
                writer.WriteEndElement()
            Else
                ' Parameter rows take the default from column 3, which writeWebdata compares with
                ' CurrentValue when the file has no Highlight markers.
                writer.WriteStartElement("DefaultValue")
                writer.WriteString(tvi2.SubItems(3).Text)
                writer.WriteEndElement()
                writer.WriteStartElement("Register")
                writer.WriteString(tvi2.getRegister)
                writer.WriteEndElement()
                writer.WriteStartElement("scale")
                writer.WriteString(tvi2.scale)
                writer.WriteEndElement()
                writer.WriteStartElement("Setting")
                ' Setting is written even when empty; performImport skips rows whose Setting is
                ' "".
                writer.WriteString(value)
                writer.WriteEndElement()
            End If
            ' A yellow current-value cell is recorded as an empty Highlight element. If any row in
            ' the file has one, writeWebdata highlights only those rows instead of comparing
            ' values with defaults.
            If tvi2.SubItems(2).BackColor = Color.Yellow Then
                writer.WriteStartElement("Highlight")
                writer.WriteEndElement()
            End If
            ' Closes this row's Data element.
            writer.WriteEndElement()
        Next
        End If
    End Sub
    ''' <summary>
    ''' Writes one EventData per row of the event list, and only when the event log page is a child
    ''' of the lists control. The five columns map to the number, the text, the code, the state and
    ''' the timestamp.
    ''' </summary>
    Private Sub writeEventPage(writer As XmlTextWriter, f As FormInterface)
        If f.tcLists.Contains(f.tbEventLog) Then
            For Each lvi As ListViewItem In f._tagViewEvents.Items
                writer.WriteStartElement("EventData")
                writer.WriteStartElement("EventNum")
                writer.WriteString(lvi.SubItems(0).Text)
                writer.WriteEndElement()
                writer.WriteStartElement("Event")
                writer.WriteString(lvi.SubItems(1).Text)
                writer.WriteEndElement()
                writer.WriteStartElement("EventCode")
                writer.WriteString(lvi.SubItems(2).Text)
                writer.WriteEndElement()
                ' Fault events are recognised by the light pink back color of column 1; IsFault =
                ' "y" is written only for them, and writeWebdata colours that cell #FFB6C1 in the
                ' HTML.
                If lvi.SubItems(1).BackColor = Color.LightPink Then
                    writer.WriteStartElement("IsFault")
                    writer.WriteString("y")
                    writer.WriteEndElement()
                End If
                ' SystemState follows the optional IsFault element; readers use Item by name, so
                ' its presence does not shift the other fields.
                writer.WriteStartElement("SystemState")
                writer.WriteString(lvi.SubItems(3).Text)
                writer.WriteEndElement()
                writer.WriteStartElement("TimeStamp")
                writer.WriteString(lvi.SubItems(4).Text)
                writer.WriteEndElement()
                writer.WriteEndElement()
            Next
        End If
    End Sub
    'write the header information for a fault log page onto an xml file
    Private Sub writeFaultPage(writer As XmlTextWriter, f As FormInterface)
        ' Each FaultData is filled from the fault list in the column order of the current layout.
        ' Every named element the readers look up is always written, with a single space for
        ' fields the layout lacks.
        If f.tcLists.Contains(f.tbFaultLog) Then
            For Each lvi As ListViewItem In f._tagViewFaults.Items
                writer.WriteStartElement("FaultData")
                ' faultView is compared as an integer against the enum values; any value other
                ' than the three named layouts falls to Case Else.
                Select Case (CInt(f.faultView))
                    Case FormInterface.faultLogType.groundFault
                        ' Ground fault layout: columns 0 to 14 are number, fault, code, state,
                        ' three currents, three voltages, kilowatts, frequency, ground fault
                        ' current, run class and ramp class.
                        writer.WriteStartElement("FaultNum")
                        writer.WriteString(lvi.SubItems(0).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Fault")
                        writer.WriteString(lvi.SubItems(1).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("FaultCode")
                        writer.WriteString(lvi.SubItems(2).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("SystemState")
                        writer.WriteString(lvi.SubItems(3).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1I")
                        writer.WriteString(lvi.SubItems(4).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2I")
                        writer.WriteString(lvi.SubItems(5).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3I")
                        writer.WriteString(lvi.SubItems(6).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1V")
                        writer.WriteString(lvi.SubItems(7).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2V")
                        writer.WriteString(lvi.SubItems(8).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3V")
                        writer.WriteString(lvi.SubItems(9).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Kilowatts")
                        writer.WriteString(lvi.SubItems(10).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Frequency")
                        writer.WriteString(lvi.SubItems(11).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("GroundFaultCurrent")
                        writer.WriteString(lvi.SubItems(12).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunClass")
                        writer.WriteString(lvi.SubItems(13).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RampClass")
                        writer.WriteString(lvi.SubItems(14).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunTime")
                        ' The single-space placeholders keep RunTime and Slip present, so
                        ' fault.Item lookups in exportReportCsv return a node rather than Nothing.
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Slip")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                    Case FormInterface.faultLogType.SEP
                        ' SEP layout has only eleven columns: one current, three voltages,
                        ' frequency, slip and run time after the state, so the second and third
                        ' currents, kilowatts, ground fault current and both classes get
                        ' placeholders.
                        writer.WriteStartElement("FaultNum")
                        writer.WriteString(lvi.SubItems(0).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Fault")
                        writer.WriteString(lvi.SubItems(1).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("FaultCode")
                        writer.WriteString(lvi.SubItems(2).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("SystemState")
                        writer.WriteString(lvi.SubItems(3).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1I")
                        writer.WriteString(lvi.SubItems(4).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1V")
                        writer.WriteString(lvi.SubItems(5).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2V")
                        writer.WriteString(lvi.SubItems(6).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3V")
                        writer.WriteString(lvi.SubItems(7).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Frequency")
                        writer.WriteString(lvi.SubItems(8).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Slip")
                        writer.WriteString(lvi.SubItems(9).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunTime")
                        writer.WriteString(lvi.SubItems(10).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2I")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3I")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Kilowatts")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("GroundFaultCurrent")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunClass")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("RampClass")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                    Case FormInterface.faultLogType.standard
                        ' Standard layout uses columns 0 to 14 like the ground fault layout, but
                        ' column 12 is run time, and ground fault current and slip are
                        ' placeholders.
                        writer.WriteStartElement("FaultNum")
                        writer.WriteString(lvi.SubItems(0).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Fault")
                        writer.WriteString(lvi.SubItems(1).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("FaultCode")
                        writer.WriteString(lvi.SubItems(2).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("SystemState")
                        writer.WriteString(lvi.SubItems(3).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1I")
                        writer.WriteString(lvi.SubItems(4).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2I")
                        writer.WriteString(lvi.SubItems(5).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3I")
                        writer.WriteString(lvi.SubItems(6).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1V")
                        writer.WriteString(lvi.SubItems(7).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2V")
                        writer.WriteString(lvi.SubItems(8).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3V")
                        writer.WriteString(lvi.SubItems(9).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Kilowatts")
                        writer.WriteString(lvi.SubItems(10).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("Frequency")
                        writer.WriteString(lvi.SubItems(11).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunTime")
                        writer.WriteString(lvi.SubItems(12).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunClass")
                        writer.WriteString(lvi.SubItems(13).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("RampClass")
                        writer.WriteString(lvi.SubItems(14).Text)
                        writer.WriteEndElement()
                        writer.WriteStartElement("GroundFaultCurrent")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Slip")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                    ' For any other layout every column is kept as a "generic" element with its
                    ' position (index 0 for the first column), followed by placeholders for all
                    ' the named fields.
                    Case Else
                        For index As Integer = 0 To lvi.SubItems.Count - 1
                            writer.WriteStartElement("generic")
                            ' The Integer index is converted to its string form for the attribute
                            ' value.
                            writer.WriteAttributeString("index", index)
                            writer.WriteString(lvi.SubItems(index).Text)
                            writer.WriteEndElement()
                        Next
                        writer.WriteStartElement("FaultNum")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Fault")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("FaultCode")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("SystemState")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1I")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2I")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3I")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L1V")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L2V")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("L3V")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Kilowatts")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Frequency")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunTime")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("RunClass")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("RampClass")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("GroundFaultCurrent")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                        writer.WriteStartElement("Slip")
                        writer.WriteString(" ")
                        writer.WriteEndElement()
                End Select
                ' Closes this row's FaultData element.
                writer.WriteEndElement()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Renders a saved XML report as HTML. A non-empty fullPath skips the dialog, and any exception
    ''' from loading or writing, on either path, ends in the single "Failed to create report"
    ''' message.
    ''' </summary>
    Sub RunReport(deviceString As String, reportTitle As String, includeMeters As Boolean, Optional fullPath As String = "")
        Try
            If Not fullPath = "" Then
                ' A given path goes straight to rendering, without creating the reports folder or
                ' showing a dialog.
                runWebReport(fullPath, deviceString, reportTitle, includeMeters)
            Else
                ' The reports folder is created first so the dialog can open in it even before any
                ' report has been saved.
                Dim dataFolderPath As String = AppDataFolder & "\reports\" & deviceString
                If Not IO.Directory.Exists(dataFolderPath) Then
                    IO.Directory.CreateDirectory(dataFolderPath)
                End If
                Dim dlg As New OpenFileDialog()
                dlg.InitialDirectory = dataFolderPath
                dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
                dlg.FilterIndex = 0
                dlg.Multiselect = False
                ' Cancelling the dialog does nothing and shows no message.
                If dlg.ShowDialog() = DialogResult.OK Then
                    runWebReport(dlg.FileName, deviceString, reportTitle, includeMeters)
                End If
            End If
        Catch ex As Exception
            MsgBox("Failed to create report", MsgBoxStyle.Exclamation, "Report Error")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the XML report, reads the header values from DeviceSettings, writes an HTML file
    ''' beside the source with the same base name, and then asks the shell to open it.
    ''' </summary>
    Sub runWebReport(sourceFile As String, deviceString As String, reportTitle As String, includeMeters As Boolean)
        Dim xmlDoc As New XmlDocument()
        ' With no resolver, loading does not fetch external DTDs or entities referenced by the
        ' file.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(sourceFile)
        ' DeviceSettings and its software and time attributes must exist; a missing one throws a
        ' NullReferenceException, which RunReport turns into its error message.
        Dim DeviceElement As XmlNode = xmlDoc.SelectSingleNode("//DeviceSettings")
        Dim profileVersion As String = DeviceElement.Attributes("software").InnerText
        Dim deviceTime As String = DeviceElement.Attributes("time").InnerText
        Dim deepVersion As String = ""
        ' connectedSoftware exists only when the report recorded a version mismatch. An empty
        ' value becomes a single space so that writeWebHeaderData still shows the mismatch rows,
        ' with the "may not match" wording.
        If Not DeviceElement.Attributes("connectedSoftware") Is Nothing Then
            deepVersion = DeviceElement.Attributes("connectedSoftware").InnerText
            If deepVersion = "" Then
                deepVersion = " "
            End If
        End If
        Dim dataTitle As XmlNode = xmlDoc.SelectSingleNode("//Title")
        Dim dataDevice As XmlNode = xmlDoc.SelectSingleNode("//DeviceName")
        ' Title and device name stored in the file override the arguments, so the page shows what
        ' was recorded rather than the current device.
        If Not dataTitle Is Nothing Then
            reportTitle = dataTitle.InnerText
        End If
        If Not dataDevice Is Nothing Then
            deviceString = dataDevice.InnerText
        End If
        ' Example: "C:\r\a.b.xml" becomes "C:\r\a.b.html"; only the text after the last dot is
        ' replaced.
        Dim documentFilePath As String = makeNewFileName(sourceFile, "html")
        ' The HTML file is created, or overwritten if it exists, before any content is written.
        Dim writer As New XmlTextWriter(documentFilePath, System.Text.Encoding.UTF8)
        ' Finally closes the file even when writing fails; the exception still reaches RunReport,
        ' and the browser step below is not reached.
        Try
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        ' An XmlTextWriter is used for the HTML, so the page starts with the XML declaration
        ' written just before this element.
        writer.WriteStartElement("html") 'open html page
        writer.WriteStartElement("head") ' open head
        writer.WriteStartElement("title") 'open tab title
        writer.WriteString("Report") 'write tab title
        writer.WriteEndElement() ' close tab title
        writeWebStyle(writer) 'write page style
        writer.WriteEndElement() 'close head
        writer.WriteStartElement("body") 'open body
        ' WriteRaw skips the writer's escaping, so the title is passed through htmlText first; a
        ' title "A<B" appears as "A&lt;B".
        writer.WriteRaw("<center><h1>" & htmlText(reportTitle) & "</h1></center>")
        ' getFileName strips the folder and the extension, so the header shows only the base name,
        ' such as "a.b" for "C:\r\a.b.html".
        writeWebHeaderData(writer, getFileName(documentFilePath), deviceString, deviceTime, profileVersion, deepVersion) 'write header
        ' The thickBorder class from writeWebStyle draws a 2-pixel black rule between the header
        ' and the data.
        writer.WriteRaw("<div class='thickBorder'></div>")
        writeWebdata(writer, xmlDoc, includeMeters)
        writer.WriteEndElement() 'close body
        writer.WriteEndElement() 'close html
        writer.WriteEndDocument()
        Finally
            writer.Close()
        End Try
        'display the new page
        Try
            ' Process.Start with a file path opens it in the program associated with .html files.
            Process.Start(documentFilePath) 'open in the browser
        Catch ex As Exception
            ' If opening fails, the HTML file has already been written and closed; the message
            ' gives its path.
            MsgBox("Unable to open local HTML page. Report output saved to:" & Environment.NewLine & documentFilePath, MsgBoxStyle.Exclamation, "Report Display Failed")
        End Try
    End Sub
    ''' <summary>
    ''' Escapes text for markup written through WriteRaw. Values written with WriteString are
    ''' already escaped by the writer and must not also go through this, or they would show escaped
    ''' twice ("&amp;amp;lt;").
    ''' </summary>
    Private Function htmlText(value As String) As String
        Return System.Net.WebUtility.HtmlEncode(value)
    End Function
    ''' <summary>
    ''' Quotes a CSV field only when it holds a comma, a quote, CR or LF, doubling any inner quotes:
    ''' He said "hi", ok becomes "He said ""hi"", ok". Any other value is returned unchanged.
    ''' </summary>
    Private Function csvField(value As String) As String
        If value.Contains(",") OrElse value.Contains("""") OrElse value.Contains(vbCr) OrElse value.Contains(vbLf) Then
            Return """" & value.Replace("""", """""") & """"
        End If
        Return value
    End Function
    ''' <summary>
    ''' Writes the page's embedded stylesheet; the class names it defines (thickBorder, topTable,
    ''' Grid, RowStyle) are the ones used by the header and data markup.
    ''' </summary>
    Private Sub writeWebStyle(w As XmlTextWriter)
        w.WriteStartElement("style")
        w.WriteStartAttribute("type")
        w.WriteString("text/css")
        w.WriteEndAttribute()
        ' WriteString escapes the stylesheet text, and this CSS contains no characters that change
        ' when escaped.
        w.WriteString("Body{font-family: verdana,helvetica,sans-serif;font-size: 8pt; text-align:left;color: #000000;}" & Environment.NewLine &
                      "h1, h2, h3, h4 {color: #333333;}" & Environment.NewLine &
                      "h1 {margin-left:0px; font-family: Tahoma ;font-weight:normal; padding-left:10px;  font-size:20px; height:32px; color:#333333; margin-top:0px; padding-top:5px;}" & Environment.NewLine &
                      "h2 { font-size: 16px; margin-bottom: 5px; }" & Environment.NewLine &
                      "h3 { font-size: 14px; margin-bottom: 5px; }" & Environment.NewLine &
                      "h4 {}" & Environment.NewLine &
                      "p { font-size: 8pt;}" & Environment.NewLine &
                      "div{}" & Environment.NewLine &
                      ".thickBorder{position: relative;width: 100%;height: 2px;background-color: #000000;}" & Environment.NewLine &
                      ".border{position: relative;" & vbTab & "width: 100%;height: 1px;background-color: #000000;}" & Environment.NewLine &
                      "td{}" & Environment.NewLine &
                      ".noPad{padding: 0px;}" & Environment.NewLine &
                      ".Grid { color: #000000; width:100%; font-size:12px;}" & Environment.NewLine &
                      ".HeaderStyle { font-family:Arial; text-transform:uppercase; border-bottom: solid 1px #C0C0C0; font-weight: bold; font-size: 12px; background-color: white;}" & Environment.NewLine &
                      ".HeaderStyle2 { font-family:Arial; text-transform:uppercase; border-bottom: solid 1px #C0C0C0; font-weight: bold; font-size: 12px; background-color: white; color:Black;}" & Environment.NewLine &
                      ".RowStyle { font-weight: normal; font-size: 11px; background-color:White; border-bottom: 1px solid #000000;}" & Environment.NewLine &
                      ".FooterStyle { background-color: #507CD1; color: white; font-weight: bold; }" & Environment.NewLine &
                      ".PagerStyle { background-color: #fbfbfb; text-align: center; }" & Environment.NewLine &
                      ".topTable, .topTable TD {font-size:10pt;}" & vbTab & Environment.NewLine &
                      "" & Environment.NewLine &
                      "")
        w.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Writes the header table as label and value rows: device, file name and date, then either one
    ''' Software row, or Software, Profile and a warning row when a connected version was recorded.
    ''' </summary>
    Private Sub writeWebHeaderData(w As XmlTextWriter, fileName As String, device As String, time As String, version As String, Optional ConnectedVersion As String = "")
        w.WriteStartElement("table")
        w.WriteAttributeString("cellpadding", "3")
        w.WriteAttributeString("class", "topTable")

        w.WriteStartElement("tr")
        w.WriteStartElement("td")
        w.WriteAttributeString("align", "right")
        w.WriteStartElement("strong")
        w.WriteString("Device:")
        w.WriteEndElement()
        w.WriteEndElement()
        w.WriteStartElement("td")
        w.WriteString(device)
        w.WriteEndElement()
        w.WriteEndElement()

        w.WriteStartElement("tr")
        w.WriteStartElement("td")
        w.WriteAttributeString("align", "right")
        w.WriteStartElement("strong")
        w.WriteString("File Name:")
        w.WriteEndElement()
        w.WriteEndElement()
        w.WriteStartElement("td")
        w.WriteString(fileName)
        w.WriteEndElement()
        w.WriteEndElement()

        w.WriteStartElement("tr")
        w.WriteStartElement("td")
        w.WriteAttributeString("align", "right")
        w.WriteStartElement("strong")
        w.WriteString("Date Recorded:")
        w.WriteEndElement()
        w.WriteEndElement()
        w.WriteStartElement("td")
        w.WriteString(time)
        w.WriteEndElement()
        w.WriteEndElement()

        ' ConnectedVersion is non-empty only for reports saved during a version mismatch;
        ' runWebReport passes " " when the attribute was present but empty.
        If Not ConnectedVersion = "" Then
            w.WriteStartElement("tr")
            w.WriteStartElement("td")
            w.WriteAttributeString("align", "right")
            w.WriteStartElement("strong")
            w.WriteString("Software:")
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteStartElement("td")
            ' In the mismatch case, Software shows the connected device's version and Profile
            ' shows the version recorded as "software".
            w.WriteString(ConnectedVersion)
            w.WriteEndElement()
            w.WriteEndElement()

            w.WriteStartElement("tr")
            w.WriteStartElement("td")
            w.WriteAttributeString("align", "right")
            w.WriteStartElement("strong")
            w.WriteString("Profile:")
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteStartElement("td")
            w.WriteString(version)
            w.WriteEndElement()
            w.WriteEndElement()

            Dim mismatchDisplay As String = ""
            ' A single space means the connected version was not known, so the warning is softened
            ' to "may not match".
            If ConnectedVersion = " " Then
                mismatchDisplay = "*selected profile may not match device software"
            Else
                mismatchDisplay = "*selected profile does not match device software"
            End If

            w.WriteStartElement("tr")
            w.WriteStartElement("td")
            ' The empty first cell keeps the warning under the value column rather than the label
            ' column.
            w.WriteString("")
            w.WriteEndElement()
            w.WriteStartElement("td")
            w.WriteString(mismatchDisplay)
            w.WriteEndElement()
            w.WriteEndElement()
        Else
            ' With no recorded mismatch, one Software row shows the version shared by profile and
            ' device.
            w.WriteStartElement("tr")
            w.WriteStartElement("td")
            w.WriteAttributeString("align", "right")
            w.WriteStartElement("strong")
            w.WriteString("Software:")
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteStartElement("td")
            w.WriteString(version)
            w.WriteEndElement()
            w.WriteEndElement()
        End If

        w.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Writes the three HTML data sections in turn: a single table of settings and meters, then the
    ''' fault log, then the event log. The fault log's detected shape also chooses the event log
    ''' columns.
    ''' </summary>
    Private Sub writeWebdata(w As XmlTextWriter, source As XmlDocument, includeMeters As Boolean)
        Dim dataNodes As XmlNodeList = source.SelectNodes("//Data") 'all data entries
        ' When any Highlight element exists anywhere in the file, highlighting follows only those
        ' markers. Otherwise a cell is highlighted when its default is non-empty and differs from
        ' the current value: current "50" with default "60" is yellow, and a meter with default ""
        ' never is.
        Dim defaultsFound As Boolean = Not (source.SelectSingleNode("//Highlight") Is Nothing)
        Dim tabName As String = ""
        ' One table is opened with raw markup for all pages; each new page adds a spacer row, a
        ' bold page name and a column header row inside it.
        w.WriteRaw(Environment.NewLine & "<table class='Grid' cellspacing='0' cellpadding='4' border='0' style='width:100%;border-collapse:collapse;'>" & Environment.NewLine)
        Dim skip As Boolean = False
        For Each de As XmlNode In dataNodes
            ' A new section starts whenever TabName differs from the previous row, so rows of one
            ' page must be consecutive, as saveReport writes them, or the heading repeats.
            If Not tabName = de("TabName").InnerText Then 'new tab
                ' Only the first row of a page decides whether it is a meter page, by its empty
                ' DefaultValue; the resulting skip value then applies to every row until the page
                ' changes.
                If de("DefaultValue").InnerText = "" Then
                    If includeMeters Then 'so we can make sure user wants a meter export
                        w.WriteRaw("<tr><td colspan='5'></td></tr><tr><td colspan='5'><strong>" & htmlText(de("TabName").InnerText) & "</strong></td></tr>")
                        w.WriteRaw("<tr bgcolor='silver'><th align='left' scope='col'>Group</th><th align='left' scope='col'>Description</th><th align='left' scope='col'>Value</th><th align='left' scope='col'></th><th align='left' scope='col'>Register</th></tr>")
                    End If
                    ' Meter pages are skipped when includeMeters is False; a parameter page always
                    ' resets skip to False.
                    skip = Not includeMeters
                Else
                    w.WriteRaw("<tr><td colspan='5'></td></tr><tr><td colspan='5'><strong>" & htmlText(de("TabName").InnerText) & "</strong></td></tr>")
                    w.WriteRaw("<tr bgcolor='silver'><th align='left' scope='col'>Group</th><th align='left' scope='col'>Description</th><th align='left' scope='col'>Value</th><th align='left' scope='col'>Default</th><th align='left' scope='col'>Register</th></tr>")
                    skip = False
                End If
                tabName = de("TabName").InnerText
            End If
            If Not skip Then
                w.WriteStartElement("tr")
                w.WriteStartAttribute("class")
                w.WriteString("RowStyle")
                w.WriteEndAttribute()

                w.WriteStartElement("td")
                ' Cell values go through WriteString, which escapes them, so they are not passed
                ' through htmlText.
                w.WriteString(de("Group").InnerText)
                w.WriteEndElement()

                w.WriteStartElement("td")
                w.WriteString(de("Description").InnerText)
                w.WriteEndElement()

                w.WriteStartElement("td")
                If defaultsFound Then
                    If Not de("Highlight") Is Nothing Then
                        w.WriteStartAttribute("bgcolor")
                        w.WriteString("#FFFF00")
                        w.WriteEndAttribute()
                    End If
                Else
                    If Not (de("DefaultValue").InnerText = "" OrElse de("DefaultValue").InnerText = de("CurrentValue").InnerText) Then
                        w.WriteStartAttribute("bgcolor")
                        w.WriteString("#FFFF00")
                        w.WriteEndAttribute()
                    End If
                End If
                ' The bgcolor attribute has to be written before this text, because attributes can
                ' only be added while the td start tag is still open.
                w.WriteString(de("CurrentValue").InnerText)
                w.WriteEndElement()

                w.WriteStartElement("td")
                ' Meter rows show an empty Default cell, since their DefaultValue is "".
                w.WriteString(de("DefaultValue").InnerText)
                w.WriteEndElement()

                w.WriteStartElement("td")
                w.WriteString(de("Register").InnerText)
                w.WriteEndElement()

                w.WriteEndElement()
                w.WriteRaw(Environment.NewLine)
            End If
        Next
        ' The writer does not track tags written with WriteRaw, so this closing tag must match the
        ' raw opening tag above by hand.
        w.WriteRaw("</table>") 'close pervious table

        '
        'Print the fault log
        '
        dataNodes = source.SelectNodes("//FaultData")
        ' These flags are declared outside the fault block because the event log reuses them; with
        ' no FaultData both stay False and the event log shows four columns.
        Dim groundFault As Boolean = False
        Dim SepFault As Boolean = False
        If dataNodes.Count > 0 Then
            'determine which type of fault log data to use
            Dim logType As FormInterface.faultLogType = FormInterface.faultLogType.standard
            Dim deviceInfo As XmlNode = source.SelectSingleNode("//DeviceSettings")
            Dim profileVersion As String = deviceInfo.Attributes("software").InnerText
            'get the stored fault Format if it exists
            If Not deviceInfo.Attributes("faultFormat") Is Nothing Then
                ' The comparison is in upper case, so "groundFault" as written by saveReport
                ' matches "GROUNDFAULT".
                Dim format As String = deviceInfo.Attributes("faultFormat").InnerText.ToUpper
                If format = "SEP" Then
                    logType = FormInterface.faultLogType.SEP
                ElseIf format = "GROUNDFAULT" Then
                    logType = FormInterface.faultLogType.groundFault
                ElseIf format = "STANDARD" Then
                    logType = FormInterface.faultLogType.standard
                Else
                    logType = FormInterface.faultLogType.unknown
                End If
            End If
            ' An unrecognised faultFormat leaves out the whole fault section, heading included.
            If logType = FormInterface.faultLogType.unknown Then
            Else 'if not flagged, figure out the format of the fault log
                w.WriteRaw("<h2>Fault Log</h2>" & Environment.NewLine & "<table class='Grid' cellspacing='0' cellpadding='4' border='0' style='width:100%;border-collapse:collapse;text-align: center;'>")
                ' Only the first FaultData decides the shape of the whole log.
                Dim sampleNode As XmlNode = source.SelectSingleNode("//FaultData")
                ' Every FaultData written by writeFaultPage contains FaultCode, so such files take
                ' the groundFault branch; SepFault is set only when FaultCode is absent and
                ' SystemState is numeric.
                If sampleNode.Item("FaultCode") Is Nothing Then
                    If IsNumeric(sampleNode.Item("SystemState").InnerText) Then SepFault = True 'if no state description key and the key is numeric, it's a SEP fault log
                Else
                    groundFault = True 'ground faults have fault codes
                End If
                w.WriteRaw("<tr bgcolor='silver'><th scope='col'>#</th><th scope='col'>Fault</th>") 'first row and columns
                ' The Code column appears only for the two detected shapes, and each row below
                ' adds its code cell under the same condition, so header and rows line up.
                If groundFault Or SepFault Then w.WriteRaw("<th scope='col'>Code</th>") 'code row
                w.WriteRaw("<th scope='col'>System State</th>")
                ' The remaining headers depend on the recorded layout, not on the detected flags.
                Select Case logType 'write the rest of the columns
                    Case FormInterface.faultLogType.standard
                        w.WriteRaw("<th scope='col'>Currents:<br/>L1<br/>L2<br/>L3</th><th scope='col'>Voltages:<br/>L1-L2<br/>L2-L3<br/>L3-L1</th><th scope='col'>Kilowatts</th><th scope='col'>Frequency</th><th scope='col'>Run Time</th><th scope='col'>OL Class:<br/>Run<br/>Ramp</th>")
                    Case FormInterface.faultLogType.groundFault
                        w.WriteRaw("<th scope='col'>Currents:<br/>L1<br/>L2<br/>L3</th><th scope='col'>Voltages:<br/>L1-L2<br/>L2-L3<br/>L3-L1</th><th scope='col'>Kilowatts</th><th scope='col'>Frequency</th><th scope='col'>Ground Fault<br/>Current</th><th scope='col'>OL Class:<br/>Run<br/>Ramp</th>")
                    Case FormInterface.faultLogType.SEP
                        w.WriteRaw("<th scope='col'>Field<br/>Current</th><th scope='col'>Voltages:<br/>L1-L2<br/>L2-L3<br/>L3-L1</th><th scope='col'>Frequency</th><th scope='col'>Slip</th><th scope='col'>Run Time</th>")
                End Select
                w.WriteRaw("</tr>" & Environment.NewLine)
                For Each fault As XmlNode In dataNodes 'for each fault log listed in the xml file
                    ' These values are later written with WriteRaw, so each is escaped here.
                    ' SystemState, the currents, the voltages, Kilowatts, Frequency and both
                    ' classes must exist, or Item returns Nothing and InnerText throws.
                    Dim state As String = htmlText(fault.Item("SystemState").InnerText)
                    Dim L1A As String = htmlText(fault.Item("L1I").InnerText)
                    Dim L2A As String = htmlText(fault.Item("L2I").InnerText)
                    Dim L3A As String = htmlText(fault.Item("L3I").InnerText)
                    Dim L12V As String = htmlText(fault.Item("L1V").InnerText)
                    Dim L23V As String = htmlText(fault.Item("L2V").InnerText)
                    Dim L31V As String = htmlText(fault.Item("L3V").InnerText)
                    Dim kW As String = htmlText(fault.Item("Kilowatts").InnerText)
                    Dim Hz As String = htmlText(fault.Item("Frequency").InnerText)
                    Dim runClass As String = htmlText(fault.Item("RunClass").InnerText)
                    Dim rampClass As String = htmlText(fault.Item("RampClass").InnerText)
                    ' FaultCode, RunTime, GroundFaultCurrent and Slip are optional and become ""
                    ' when missing.
                    Dim faultCode As String = ""
                    If Not fault.Item("FaultCode") Is Nothing Then
                        faultCode = htmlText(fault.Item("FaultCode").InnerText)
                    End If
                    Dim runTime As String = ""
                    If Not fault.Item("RunTime") Is Nothing Then
                        runTime = htmlText(fault.Item("RunTime").InnerText)
                    End If
                    Dim groundFaultCurrent As String = ""
                    If Not fault.Item("GroundFaultCurrent") Is Nothing Then
                        groundFaultCurrent = htmlText(fault.Item("GroundFaultCurrent").InnerText)
                    End If
                    Dim slip As String = ""
                    If Not fault.Item("Slip") Is Nothing Then
                        slip = htmlText(fault.Item("Slip").InnerText)
                    End If
                    Select Case logType
                        Case FormInterface.faultLogType.standard
                            ' For the SEP shape every value moves one column to the left:
                            ' SystemState fills the code column, each field takes the next one's
                            ' value, and the ramp class shows "-". A row with state "12" and first
                            ' current "Running" shows code "12" and state "Running".
                            If SepFault Then
                                faultCode = state
                                state = L1A
                                L1A = L2A
                                L2A = L3A
                                L3A = L12V
                                L12V = L23V
                                L23V = L31V
                                L31V = kW
                                kW = Hz
                                Hz = runTime
                                runTime = runClass
                                runClass = rampClass
                                rampClass = "-"
                            End If
                            ' Fault number and text are escaped here because they are read
                            ' directly from the node rather than from the escaped locals.
                            w.WriteRaw("<tr class='RowStyle'>")
                            w.WriteRaw("<td>" & htmlText(fault.Item("FaultNum").InnerText) & "</td>")
                            w.WriteRaw("<td>" & htmlText(fault.Item("Fault").InnerText) & "</td>")
                            If SepFault OrElse groundFault Then
                                w.WriteRaw("<td>" & faultCode & "</td>")
                            End If
                            w.WriteRaw("<td>" & state & "</td>")
                            w.WriteRaw("<td>" & L1A & "<br/>" & L2A & "<br/>" & L3A & "</td>")
                            w.WriteRaw("<td>" & L12V & "<br/>" & L23V & "<br/>" & L31V & "</td>")
                            w.WriteRaw("<td>" & kW & "</td>")
                            w.WriteRaw("<td>" & Hz & "</td>")
                            w.WriteRaw("<td>" & runTime & "</td>")
                            w.WriteRaw("<td>" & runClass & "<br/>" & rampClass & "</td>")
                            w.WriteRaw("</tr>" & Environment.NewLine)
                        Case FormInterface.faultLogType.groundFault
                            ' The same left shift as the standard layout, except that the ground
                            ' fault current column takes the run class value in place of run time.
                            If SepFault Then
                                faultCode = state
                                state = L1A
                                L1A = L2A
                                L2A = L3A
                                L3A = L12V
                                L12V = L23V
                                L23V = L31V
                                L31V = kW
                                kW = Hz
                                Hz = groundFaultCurrent
                                groundFaultCurrent = runClass
                                runClass = rampClass
                                rampClass = "-"
                            End If
                            w.WriteRaw("<tr class='RowStyle'>")
                            w.WriteRaw("<td>" & htmlText(fault.Item("FaultNum").InnerText) & "</td>")
                            w.WriteRaw("<td>" & htmlText(fault.Item("Fault").InnerText) & "</td>")
                            If SepFault Or groundFault Then
                                w.WriteRaw("<td>" & faultCode & "</td>")
                            End If
                            w.WriteRaw("<td>" & state & "</td>")
                            w.WriteRaw("<td>" & L1A & "<br/>" & L2A & "<br/>" & L3A & "</td>")
                            w.WriteRaw("<td>" & L12V & "<br/>" & L23V & "<br/>" & L31V & "</td>")
                            w.WriteRaw("<td>" & kW & "</td>")
                            w.WriteRaw("<td>" & Hz & "</td>")
                            w.WriteRaw("<td>" & groundFaultCurrent & "</td>")
                            w.WriteRaw("<td>" & runClass & "<br/>" & rampClass & "</td>")
                            w.WriteRaw("</tr>" & Environment.NewLine)
                        Case FormInterface.faultLogType.SEP
                            ' In the SEP layout the first current fills the field current column,
                            ' and slip and run time come from their own elements with no shifting.
                            w.WriteRaw("<tr class='RowStyle'>")
                            w.WriteRaw("<td>" & htmlText(fault.Item("FaultNum").InnerText) & "</td>") 'rowNumber
                            w.WriteRaw("<td>" & htmlText(fault.Item("Fault").InnerText) & "</td>") 'fault description
                            If SepFault OrElse groundFault Then
                                w.WriteRaw("<td>" & faultCode & "</td>")
                            End If
                            w.WriteRaw("<td>" & state & "</td>")
                            w.WriteRaw("<td>" & L1A & "</td>")
                            w.WriteRaw("<td>" & L12V & "<br/>" & L23V & "<br/>" & L31V & "</td>")
                            w.WriteRaw("<td>" & Hz & "</td>")
                            w.WriteRaw("<td>" & slip & "</td>")
                            w.WriteRaw("<td>" & runTime & "</td>")
                            w.WriteRaw("<td>" & runClass & "<br/>" & rampClass & "</td>")
                            w.WriteRaw("</tr>" & Environment.NewLine)
                    End Select
                Next
                w.WriteRaw("</table>")
            End If
        End If
        '
        'Print the Event log
        '
        dataNodes = source.SelectNodes("//EventData")
        If dataNodes.Count > 0 Then
            ' The event table is opened with raw markup and closed with a matching raw tag after
            ' the loop.
            w.WriteRaw("<br/><h2>Event Log</h2>" & Environment.NewLine & "<table class='Grid' cellspacing='0' cellpadding='4' border='0' style='width:100%;border-collapse:collapse;'>")
            ' The Code column is shown only when the fault log showed one, so both logs use the
            ' same set of columns.
            If groundFault Or SepFault Then
                w.WriteRaw("<tr bgcolor='silver'><th align='left' scope='col'>#</th><th align='left' scope='col'>Event</th><th align='left' scope='col'>Code</th><th align='left' scope='col'>System State</th><th align='left' scope='col'>Time</th></tr>")
            Else
                w.WriteRaw("<tr bgcolor='silver'><th align='left' scope='col'>#</th><th align='left' scope='col'>Event</th><th align='left' scope='col'>System State</th><th align='left' scope='col'>Time</th></tr>")
            End If
            For Each eventNode As XmlNode In dataNodes
                Dim code As String = ""
                Dim state As String = eventNode.Item("SystemState").InnerText
                Dim time As String = eventNode.Item("TimeStamp").InnerText
                ' For ground fault reports the code comes from EventCode. For the SEP shape the
                ' fields move left instead: SystemState becomes the code, TimeStamp becomes the
                ' state, and time shows "-".
                If groundFault Then
                    code = eventNode.Item("EventCode").InnerText
                ElseIf SepFault Then
                    code = state
                    state = time
                    time = "-"
                End If
                w.WriteStartElement("tr")
                w.WriteStartAttribute("class")
                w.WriteString("RowStyle")
                w.WriteEndAttribute()

                w.WriteStartElement("td")
                w.WriteString(eventNode.Item("EventNum").InnerText)
                w.WriteEndElement()

                w.WriteStartElement("td")
                ' Events flagged IsFault = "y" get a light pink Event cell, matching how they were
                ' coloured in the application's list.
                If Not eventNode.Item("IsFault") Is Nothing AndAlso eventNode.Item("IsFault").InnerText = "y" Then
                    w.WriteStartAttribute("bgcolor")
                    w.WriteString("#FFB6C1")
                    w.WriteEndAttribute()
                End If
                ' Event text is written with WriteString, which escapes it.
                w.WriteString(eventNode.Item("Event").InnerText)
                w.WriteEndElement()
                If groundFault OrElse SepFault Then
                    w.WriteStartElement("td")
                    w.WriteString(code)
                    w.WriteEndElement()
                End If
                w.WriteStartElement("td")
                w.WriteString(state)
                w.WriteEndElement()
                w.WriteStartElement("td")
                w.WriteString(time)
                w.WriteEndElement()

                w.WriteEndElement()
                w.WriteRaw(Environment.NewLine)
            Next
            w.WriteRaw("</table>")
        End If
    End Sub
    Public Sub importParameters(deviceString As String)
        ' The import writes to device registers, so it stops before showing any dialog when no
        ' device is connected.
        If Not device.IsConnected Then
            MsgBox("Disconnected: Connect to a device to import values", MsgBoxStyle.Exclamation, "Disconnected")
            Exit Sub
        End If
        ' The dialog starts in the same per-device reports folder that saveReport writes to.
        Dim dataFolderPath As String = AppDataFolder & "\reports\" & deviceString
        If Not IO.Directory.Exists(dataFolderPath) Then
            IO.Directory.CreateDirectory(dataFolderPath)
        End If
        Dim dlg As New OpenFileDialog()
        dlg.InitialDirectory = dataFolderPath
        dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
        dlg.FilterIndex = 0
        dlg.Multiselect = False
        Try
            If dlg.ShowDialog() = DialogResult.OK Then
                ' Any exception from the import is caught here and shown in a message. Registers
                ' written before the failure keep their new values.
                performImport(dlg.FileName)
            End If
        Catch ex As Exception
            MsgBox("Failed to import" & Environment.NewLine & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation, "Import Error")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Setting values of a saved report back to the connected device. It checks the
    ''' versions first, then handles each parameter row whose register exists in allTags. Exceptions
    ''' are not caught here and reach the caller.
    ''' </summary>
    Public Sub performImport(filePath As String)
        Dim xmlDoc As New XmlDocument()
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(filePath)
        'first check the version numbers
        Dim profileVersion As String = xmlDoc.SelectSingleNode("//DeviceSettings/@software").InnerText
        Dim connectedVersion As String = getVersion()
        ' Versions are compared as exact strings, and any difference asks for confirmation.
        If Not profileVersion = connectedVersion Then
            ' OK carries on; Cancel exits before any register is written.
            If Not (MsgBoxResult.Cancel = MsgBox("Parameters may not match between versions. OverWrite anyway?" & Environment.NewLine & Environment.NewLine & "Report File Version: " & profileVersion & Environment.NewLine & "Connected Version: " & connectedVersion, MsgBoxStyle.OkCancel, "Device Version Mismatch")) Then
            Else
                Exit Sub
            End If
        End If

        'import value data
        Dim dataNodes As XmlNodeList = xmlDoc.SelectNodes("//Data[DefaultValue!='']") 'get value cell nodes
        ' Only rows with a non-empty DefaultValue are taken, which excludes the meter rows
        ' saveReport wrote.
        For Each dataNode As XmlNode In dataNodes
            Dim register As String = dataNode.Item("Register").InnerText 'which register?
            ' Example: "12.3" becomes "12.4", and a register with no dot is used as it is. Only
            ' the first two dot-separated parts are kept, and a non-numeric bit part makes CInt
            ' throw, which ends the import.
            If register.Contains(".") Then register = register.Split("."c)(0) & "." & (CInt(register.Split("."c)(1)) + 1) 'the file holds the displayed bit, one lower than the stored one
            ' Registers not present in the loaded profile are passed over without any message.
            If allTags.ContainsKey(register) Then 'does is exist in the profile?
                Dim bcview As bcViewItem = allTags(register) 'grab it from the dictionary of tag names
                Dim t As Tag = bcview.Tag
                Dim setting As String = dataNode.Item("Setting").InnerText 'what is the setting heading?
                'if the "setting node" reflects a division from the current value (they were different), and there is a setting... write a new value to the register
                If (Not bcview.SubItems(2).Text = dataNode.Item("CurrentValue").InnerText) And (setting <> "") Then
                    If setting.Contains(",") Then 'if there is a "Comma", treat it as a value array
                        ' The split gives one string per element, in the same order writeDataPage
                        ' joined them.
                        Dim valArray() As String = setting.Split(",")
                        ' An array is written only when its element count equals the tag's length;
                        ' a mismatch is skipped without a message.
                        If valArray.Length = t.Length Then
                            Module_ingear.WriteRegister(t, valArray, False)
                        Else
                            'arrays do not match in length
                        End If
                    Else 'if no comma -> single value
                        Module_ingear.WriteRegister(t, setting, False)
                    End If
                End If
            Else 'or if the tag is not in the current profile-DNE
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rejoins every dot-separated piece except the last and appends the new extension, so
    ''' everything after the last dot anywhere in the path is replaced: "C:\a.b\r.xml" becomes
    ''' "C:\a.b\r.html". A path with no dot gives just the extension.
    ''' </summary>
    Private Function makeNewFileName(xmlstring As String, extension As String) As String

        Dim filePieces() As String = xmlstring.Split(".")
        Dim outString As String = ""
        Dim counter As Integer = 0
        Do While counter < filePieces.Length - 1
            outString += filePieces(counter) & "."
            counter += 1
        Loop
        outString += extension
        Return outString
    End Function
    ''' <summary>
    ''' Takes the last segment after "\" or "/" and removes the text after its last dot:
    ''' "C:\r\a.b.xml" gives "a.b". A name with no dot gives "", because the loop runs from 0 to -1.
    ''' </summary>
    Private Function getFileName(path As String) As String
        Dim slashNodes() As String = path.Split("\"c, "/"c)
        Dim pieces() As String = Split(slashNodes(slashNodes.Length - 1), ".")
        Dim filename As String = ""
        For index As Integer = 0 To pieces.Count - 2 'not the extencsion
            filename += pieces(index)
            ' A dot is added back only between kept pieces, never after the last one.
            If index < pieces.Count - 2 Then
                filename += "."
            End If
        Next
        Return filename
    End Function

    ''' <summary>
    ''' Exports a saved XML report as CSV into a CSV subfolder of the per-device reports folder; a
    ''' non-empty sourceFile skips the dialog.
    ''' </summary>
    Public Sub exportReport(deviceString As String, reportTitle As String, includeMeters As Boolean, Optional sourceFile As String = "")
        Dim folderpath As String = AppDataFolder & "\reports\" & deviceString
        If Not IO.Directory.Exists(folderpath) Then
            IO.Directory.CreateDirectory(folderpath)
        End If
        Dim dlg As New OpenFileDialog()
        dlg.InitialDirectory = folderpath
        dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
        dlg.FilterIndex = 0
        dlg.Multiselect = False
        Try
            ' OrElse short-circuits, so the dialog is not shown when sourceFile is given.
            If sourceFile <> "" OrElse dlg.ShowDialog() = DialogResult.OK Then 'a given file skips the dialog
                ' The CSV subfolder is added and created only after a source file has been chosen.
                folderpath += "\CSV"
                If Not IO.Directory.Exists(folderpath) Then
                    IO.Directory.CreateDirectory(folderpath)
                End If
                ' The given sourceFile takes priority; otherwise the file picked in the dialog is
                ' used.
                exportReportCsv(If(sourceFile = "", dlg.FileName, sourceFile), folderpath, deviceString, reportTitle, includeMeters)
            End If
        Catch ex As Exception
            MsgBox("Failed to export" & Environment.NewLine & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation, "Report Error")
        End Try
    End Sub
    ''' <summary>
    ''' Writes one CSV with a parameter section, an optional meter section, and event and fault
    ''' sections when those exist. Rows are told apart by whether a Data element has a Setting
    ''' child, which saveReport writes only for parameters.
    ''' </summary>
    Public Sub exportReportCsv(sourceFile As String, destination As String, deviceString As String, reportTitle As String, includeMeters As Boolean)
        Dim xmlDoc As New XmlDocument()
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(sourceFile)
        ' //Data[Setting] matches parameter rows, and //Data[not(Setting)] matches meter rows.
        Dim dataParameters As XmlNodeList = xmlDoc.SelectNodes("//Data[Setting]")
        Dim dataMeters As XmlNodeList = xmlDoc.SelectNodes("//Data[not(Setting)]")
        Dim dataEvents As XmlNodeList = xmlDoc.SelectNodes("//EventData")
        Dim dataFaults As XmlNodeList = xmlDoc.SelectNodes("//FaultData")


        ' As in runWebReport, a title and device name stored in the file override the arguments.
        Dim title As XmlNode = xmlDoc.SelectSingleNode("//Title")
        Dim dataDevice As XmlNode = xmlDoc.SelectSingleNode("//DeviceName")
        If Not title Is Nothing Then
            reportTitle = title.InnerText
        End If
        If Not dataDevice Is Nothing Then
            deviceString = dataDevice.InnerText
        End If

        ' The CSV takes the source's base name in the destination folder and overwrites any
        ' earlier export of the same report.
        Dim dataFilePath As String = destination & "\" & getFileName(sourceFile) & ".csv"
        Dim documentFile As New IO.StreamWriter(dataFilePath)
        Try
        Dim line As String = ""
        ' Rows are padded with " ," fillers to fourteen fields, the width of the fault header, so
        ' every section lines up in a spreadsheet.
        documentFile.WriteLine(deviceString & " , , , , , , , , , , , , , ")
        documentFile.WriteLine(reportTitle & ", , , , , , , , , , , , , ")
        documentFile.WriteLine("Parameters, , , , , , , , , , , , , ")
        documentFile.WriteLine("PAGE,GROUP,NAME,VALUE,DEFAULT,REGISTER, , , , , , , , ")
        For Each dataParameter As XmlNode In dataParameters
            ' Parameter fields go through csvField, so commas or quotes in names and values stay
            ' inside one cell.
            line = csvField(dataParameter.Item("TabName").InnerText) & ","
            line += csvField(dataParameter.Item("Group").InnerText) & ","
            line += csvField(dataParameter.Item("Description").InnerText) & ","
            line += csvField(dataParameter.Item("CurrentValue").InnerText) & ","
            line += csvField(dataParameter.Item("DefaultValue").InnerText) & ","
            line += csvField(dataParameter.Item("Register").InnerText) & ", , , , , , , , "
            documentFile.WriteLine(line)
        Next
        If includeMeters Then
            documentFile.WriteLine("Meters, , , , , , , , , , , , , ")
            documentFile.WriteLine("PAGE,GROUP,NAME,VALUE, ,REGISTER, , , , , , , , ")
            For Each dataMeter As XmlNode In dataMeters
                ' A meter page name containing a comma is replaced by a blank field instead of
                ' being quoted.
                If dataMeter.Item("TabName").InnerText.Contains(",") Then
                    line = " ,"
                Else
                    line = dataMeter.Item("TabName").InnerText & ","
                End If
                line += csvField(dataMeter.Item("Group").InnerText) & ","
                line += csvField(dataMeter.Item("Description").InnerText) & ","
                line += csvField(dataMeter.Item("CurrentValue").InnerText) & ","
                ' The default column stays blank for meters, matching their empty DefaultValue.
                line += " ,"
                line += dataMeter.Item("Register").InnerText & ", , , , , , , , "
                documentFile.WriteLine(line)
            Next
        End If
        If dataEvents.Count > 0 Then
            documentFile.WriteLine("Events, , , , , , , , , , , , , ")
            documentFile.WriteLine("NUMBER,EVENT,STATE,TIME, , , , , , , , , , ")
            For Each dataEvent As XmlNode In dataEvents
                ' Event fields are written as they are, in four columns; EventCode and IsFault are
                ' not exported.
                line = dataEvent.Item("EventNum").InnerText & ","
                line += dataEvent.Item("Event").InnerText & ","
                line += dataEvent.Item("SystemState").InnerText & ","
                line += dataEvent.Item("TimeStamp").InnerText & ", , , , , , , , , , "
                documentFile.WriteLine(line)
            Next
        End If
        If dataFaults.Count > 0 Then
            documentFile.WriteLine("Faults, , , , , , , , , , , , , ")
            ' The fault header has fourteen names. FaultCode, GroundFaultCurrent and Slip are not
            ' exported, and RunTime must exist in every FaultData.
            documentFile.WriteLine("NUMBER,FAULT,STATE,I1,I2,I3,V1,V2,V3,kW,Hz,RUN TIME,RUN CLASS,RAMP CLASS")
            For Each datafault As XmlNode In dataFaults
                line = datafault.Item("FaultNum").InnerText & ","
                line += datafault.Item("Fault").InnerText & ","
                line += datafault.Item("SystemState").InnerText & ","
                line += datafault.Item("L1I").InnerText & ","
                line += datafault.Item("L2I").InnerText & ","
                line += datafault.Item("L3I").InnerText & ","
                line += datafault.Item("L1V").InnerText & ","
                line += datafault.Item("L2V").InnerText & ","
                line += datafault.Item("L3V").InnerText & ","
                line += datafault.Item("Kilowatts").InnerText & ","
                line += datafault.Item("Frequency").InnerText & ","
                line += datafault.Item("RunTime").InnerText & ","
                line += datafault.Item("RunClass").InnerText & ","
                line += datafault.Item("RampClass").InnerText
                documentFile.WriteLine(line)
            Next
        End If
        Finally
            ' Closing in Finally releases the CSV file even when a missing element throws part way
            ' through.
            documentFile.Close()
        End Try
        Try
            ' Process.Start with a folder path opens that folder in the shell, showing the new CSV
            ' among the others.
            Process.Start(destination)
        Catch ex As Exception
            MsgBox("Unable to open local HTML page. Report output saved to:" & Environment.NewLine & dataFilePath, MsgBoxStyle.Exclamation, "Report Display Failed")
        End Try
    End Sub
    'program to output files for text list loads on an HMI screen
    'at present, C:\test file path is hard coded
    Sub saveToHMIText(f As FormInterface)
        ' Both the page list files and the per-register files are written to this one folder.
        Dim folderPath As String = "C:\test"
        If Not IO.Directory.Exists(folderPath) Then
            IO.Directory.CreateDirectory(folderPath)
        End If
        ' Only parameter pages 1 to 4 are written, each to a file named after its upper-cased tab
        ' text.
        For pages As Integer = 1 To 4
            Dim currnetTab As ListView = f.getListView(pages, 0)
            Dim currntTabName As String = currnetTab.Parent.Text.ToUpper
            Dim pageWrite As StreamWriter
            ' "I/O" contains a path separator, so it is written as IO.txt and RecipeVar IO.
            If currntTabName.Equals("I/O") Then
                pageWrite = New StreamWriter(folderPath & "\IO.txt", False)
                pageWrite.WriteLine("RecipeVar := IO")
            Else
                pageWrite = New StreamWriter(folderPath & "\" & currntTabName & ".txt", False)
                pageWrite.WriteLine("RecipeVar := " & currntTabName)
            End If
            ' The item count is written first so the consumer knows how many numbered entries
            ' follow.
            pageWrite.WriteLine("loadStrCOUNTERMax := " & currnetTab.Items.Count)
            Dim count As Integer = 0
            For Each item As bcViewItem In currnetTab.Items
                Dim strNum As String
                ' Item numbers are padded to two digits: 7 gives "07" and 12 gives "12"; 100 and
                ' above keep three digits.
                If count < 10 Then
                    strNum = "0" & count
                Else
                    strNum = "" & count
                End If
                Dim desc As String = item.SubItems(1).Text
                ' Column 4 supplies the register, which also names the per-parameter file, so two
                ' items with the same register text write the same file.
                Dim register As String = item.SubItems(4).Text
                pageWrite.WriteLine("")
                pageWrite.WriteLine("Parameter" & count & " := " & currntTabName & "-" & strNum)
                pageWrite.WriteLine("Description" & count & " := " & desc)
                pageWrite.WriteLine("Register" & count & " := " & register)
                ' Each register file is opened with append False and replaced on every run.
                Dim paramFile As New StreamWriter(folderPath & "\" & register & ".txt", False) 'new file for register
                Dim format As String = ""
                Dim locking As String = ""
                ' Lock "0" gives locking "Yes" and "1" gives "No", with format taken from the
                ' scale unless the item has an enum key. Lock 2 gives format "Locked"; any other
                ' value leaves both empty.
                Select Case item.lock
                    Case "0"
                        If item.enumKey.Equals("0") Then
                            format = item.scale
                        Else
                            format = "Enum"
                        End If
                        locking = "Yes"
                    Case "1"
                        If item.enumKey.Equals("0") Then
                            format = item.scale
                        Else
                            format = "Enum"
                        End If
                        locking = "No"
                    Case 2
                        format = "Locked"
                        locking = "No"
                End Select
                paramFile.WriteLine("selectedFormat := " & format)
                paramFile.WriteLine("RecipeVar := " & register)
                ' Items without an enum key get range, default, adjust and unit lines. Enum items
                ' get their default looked up by index in the enum list, plus one numbered line
                ' for each option.
                If item.enumKey = 0 Then
                    paramFile.WriteLine("selectedminRange := " & item.min)
                    paramFile.WriteLine("selectedmaxRange := " & item.max)
                    paramFile.WriteLine("selectedDefault := " & getValue(item, item.def, False))
                    paramFile.WriteLine("selectedAdjust := " & item.lock)
                    paramFile.WriteLine("selectedUnit := " & item.unit)
                Else
                    Dim enumList() As String = getEnumList(item.enumKey)
                    paramFile.WriteLine("selectedDefault := " & enumList(item.def))
                    For index As Integer = 0 To enumList.Length - 1
                        ' Enum entries are padded like the item numbers: index 3 gives
                        ' "selectedEnum03 := 3: ...".
                        If index < 10 Then
                            paramFile.WriteLine("selectedEnum0" & index & " := " & index & ": " & enumList(index))
                        Else
                            paramFile.WriteLine("selectedEnum" & index & " := " & index & ": " & enumList(index))
                        End If
                    Next
                    paramFile.WriteLine("selectedAdjust := " & item.lock)
                End If
                ' Each register file is closed before the next item, and the page file is closed
                ' after its last item.
                paramFile.Close()
                count += 1
            Next
            pageWrite.Close()
        Next
    End Sub

    ''' <summary>
    ''' Values are the device index used everywhere (getDeviceFullString).
    ''' </summary>
    Public Enum deviceType
        mVDV = 0
        mVSS = 1
        srSS = 2
        SGDV = 3
        st = 4
    End Enum

    ''' <summary>
    ''' -1 means the current device from getDevice. An index with no matching case returns "", and
    ''' indexes 1 and 2 share one title.
    ''' </summary>
    Public Function getDeviceReportTitle(Optional device As Integer = -1) As String
        If device = -1 Then
            device = getDevice()
        End If
        Select Case device
            Case deviceType.mVDV
                Return "Beldanix Medium Voltage Drive Settings"
            Case deviceType.mVSS
                Return "Beldanix Soft Starter Settings and Events"
            Case deviceType.srSS
                Return "Beldanix Soft Starter Settings and Events"
            Case deviceType.SGDV
                Return "Beldanix SG Drive Settings"
            Case deviceType.st
                Return "Synchronous Transfer PLC Settings"
            Case Else
                Return ""
        End Select
    End Function
End Module
