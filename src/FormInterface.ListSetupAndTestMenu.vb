' Builds the column layouts of the fault and event lists, switches the split view between list,
' graphics or both, and applies sorting and group-column hiding to the list views on every page of
' the parameter and meter tab controls. Test menu items raise an exception with and without a
' handler, flip the device word order, and run a background loop that alternately imports two XML
' reports. The loop runs only while runImportLoop is set and while its thread is still the one
' held in importThread. Relay menu items show or hide relay panels, and clicking a relay label
' writes the opposite of that relay tag's current value through writeBit.
Imports INGEAR.NET.MBLINK
Imports System.Xml
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    ' device ID
    Public plotWindow As FormTrend

    ''' <summary>
    ''' Holds the thread most recently started by the import loop menu item; importLoop compares
    ''' itself against this reference, so a thread that is no longer the current one ends at its
    ''' next pass.
    ''' </summary>
    Private importThread As System.Threading.Thread

    Public Enum connectionState
        idle
        connected
        failure
    End Enum

    ''' <summary>
    ''' The implicit values are standard = 0, groundFault = 1 and SEP = 2, with unknown fixed at -1.
    ''' </summary>
    Public Enum faultLogType
        standard
        groundFault
        SEP
        unknown = -1
    End Enum

    ''' <summary>
    ''' The columns are cleared before the switch, so a call with faultLogType.unknown leaves the
    ''' fault list with no columns at all, while faultView still records the type.
    ''' </summary>
    Public Sub setupFaultView(Optional ByVal type As faultLogType = faultLogType.standard)

        ' set the view of the fault list
        With _tagViewFaults
            .View = View.Details
            .Columns.Clear()

            Me.faultView = type

            Select Case type
                ' This layout has 15 columns and matches the standard layout except at index 12,
                ' which holds the ground fault current (140 wide) instead of the run time (120
                ' wide).
                Case faultLogType.groundFault

                    .Columns.Add("Fault #", 50, HorizontalAlignment.Left)
                    .Columns.Add("Fault", 150, HorizontalAlignment.Left)
                    .Columns.Add("Code", 50, HorizontalAlignment.Left)
                    .Columns.Add("System State", 100, HorizontalAlignment.Left)
                    .Columns.Add("L1 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L2 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L3 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L1-L2 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L2-L3 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L3-L1 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("kilowatts", 93, HorizontalAlignment.Center)
                    .Columns.Add("Frequency", 93, HorizontalAlignment.Center)
                    .Columns.Add("Ground Fault Current", 140, HorizontalAlignment.Center)
                    .Columns.Add("Motor OL Run Class", 150, HorizontalAlignment.Center)
                    .Columns.Add("Motor OL Ramp Class", 150, HorizontalAlignment.Center)

                Case faultLogType.standard

                    .Columns.Add("Fault #", 50, HorizontalAlignment.Left)
                    .Columns.Add("Fault", 150, HorizontalAlignment.Left)
                    .Columns.Add("Code", 50, HorizontalAlignment.Left)
                    .Columns.Add("System State", 100, HorizontalAlignment.Left)
                    .Columns.Add("L1 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L2 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L3 Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L1-L2 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L2-L3 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L3-L1 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("kilowatts", 93, HorizontalAlignment.Center)
                    .Columns.Add("Frequency", 93, HorizontalAlignment.Center)
                    .Columns.Add("Run Time", 120, HorizontalAlignment.Center)
                    .Columns.Add("Motor OL Run Class", 150, HorizontalAlignment.Center)
                    .Columns.Add("Motor OL Ramp Class", 150, HorizontalAlignment.Center)


                ' The SEP layout has 11 columns, with no per-phase currents and no kilowatts; it
                ' adds field current and slip.
                Case faultLogType.SEP

                    .Columns.Add("Fault #", 50, HorizontalAlignment.Left)
                    .Columns.Add("Fault", 150, HorizontalAlignment.Left)
                    .Columns.Add("Code", 50, HorizontalAlignment.Left)
                    .Columns.Add("System State", 100, HorizontalAlignment.Left)
                    .Columns.Add("Field Current", 93, HorizontalAlignment.Center)
                    .Columns.Add("L1-L2 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L2-L3 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("L3-L1 Voltage", 93, HorizontalAlignment.Center)
                    .Columns.Add("Frequency", 93, HorizontalAlignment.Center)
                    .Columns.Add("Slip", 93, HorizontalAlignment.Center)
                    .Columns.Add("Run Time", 120, HorizontalAlignment.Center)

            End Select

        End With
    End Sub

    Private Sub setupEventView()

        ' set the view of the event list
        With _tagViewEvents
            .View = View.Details
            .Columns.Clear()


            .Columns.Add("Event #", 55, HorizontalAlignment.Left)
            .Columns.Add("Event", 400, HorizontalAlignment.Left)
            .Columns.Add("Code", 55, HorizontalAlignment.Left)
            .Columns.Add("System State", 125, HorizontalAlignment.Left)
            .Columns.Add("Time Stamp", 160, HorizontalAlignment.Left)

        End With

    End Sub

    ''' <summary>
    ''' A SplitContainer collapses one panel by expanding the other, so the panel that must show is
    ''' uncollapsed first and the other is collapsed after it; any exception from the split
    ''' container is swallowed.
    ''' </summary>
    Public Sub setListViewFullScreen()

        Try
            Me.SplitContainer1.Panel2Collapsed = False
            Me.SplitContainer1.Panel1Collapsed = True

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same ordering applies: Panel1 ends expanded and Panel2 collapsed, and errors are
    ''' ignored.
    ''' </summary>
    Public Sub setGraphicsFullScreen()

        Try
            Me.SplitContainer1.Panel2Collapsed = True
            Me.SplitContainer1.Panel1Collapsed = False

        Catch ex As Exception

        End Try

    End Sub

    Public Sub setFullView()

        Try
            Me.SplitContainer1.Panel2Collapsed = False
            Me.SplitContainer1.Panel1Collapsed = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every list view on both tab controls is sorted by the same request, except for one case:
    ''' column 2 sorts parameter views by column 4 and meter views by column 3. Any other index is
    ''' used unchanged for both.
    ''' </summary>
    Public Sub sortListViews(ByVal column As Integer)

        Dim secondColumn As Integer = column
        If column = 2 Then
            ' replace the status column with the value
            column = 4
            secondColumn = 3
        End If

        ' sort every listview based upon the index
        Dim v As bcView
        ' Tab indices run from 1 to the page count, and the second argument of getListView is 0
        ' for the parameter pages and 1 for the meter pages. sortState records the column actually
        ' used, which can differ from the one requested.
        For tab As Integer = 1 To Me.tcParameters.TabPages.Count
            v = getListView(tab, 0)
            v.ListViewItemSorter = New bcViewItem.BCViewItemComparer(column, False)
            v.Sort()
            v.sortState = column

        Next

        For tab As Integer = 1 To Me.tcMeters.TabPages.Count
            v = getListView(tab, 1)
            v.ListViewItemSorter = New bcViewItem.BCViewItemComparer(secondColumn, False)
            v.Sort()
            v.sortState = secondColumn

        Next

    End Sub

    ''' <summary>
    ''' A width of 0 hides column 0 of each parameter and meter list view without removing it, so
    ''' its sub-item indices stay the same.
    ''' </summary>
    Public Sub hideGroup()

        ' hide the group column
        Dim v As bcView
        For tab As Integer = 1 To Me.tcParameters.TabPages.Count
            v = getListView(tab, 0)
            v.Columns(0).Width = 0
        Next
        For tab As Integer = 1 To Me.tcMeters.TabPages.Count
            v = getListView(tab, 1)
            v.Columns(0).Width = 0
        Next

    End Sub

    ''' <summary>
    ''' Orders ListView items by the text of one sub-item. Empty text always sorts after non-empty
    ''' text, and other pairs use String.Compare, which is case-sensitive and culture-aware. Every
    ''' item compared must have a sub-item at col, or the SubItems lookup throws.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        Private col As Integer
        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements System.Collections.IComparer.Compare

            ' sort empty cells to the bottom
            If CType(x, ListViewItem).SubItems(col).Text.Equals("") And Not CType(y, ListViewItem).SubItems(col).Text.Equals("") Then
                ' Example: x = "" and y = "5" returns 1, so the empty cell goes below; two empty
                ' cells fall through to String.Compare, which returns 0.
                Return 1
            ElseIf Not CType(x, ListViewItem).SubItems(col).Text.Equals("") And CType(y, ListViewItem).SubItems(col).Text.Equals("") Then
                Return -1
            Else
                Return [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                                        CType(y, ListViewItem).SubItems(col).Text)
            End If

        End Function ' Compare
    End Class ' ListViewItemComparer

    ''' <summary>
    ''' In VB, Integer / Integer gives a Double, so 1 / 0 is infinity, and converting it back to
    ''' Integer raises an OverflowException that this handler does not catch.
    ''' </summary>
    Private Sub ThrowExceptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThrowExceptionToolStripMenuItem.Click

        Dim value As Integer = 1
        value = value / 0

    End Sub

    Private Sub CatchExceptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CatchExceptionToolStripMenuItem.Click

        Try
            Dim value As Integer = 1
            value = value / 0

        Catch ex As Exception
            ' The same overflow is caught here, and its base exception text is shown in a warning
            ' box.
            MsgBox(ex.GetBaseException.ToString, MsgBoxStyle.Exclamation, "Unhandled Exception")

        End Try

    End Sub

    Private Sub TESTToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Both report files must exist in the device's report folder before the loop starts, and
    ''' runImportLoop stops a second loop from starting while one is running.
    ''' </summary>
    Private Sub StartImportLoopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartImportLoopToolStripMenuItem.Click

        ' get the base report folder
        Dim path As String = AppDataFolder + "\reports\" + getDeviceFullString(Me.deviceID)
        report1 = path & "\test1.xml"
        report2 = path & "\test2.xml"


        If Not IO.File.Exists(report1) OrElse Not IO.File.Exists(report2) Then
            MsgBox("Create Files named ""test1"" and ""test2"" to run Import Loop", , "Missing Files")
        ElseIf runImportLoop Then
            MsgBox("Import Loop Already Running", , "Loop Running")
        Else

            runImportLoop = True

            Dim xthread As New System.Threading.Thread(AddressOf importLoop)
            ' As a background thread, the loop does not keep the process alive after the form's
            ' foreground threads end.
            xthread.IsBackground = True

            'load the report items from the xml file
            importThread = xthread
            xthread.Start()

        End If

    End Sub

    ''' <summary>
    ''' The loop alternates between report1 and report2 on each pass, starting with report1, and
    ''' sleeps for getScanRate milliseconds between imports. It exits when runImportLoop is cleared
    ''' or when importThread points to another thread.
    ''' </summary>
    Private Sub importLoop()

        Dim a As Boolean = True

        Do Until Not runImportLoop OrElse Threading.Thread.CurrentThread IsNot importThread

            If a Then
                performImport(report1)
            Else
                performImport(report2)
            End If
            a = Not a

            ' CInt rounds the scan rate to whole milliseconds for Thread.Sleep; a value that does
            ' not fit in an Integer makes CInt throw.
            Threading.Thread.Sleep(CInt(getScanRate()))

        Loop

    End Sub

    ''' <summary>
    ''' Clearing the flag does not stop the loop at once; the thread finishes its current import and
    ''' sleep, then exits at its next check.
    ''' </summary>
    Private Sub StopImportLoopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopImportLoopToolStripMenuItem.Click
        runImportLoop = False
    End Sub

    Private Sub SwapWordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwapWordsToolStripMenuItem.Click
        ' Each click flips the device's word swapping, so two clicks restore the original setting.
        device.SwapWords = Not device.SwapWords
    End Sub

    Private Sub RelaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaysCaToolStripMenuItem.Click

        ' Each click toggles the panel; BringToFront is needed only when showing it, so it is
        ' drawn above any controls that overlap it.
        If Me.pnlRelays_31.Visible Then
            Me.pnlRelays_31.Visible = False
        Else
            Me.pnlRelays_31.Visible = True
            Me.pnlRelays_31.BringToFront()
        End If

    End Sub

    Private Sub RelaysToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelaysMxToolStripMenuItem.Click

        If Me.pnlRelays.Visible Then
            Me.pnlRelays.Visible = False
        Else
            Me.pnlRelays.Visible = True
            Me.pnlRelays.BringToFront()
        End If
    End Sub

    Private Sub tb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb1.Click

    End Sub


    Private Sub LoadTrendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTrendToolStripMenuItem.Click

        ' Each click opens a new trend window and replaces the reference to the previous one
        ' without closing it; plotCount counts the windows opened.
        plotWindow = New FormTrend(Me, "", True)
        plotCount += 1
        plotWindow.Show()

    End Sub

    ''' <summary>
    ''' This handler serves both the lblCaRelay1 and lblRelay1 labels. It writes the negation of the
    ''' relay tag's current value and also passes mxRelays.tag to writeBit. Nothing is written while
    ''' the relay object or its value is Nothing.
    ''' </summary>
    Private Sub lblCaRelay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay1.Click, lblRelay1.Click

        If Not mxRelay1 Is Nothing AndAlso Not mxRelay1.tag.Value Is Nothing Then
            writeBit(mxRelay1.tag, Not mxRelay1.tag.Value, mxRelays.tag, False)
        End If

    End Sub

    Private Sub lblRelay2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRelay2.Click

        If Not mxRelay2 Is Nothing AndAlso Not mxRelay2.tag.Value Is Nothing Then
            writeBit(mxRelay2.tag, Not mxRelay2.tag.Value, mxRelays.tag, False)
        End If

    End Sub

    Private Sub lblCaRelay3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay3.Click, lblRelay3.Click

        If Not mxRelay3 Is Nothing AndAlso Not mxRelay3.tag.Value Is Nothing Then
            writeBit(mxRelay3.tag, Not mxRelay3.tag.Value, mxRelays.tag, False)
        End If

    End Sub

    Private Sub lblCaRelay4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay4.Click, lblRelay4.Click

        If Not mxRelay4 Is Nothing AndAlso Not mxRelay4.tag.Value Is Nothing Then
            writeBit(mxRelay4.tag, Not mxRelay4.tag.Value, mxRelays.tag, False)
        End If

    End Sub


    Private Sub lblCaRelay5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay5.Click, lblRelay5.Click

        If Not mxRelay5 Is Nothing AndAlso Not mxRelay5.tag.Value Is Nothing Then
            writeBit(mxRelay5.tag, Not mxRelay5.tag.Value, mxRelays.tag, False)
        End If

    End Sub

    Private Sub lblCaRelay6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay6.Click, lblRelay6.Click

        If Not mxRelay6 Is Nothing AndAlso Not mxRelay6.tag.Value Is Nothing Then
            writeBit(mxRelay6.tag, Not mxRelay6.tag.Value, mxRelays.tag, False)
        End If

    End Sub
    ''' <summary>
    ''' Unlike relays 1 and 3 to 6, relays 7 and 8 are wired to their lblCaRelay labels only.
    ''' </summary>
    Private Sub lblCaRelay7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay7.Click

        If Not mxRelay7 Is Nothing AndAlso Not mxRelay7.tag.Value Is Nothing Then
            writeBit(mxRelay7.tag, Not mxRelay7.tag.Value, mxRelays.tag, False)
        End If

    End Sub

    Private Sub lblCaRelay8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCaRelay8.Click

        If Not mxRelay8 Is Nothing AndAlso Not mxRelay8.tag.Value Is Nothing Then
            writeBit(mxRelay8.tag, Not mxRelay8.tag.Value, mxRelays.tag, False)
        End If
    End Sub


End Class
