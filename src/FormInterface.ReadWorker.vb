' Drives the form's Modbus polling. A BackgroundWorker loop flushes queued writes, reads every tag
' group of the main device, and now and then reads fault and event log groups. It hands queues of
' changed tag holders to the progress handler, which applies them and switches the connection
' display. Progress codes carry the outcome: 1 for the first successful scan with its tags, 99 for
' later successful scans, -1 when every tag failed, and 0 for batches of changed tags. The rest
' maps tab indexes to list views, lays out their columns, and offers test tools.
Imports System.ComponentModel
Imports RalraNo.bcView
Imports System.Threading
Imports System.IO
Imports MBLink
Imports System.IO.Ports
Imports System.Xml.Serialization

Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    'loop connect or disconnect of modbus port for testing purposes
    Private Sub loopDisconnect(ByVal delay As Integer)
        ' Runs on its own thread until loopConnection is cleared. Each pass flips the connection,
        ' disconnecting when connected and connecting otherwise, then waits delay milliseconds, so
        ' a delay of 500 gives a change every half second.
        Do While loopConnection
            If (device.IsConnected) Then
                Module_ingear.Disconnect()
            Else
                Module_ingear.Connect(Me)
            End If
            Thread.Sleep(delay)
        Loop
    End Sub
    ''' <summary>
    ''' Each of these five menu handlers sets loopConnection and starts a fresh loopDisconnect
    ''' thread. They differ only in the delay passed: 1, 500, 1000, 5000 or 10000 ms. A further
    ''' click starts another thread alongside any already running.
    ''' </summary>
    Private Sub SecToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecToolStripMenuItem2.Click
        Dim fcThread As Thread
        loopConnection = True
        fcThread = New Thread(AddressOf Me.loopDisconnect)
        fcThread.Start(1)
    End Sub

    Private Sub SecToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecToolStripMenuItem4.Click
        Dim fcThread As Thread
        loopConnection = True
        fcThread = New Thread(AddressOf Me.loopDisconnect)
        fcThread.Start(500)
    End Sub

    Private Sub SecToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecToolStripMenuItem.Click
        Dim fcThread As Thread
        loopConnection = True
        fcThread = New Thread(AddressOf Me.loopDisconnect)
        fcThread.Start(1000)
    End Sub

    Private Sub SecToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecToolStripMenuItem1.Click
        Dim fcThread As Thread
        loopConnection = True
        fcThread = New Thread(AddressOf Me.loopDisconnect)
        fcThread.Start(5000)
    End Sub

    Private Sub SecToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecToolStripMenuItem3.Click
        Dim fcThread As Thread
        loopConnection = True
        fcThread = New Thread(AddressOf Me.loopDisconnect)
        fcThread.Start(10000)
    End Sub

    Private Sub MultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultipleDeviceToolStripMenuItem.Click
        ' Clicking again replaces the second device: the previous group is disposed and the
        ' previous controller disconnected before new ones are built.
        If (readGroup2 IsNot Nothing) Then
            readGroup2.Dispose()
        End If
        If (device2 IsNot Nothing) Then
            device2.Disconnect()
        End If
        Dim myTransport As New MBLink.CommDriver()
        device2 = New MBLink.Controller()


        readGroup2 = New MBLink.TagGroup

        ' Fixed serial settings for the second device: COM3 at 19200 baud, 8 data bits, one stop
        ' bit, no parity, Modbus framing and a 1000 ms timeout.
        myTransport.Driver = CommDriver.DRIVERTYPE.SERIALPORT
        myTransport.Port = CommDriver.COMPORT.COM3
        myTransport.BaudRate = CommDriver.BAUD.BAUD_19200
        myTransport.DataBits = CommDriver.DATA_BITS.EIGHT_BITS
        myTransport.stopBits = CommDriver.STOP_BITS.ONE_BIT
        myTransport.parity = CommDriver.PARITY_BIT.NO_PARITY
        myTransport.Protocol = CommDriver.PROTOCOL_MSG.Modbus
        myTransport.Timeout = 1000

        device2.Transport = myTransport
        device2.Path = 1
        device2.Timeout = 1000
        device2.MaxBlockRead = 8
        device2.MaxBlockWrite = 8


        ' Once ScanStart runs at the end of this method, this group is polled every 250 ms by its
        ' own scan, not by the loop in ReadBackgroundWorker_DoWork.
        readGroup2.Controller = device2
        readGroup2.Interval = 250
        readGroup2.ScanningMode = TagGroup.SCANMODE.POLLED

        ' The item text and its four subitems fill the five columns that setupListview creates for
        ' parameter views: Group, Description, Value (left empty until a read arrives), Default
        ' and Register.
        Dim firstListViewItem As New bcViewItem("DEVICE 2")
        firstListViewItem.enumKey = 0
        firstListViewItem.order = 999
        firstListViewItem.scale = 1
        firstListViewItem.lock = 0
        firstListViewItem.def = 10
        firstListViewItem.min = 1
        firstListViewItem.max = 6400
        firstListViewItem.unit = "Arms"
        firstListViewItem.bcFunction = ""

        'add subitems
        firstListViewItem.SubItems.Add("Motor FLA")
        firstListViewItem.SubItems.Add("")
        firstListViewItem.SubItems.Add("10 ARMS")
        firstListViewItem.SubItems.Add("40101")

        ' The item goes into the first parameter view; getListView returns Nothing for an index
        ' outside 1 to 20.
        getListView(1, PARAM).Items.Add(firstListViewItem)

        ' Register 40101 is read as a single-length tag. The tag is linked both ways: it is stored
        ' in the item's Tag and wrapped by a bcTagHolder whose update callback is tagChanged, with
        ' the item as its argument.
        Dim firstTag As New MBLink.Tag("40101", MBLink.Tag.ATOMIC.modbus_four_digits)
        firstTag.Length = 1
        readGroup2.AddTag(firstTag)
        firstListViewItem.Tag = firstTag
        Dim tagHolder As New bcTagHolder(firstTag)
        tagHolder.setUpdate(AddressOf tagChanged, New Object() {firstListViewItem}, "", 0)
        ' allTags is keyed by register string. If an entry for 40101 already exists it is kept,
        ' and this item is then not reachable through allTags.
        If (Not allTags.ContainsKey("40101")) Then
            allTags.Add("40101", firstListViewItem)
        End If

        device2.Connect()
        readGroup2.ScanStart()


    End Sub

    Private Sub CreateTestXmlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateTestXmlToolStripMenuItem.Click

        ' Prints two XML fragments to the console covering every bit of registers 40020 to 40087
        ' and 40101 to 40298. Each register gets 16 entries named register.bit, so there are 68 x
        ' 16 = 1088 parameter bits and 198 x 16 = 3168 meter bits, 4256 keys in all.
        Dim startPar As Integer = 40020
        Dim endPar As Integer = 40087
        Dim startMet As Integer = 40101
        Dim endMet As Integer = 40298

        Console.WriteLine("<mettab><name>bits</name>")
        Dim keyCount As Integer = 1
        For i As Integer = startPar To endPar
            For j As Integer = 1 To 16
                ' One line per register bit. For example, key 1 is 40020.1 and key 17 is 40021.1.
                Console.WriteLine("<par><key>" & keyCount & "</key><reg>" & i & "." & j & "</reg></par>")
                keyCount += 1
            Next
        Next
        For i As Integer = startMet To endMet
            For j As Integer = 1 To 16
                ' Meter keys continue the count, so 40101.1 is key 1089.
                Console.WriteLine("<par><key>" & keyCount & "</key><reg>" & i & "." & j & "</reg></par>")
                keyCount += 1
            Next
        Next
        Console.WriteLine("</mettab></test>")

        Console.WriteLine("<modbus>")
        ' Keys restart at 1 so each data entry's key matches the key printed for the same register
        ' bit in the first fragment.
        keyCount = 1
        For i As Integer = startPar To endPar
            For j As Integer = 1 To 16
                Console.WriteLine("<data>")
                Console.WriteLine("<key>" & keyCount & "</key>  <register>" & i & "." & j & "</register>  <group></group>   <name>-</name>")
                Console.WriteLine("<enum>1</enum>          <min></min>          <max></max>       <default></default>         <scale></scale>    <unit></unit>")
                ' Parameter bits are assigned read group 1, while the meter bits below go to read
                ' group 5.
                Console.WriteLine("<dataType>0</dataType>  <length>1</length>   <lock>0</lock>    <readGroup>1</readGroup>    <function>0</function>")
                Console.WriteLine("</data>")
                keyCount += 1
            Next
        Next
        For i As Integer = startMet To endMet
            For j As Integer = 1 To 16
                Console.WriteLine("<data>")
                Console.WriteLine("<key>" & keyCount & "</key>  <register>" & i & "." & j & "</register>  <group></group>   <name>-</name>")
                Console.WriteLine("<enum>1</enum>          <min></min>          <max></max>       <default></default>         <scale></scale>    <unit></unit>")
                Console.WriteLine("<dataType>0</dataType>  <length>1</length>   <lock>0</lock>    <readGroup>5</readGroup>    <function>0</function>")
                Console.WriteLine("</data>")
                keyCount += 1
            Next
        Next
        Console.WriteLine("</modbus>")

    End Sub
    Private Sub ReadBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ReadBackgroundWorker.DoWork

        Dim worker As BackgroundWorker
        Dim first As Boolean
        Dim haltRead As Boolean
        Dim pTime As Date
        Dim fTime As Date
        Dim ftts, etts As Boolean


        'initialize
        worker = CType(sender, BackgroundWorker)
        ' haltRead also holds the result of the previous scan. It is set True at the start of each
        ' scan and cleared only when every tag failed, so queued writes are sent only after a scan
        ' in which at least one tag answered. first marks the first pass; pTime and fTime hold
        ' when faults and events were last read.
        haltRead = False
        first = True
        pTime = Now
        fTime = Now
        ftts = False
        etts = False

        ' Fault and event log reading is switched on for the whole run only if the first group of
        ' each collection has tags. This is decided once, before the loop starts.
        If (faultReadGroups(0).Count > 0) Then
            ftts = True
        End If
        If (eventReadGroups(0).Count > 0) Then
            etts = True
        End If


        'loop this until the boolean value readEnabled is set to false
        Try
            ' totCount is summed once here, and the all-failed test after each scan compares
            ' errCount against this figure.
            Dim scanCount As Integer = 0
            Dim totCount As Integer = 0
            For Each group As KeyValuePair(Of Integer, TagGroup) In readGroups
                totCount += group.Value.Count
            Next
            Dim errCount As Integer = 0
            Do While readEnabled
                errCount = 0
                If (haltRead) Then
                    ' Writes are flushed before the scan. Each tag is written, and tags carrying a
                    ' bcTagHolder are read back and collected so the progress handler can refresh
                    ' them.
                    If (writeQueue.Count > 0) Then
                        Dim polledWriteQueue As New Queue(Of bcTagHolder)
                        Do While writeQueue.Count > 0
                            Dim tempTag As MBLink.Tag = writeQueue.Dequeue
                            device.WriteTag(tempTag)
                            If (tempTag.MyObject IsNot Nothing) Then
                                Dim tempHolder As bcTagHolder = CType(tempTag.MyObject, bcTagHolder)
                                polledWriteQueue.Enqueue(tempHolder)
                                device.ReadTag(tempTag)
                            End If
                        Loop

                        ' Written holders are reported with code 0 so the form shows the values
                        ' read back.
                        worker.ReportProgress(0, polledWriteQueue)
                    End If
                    ' Items in delayedQueue move to writeQueue only after the flush. They are
                    ' therefore written on a later pass that follows a scan with a live response,
                    ' not on this one.
                    Do While delayedQueue.Count > 0
                        writeQueue.Enqueue(delayedQueue.Dequeue)
                    Loop
                End If


                'start the scan time reading
                Dim sTime As Date
                sTime = Now
                ' The scan is assumed to succeed; haltRead is cleared below only if every tag of
                ' every group errors.
                haltRead = True
                Dim firstRead As Boolean = True
                Dim firstScanTags As New Queue(Of bcTagHolder)
                Dim unitDefTags As New List(Of String)
                'loop through all the read groups
                For Each readGroupKvp As KeyValuePair(Of Integer, TagGroup) In readGroups
                    Dim readGroup As TagGroup = readGroupKvp.Value

                    If (readGroup.Count > 0) Then
                        ' The first group is always attempted, and on a serial driver every group
                        ' is. On other drivers, later groups are skipped while the device reports
                        ' disconnected and all their tags count as errors, so a dropped connection
                        ' quickly brings errCount up to totCount.
                        If (firstRead Or device.IsConnected Or device.Transport.Driver = CommDriver.DRIVERTYPE.SERIALPORT) Then
                            ' While plotting, the extra group is read before each group, so
                            ' plotted values are sampled several times per scan rather than once.
                            If (plotCount > 0 And extraGroup.Tags.Count > 0) Then
                                device.GroupRead(extraGroup)
                            End If
                            'read the read group:
                            'sometimes a bad read induces a total device timeout
                            'in this case, we want to wait the device timeout additional time before attempting to read again 
                            Dim err As Integer
                            Try
                                err = device.GroupRead(readGroup)
                                ' On a serial port, error code 997 triggers one immediate retry of
                                ' the same group. Any exception is swallowed, and the tags' own
                                ' error codes then decide what counts as failed.
                                If (err = 997 And device.Transport.Driver = CommDriver.DRIVERTYPE.SERIALPORT) Then
                                    err = device.GroupRead(readGroup)
                                End If
                            Catch ex As Exception

                            End Try

                            'now that the read group is updated, check if the individual tags themselves need updates
                            'or whether the group read failed because of bad addresses within the group
                            Dim handledTags As New Queue(Of bcTagHolder)
                            ' Errored tags add to errCount, and tags without a holder are skipped.
                            ' Other tags are queued when needsUpdate(True) is True. During the
                            ' first scan the queue is held back for a single code 1 report; later
                            ' scans report per group with code 0.
                            For Each tag As MBLink.Tag In readGroup.Tags
                                If (tag.ErrorCode <> 0) Then
                                    errCount += 1
                                ElseIf (tag.MyObject Is Nothing) Then
                                Else
                                    'if the tag's data has changed update it in the list view
                                    Dim tagHolder As bcTagHolder = CType(tag.MyObject, bcTagHolder)
                                    If (tagHolder.needsUpdate(True)) Then
                                        If (scanCount = 0) Then
                                            firstScanTags.Enqueue(tagHolder)
                                        Else
                                            handledTags.Enqueue(tagHolder)
                                        End If

                                        'make sure tag definitions/units are up to date
                                        If (Not (tagHolder.defTag Is Nothing OrElse tagHolder.defTag.groupLess = False)) Then
                                            Dim n As String = tagHolder.defTag.tag.Name
                                            If (Not unitDefTags.Contains(n)) Then
                                                device.ReadTag(tagHolder.defTag.tag)
                                                unitDefTags.Add(n)
                                            End If
                                        End If

                                        If (Not (tagHolder.unitTag Is Nothing OrElse tagHolder.unitTag.groupLess = False)) Then
                                            Dim n As String = tagHolder.unitTag.tag.Name
                                            If (Not unitDefTags.Contains(n)) Then
                                                device.ReadTag(tagHolder.unitTag.tag)
                                                unitDefTags.Add(n)
                                            End If
                                        End If

                                    End If
                                End If
                            Next
                            If (handledTags.Count > 0) Then
                                worker.ReportProgress(0, handledTags)
                            End If
                        Else
                            ' A skipped group counts every one of its tags as failed.
                            errCount += readGroup.Count
                        End If

                    End If
                    ' Stopping mid-scan leaves the group loop at once. The remaining steps of the
                    ' pass still run before the loop condition is checked again.
                    If (Not readEnabled) Then
                        Exit For
                    End If
                    firstRead = False

                Next
                ' Example: with 3 groups of 10 tags, totCount is 30. If all 30 tags error or are
                ' skipped, haltRead becomes False and the scan is reported as lost.
                If (errCount = totCount) Then
                    haltRead = False
                End If
                ' With no plot active, the extra group is read once per scan, and only after a
                ' scan with at least one response while reading is still enabled.
                If ((haltRead And readEnabled) AndAlso extraGroup.Count > 0 AndAlso plotCount = 0) Then
                    device.GroupRead(extraGroup)
                End If
                'If all the groups are read AND we still have not scanned everything once 
                'count++ so that way the case: 1, 99, -1 , 99, -1 does not occur
                If (haltRead And scanCount = 0) Then
                    worker.ReportProgress(1, firstScanTags)
                    scanCount += 1
                ElseIf (haltRead) Then
                    worker.ReportProgress(99)
                    scanCount += 1
                Else
                    worker.ReportProgress(-1)
                End If

                Dim readFaults, readEvents As Boolean
                readFaults = False
                readEvents = False
                ' The first pass reads both logs if they are enabled; after that, at most one log
                ' is read per pass.
                If (first) Then
                    readFaults = ftts
                    readEvents = etts
                Else
                    'check if we should do a read of the event log
                    If (fTime < pTime) Then
                        If (etts AndAlso (Now - fTime).TotalMilliseconds >= eventScanRate) Then
                            readEvents = True
                            readFaults = False
                        ElseIf (ftts AndAlso (Now - pTime).TotalMilliseconds >= faultScanRate) Then
                            readFaults = True
                            readEvents = False
                        End If
                    Else
                        If (ftts AndAlso (Now - pTime).TotalMilliseconds >= faultScanRate) Then
                            readFaults = True
                            readEvents = False
                        ElseIf (etts AndAlso (Now - fTime).TotalMilliseconds >= eventScanRate) Then
                            readEvents = True
                            readFaults = False
                        End If
                    End If

                End If

                Dim readF As New Queue(Of bcTagHolder)
                ' Fault groups are read whatever haltRead holds, so they are attempted even after
                ' a scan in which every tag failed. Changed holders are reported together with
                ' code 0, and pTime records the read.
                If (readFaults) Then
                    For Each readGroup As TagGroup In faultReadGroups
                        If (plotCount > 0 And extraGroup.Tags.Count > 0) Then
                            device.GroupRead(extraGroup)
                        End If
                        device.GroupRead(readGroup)

                        For Each tag As MBLink.Tag In readGroup.Tags
                            If (tag.ErrorCode <> 0) Then
                            ElseIf (tag.MyObject Is Nothing) Then
                            Else
                                Dim tagHolder As bcTagHolder = CType(tag.MyObject, bcTagHolder)
                                If (tagHolder.needsUpdate(True)) Then
                                    readF.Enqueue(tagHolder)
                                End If
                            End If
                        Next
                    Next

                    If (readF.Count > 0) Then
                        worker.ReportProgress(0, readF)
                    End If

                    pTime = Now
                End If
                Dim readE As New Queue(Of bcTagHolder)
                ' Event groups follow the same pattern, with fTime stamping when they were last
                ' read.
                If (readEvents) Then
                    For Each readGroup As TagGroup In eventReadGroups
                        If (plotCount > 0 And extraGroup.Tags.Count > 0) Then
                            device.GroupRead(extraGroup)
                        End If
                        device.GroupRead(readGroup)
                        For Each tag As MBLink.Tag In readGroup.Tags
                            If (tag.ErrorCode <> 0) Then
                            ElseIf (tag.MyObject Is Nothing) Then
                            Else
                                Dim tagHolder As bcTagHolder = CType(tag.MyObject, bcTagHolder)
                                If (tagHolder.needsUpdate(True)) Then
                                    readE.Enqueue(tagHolder)
                                End If
                            End If
                        Next

                    Next
                    If (readE.Count > 0) Then
                        worker.ReportProgress(0, readE)
                    End If

                    fTime = Now
                End If

                first = False
                ' Each pass lasts at least the scan rate. With a rate of 500 ms and a pass of 120
                ' ms, the thread sleeps 380 ms; a pass longer than the rate starts the next one
                ' straight away. scanTime is updated only for passes in which some tag answered.
                Dim pause As Integer = getScanRate()
                Dim scanDelta As TimeSpan = Now - sTime
                If (haltRead) Then
                    scanTime = scanDelta.TotalMilliseconds
                End If
                If (scanDelta.TotalMilliseconds < pause) Then
                    Thread.Sleep(pause - scanDelta.TotalMilliseconds)
                End If
            Loop

            ' The device is disconnected whether the loop ends because readEnabled was cleared or
            ' because an exception left it.
            device.Disconnect()
        Catch ex As Exception
            device.Disconnect()
        End Try

    End Sub

    Private Sub ReadBackgroundWorker_Progress(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles ReadBackgroundWorker.ProgressChanged

        ' Turns the worker's codes into display changes outside DoWork. While the disconnected
        ' flag is set, the connection display is left alone.
        If (e.ProgressPercentage = -1) Then

            If (Not disconnected) Then
                displayConnectionLost()

            End If
        ElseIf (e.ProgressPercentage = 99) Then
            If (Not disconnected) Then
                displayConnected()
            End If
        ElseIf (e.ProgressPercentage = 1) Then

            If (Not disconnected) Then
                displayConnected()
            End If
            ' The first successful scan can carry many holders. A progress bar shows how far the
            ' update has got, and Application.DoEvents lets the form repaint between items.
            Dim tags As Queue(Of bcTagHolder) = CType(e.UserState, Queue(Of bcTagHolder))
            If (tags.Count > 0) Then
                Label_firstScan.Visible = True
                ProgressBar_firstScan.Visible = True
                ProgressBar_firstScan.Maximum = tags.Count
                ProgressBar_firstScan.Value = 0
            End If
            Do While tags.Count > 0
                Dim tagHolder As bcTagHolder = tags.Dequeue
                tagHolder.update(False)
                ProgressBar_firstScan.Value += 1
                Application.DoEvents()
            Loop

            ' The first successful scan ends loading, and pnlHide is hidden only when uiPresent is
            ' set.
            If (loading) Then
                loading = False
                If (uiPresent) Then
                    pnlHide.Visible = False
                End If
            End If
            Label_firstScan.Visible = False
            ProgressBar_firstScan.Visible = False

        Else

            ' Code 0 always carries a queue of holders from a write flush, a group read or a log
            ' read, and each holder is applied with update(False).
            Dim tags As Queue(Of bcTagHolder) = CType(e.UserState, Queue(Of bcTagHolder))

            Do While tags.Count > 0
                Dim tagHolder As bcTagHolder = tags.Dequeue
                tagHolder.update(False)

            Loop
        End If

    End Sub

    ''' <summary>
    '''Called when communication is stopped.
    ''' </summary>
    Private Sub ReadBackgroundWorker_Complete(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ReadBackgroundWorker.RunWorkerCompleted
        ' If readEnabled is still True, the loop did not end through a stop request, so the flag
        ' is cleared and the form shows disconnected. When reading was stopped by clearing
        ' readEnabled, nothing is done here.
        If (readEnabled) Then
            readEnabled = False
            displayDisconnected()
            If (loading) Then
                loading = False
            End If
        Else

        End If


    End Sub
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' Each click opens a new, modeless search window bound to this form.
        Dim newFormSearch As New FormSearch(Me, Nothing)
        newFormSearch.Show()
    End Sub
    ''' <summary>
    '''Used for indexing the parameter and meter lists
    ''' </summary>
    Public Function getListView(ByVal index As Integer, ByVal type As Integer) As bcView
        ' Any type other than PARAM selects the meter views. Indexes run from 1 to 20, and any
        ' other index returns Nothing.
        Select Case type
            Case PARAM
                Select Case index
                    Case 1
                        Return parView1
                    Case 2
                        Return parView2
                    Case 3
                        Return parView3
                    Case 4
                        Return parView4
                    Case 5
                        Return parView5
                    Case 6
                        Return parView6
                    Case 7
                        Return parView7
                    Case 8
                        Return parView8
                    Case 9
                        Return parView9
                    Case 10
                        Return parView10
                    Case 11
                        Return parView11
                    Case 12
                        Return parView12
                    Case 13
                        Return parView13
                    Case 14
                        Return parView14
                    Case 15
                        Return parView15
                    Case 16
                        Return parView16
                    Case 17
                        Return parView17
                    Case 18
                        Return parView18
                    Case 19
                        Return parView19
                    Case 20
                        Return parView20
                    Case Else
                        Return Nothing
                End Select

            Case Else
                Select Case index
                    Case 1
                        Return metView1
                    Case 2
                        Return metView2
                    Case 3
                        Return metView3
                    Case 4
                        Return metView4
                    Case 5
                        Return metView5
                    Case 6
                        Return metView6
                    Case 7
                        Return metView7
                    Case 8
                        Return metView8
                    Case 9
                        Return metView9
                    Case 10
                        Return metView10
                    Case 11
                        Return metView11
                    Case 12
                        Return metView12
                    Case 13
                        Return metView13
                    Case 14
                        Return metView14
                    Case 15
                        Return metView15
                    Case 16
                        Return metView16
                    Case 17
                        Return metView17
                    Case 18
                        Return metView18
                    Case 19
                        Return metView19
                    Case 20
                        Return metView20
                    Case Else
                        Return Nothing
                End Select

        End Select
    End Function

#Region "Setup"
    ''' <summary>
    ''' Setup the list view (menu screen) for the proper column sizes
    ''' Also clears the ListView box before adding the new values to the list
    ''' Setup Parameter, Meter, and Event list format
    ''' </summary>
    Public Sub setupListview(ByVal hide As Integer)

        ' A hide value of 2 or more removes both the fault and event log tabs, 1 removes only the
        ' event log tab, and 0 or less keeps both and prepares the event view.
        If (hide > 1) Then
            tcLists.TabPages.Remove(tbFaultLog)
            tcLists.TabPages.Remove(tbEventLog)
        ElseIf (hide > 0) Then
            tcLists.TabPages.Remove(tbEventLog)
        Else
            setupEventView()
        End If
        'setup everything for the parameter tabs
        Dim tmp As bcView
        ' Tab indexes start at 1 to match getListView, so each tab control must hold at most 20
        ' pages for a view to come back.
        For i As Integer = 1 To tcParameters.TabPages.Count
            tmp = Me.getListView(i, PARAM)
            tmp.Clear()
            tmp.View = View.Details
            ' Parameter views get five columns including Default. Items built for them, as in
            ' MultipleDeviceToolStripMenuItem_Click, supply four subitems to match.
            tmp.Columns.Add("Group", 80, HorizontalAlignment.Left)
            tmp.Columns.Add("Description", 200, HorizontalAlignment.Left)
            tmp.Columns.Add("Value", 125, HorizontalAlignment.Left)
            tmp.Columns.Add("Default", 125, HorizontalAlignment.Left)
            tmp.Columns.Add("Register", 75, HorizontalAlignment.Left)
        Next

        'now do the same for the met tabs
        For i As Integer = 1 To tcMeters.TabPages.Count
            tmp = Me.getListView(i, MET)
            tmp.Clear()
            tmp.View = View.Details
            ' Meter views have no Default column, so meter items carry one subitem fewer.
            tmp.Columns.Add("Group", 80, HorizontalAlignment.Left)
            tmp.Columns.Add("Description", 200, HorizontalAlignment.Left)
            tmp.Columns.Add("Value", 125, HorizontalAlignment.Left)
            tmp.Columns.Add("Register", 75, HorizontalAlignment.Left)
        Next

    End Sub

#End Region

End Class
