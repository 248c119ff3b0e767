' Handles the main form's startup, shutdown, connection-status display and drive command buttons.
' Load attaches shared handlers to every parameter and meter list view, starts a background thread
' that blinks status indicators, and subscribes to power and session events. Shown then sizes the
' list views to fit their tab pages. The connectionStatus field moves between idle, connected and
' failure through the display methods, which repaint lblConnection only when the state changes.
' Power, session and menu handlers call Connect or Disconnect alongside these methods, and use
' connectionPaused so that only an automatic pause triggers a later automatic reconnect. The
' command buttons write the cmd register by adding or subtracting bit values from its current
' value, guarded by status flags and an IP-match check.
Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Suspends layout on every tab page that holds a list, so a bulk update causes no repeated
    ''' relayout. Each call must be paired with resumeListLayouts, which covers the same pages;
    ''' otherwise those pages stay frozen.
    ''' </summary>
    Public Sub suspendListLayouts()
        tb1.SuspendLayout()
        tb2.SuspendLayout()
        tb3.SuspendLayout()
        tb4.SuspendLayout()
        tb5.SuspendLayout()
        tb6.SuspendLayout()
        tb7.SuspendLayout()
        tb8.SuspendLayout()
        tb9.SuspendLayout()
        tb10.SuspendLayout()
        tb11.SuspendLayout()
        tb12.SuspendLayout()
        tb13.SuspendLayout()
        tb14.SuspendLayout()
        tb15.SuspendLayout()
        tb16.SuspendLayout()
        tb17.SuspendLayout()
        tb18.SuspendLayout()
        tb19.SuspendLayout()
        tb20.SuspendLayout()
        tbMeters.SuspendLayout()
        tb21.SuspendLayout()
        tb22.SuspendLayout()
        tb23.SuspendLayout()
        tb24.SuspendLayout()
        tb25.SuspendLayout()
        tb26.SuspendLayout()
        tb27.SuspendLayout()
        tb28.SuspendLayout()
        tb29.SuspendLayout()
        tb30.SuspendLayout()
        tb31.SuspendLayout()
        tb32.SuspendLayout()
        tb33.SuspendLayout()
        tb34.SuspendLayout()
        tb35.SuspendLayout()
        tb36.SuspendLayout()
        tb37.SuspendLayout()
        tb38.SuspendLayout()
        tb39.SuspendLayout()
        tb40.SuspendLayout()
        tbFaultLog.SuspendLayout()
        tbEventLog.SuspendLayout()
        TbCell.SuspendLayout()
    End Sub

    ''' <summary>
    ''' Resumes layout on the same pages that suspendListLayouts froze, so pending layout runs once
    ''' at the end of a bulk update.
    ''' </summary>
    Public Sub resumeListLayouts()
        tb1.ResumeLayout()
        tb2.ResumeLayout()
        tb3.ResumeLayout()
        tb4.ResumeLayout()
        tb5.ResumeLayout()
        tb6.ResumeLayout()
        tb7.ResumeLayout()
        tb8.ResumeLayout()
        tb9.ResumeLayout()
        tb10.ResumeLayout()
        tb11.ResumeLayout()
        tb12.ResumeLayout()
        tb13.ResumeLayout()
        tb14.ResumeLayout()
        tb15.ResumeLayout()
        tb16.ResumeLayout()
        tb17.ResumeLayout()
        tb18.ResumeLayout()
        tb19.ResumeLayout()
        tb20.ResumeLayout()
        tbMeters.ResumeLayout()
        tb21.ResumeLayout()
        tb22.ResumeLayout()
        tb23.ResumeLayout()
        tb24.ResumeLayout()
        tb25.ResumeLayout()
        tb26.ResumeLayout()
        tb27.ResumeLayout()
        tb28.ResumeLayout()
        tb29.ResumeLayout()
        tb30.ResumeLayout()
        tb31.ResumeLayout()
        tb32.ResumeLayout()
        tb33.ResumeLayout()
        tb34.ResumeLayout()
        tb35.ResumeLayout()
        tb36.ResumeLayout()
        tb37.ResumeLayout()
        tb38.ResumeLayout()
        tb39.ResumeLayout()
        tb40.ResumeLayout()
        tbFaultLog.ResumeLayout()
        tbEventLog.ResumeLayout()
        TbCell.ResumeLayout()
    End Sub


    Private Sub FormInterface_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The three "high" status labels start hidden; the animate loop only recolours them, so
        ' something else must make them visible.
        LblFaulted_high.Visible = False
        LblWarning_high.Visible = False
        LblLockout_high.Visible = False
        'duplicate the events for each tab
        Dim lv As bcView
        Dim lTab As Integer
        ' Passes page numbers from 1 through the page count. The second argument of getListView is
        ' 0 for the parameter tabs and 1 for the meter tabs, as used here.
        For lTab = 1 To tcParameters.TabPages.Count

            lv = getListView(lTab, 0)
            ' Parameter views get double-click and Enter-key handlers that open a write form for
            ' the focused item. Meter views below get only column sorting, so meters cannot be
            ' written from the list.
            AddHandler lv.DoubleClick, AddressOf _tagView1_DoubleClick
            AddHandler lv.KeyPress, AddressOf _tagView_KeyPress
            AddHandler lv.ColumnClick, AddressOf listView_columnClick
        Next

        For lTab = 1 To tcMeters.TabPages.Count

            lv = getListView(lTab, 1)

            AddHandler lv.ColumnClick, AddressOf listView_columnClick
        Next

        ' The thread is a background thread, so it does not keep the process alive. It runs
        ' animate until runAnimation turns false.
        Dim animator As New Threading.Thread(AddressOf animate)
        animator.IsBackground = True
        animator.Start()

        ' SystemEvents raises these events on a thread other than the UI thread. The handlers
        ' below reach the UI only through Connect, Disconnect and displayDisconnected.
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf System_powerModeChanged
        AddHandler Microsoft.Win32.SystemEvents.SessionSwitch, AddressOf System_sessionSwitch


    End Sub


    Private Sub FormInterface_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The flag is set before Disconnect so other threads that poll programClosing can stop.
        ' Hiding the window first keeps the user from seeing it freeze during the disconnect.
        programClosing = True 'used to exit async thread
        TimerAnimation.Stop()
        Me.Visible = False
        Me.ShowInTaskbar = False
        Disconnect()
        ' Environment.Exit ends the whole process, including background threads such as the
        ' animator. Any code placed after this line never runs.
        Environment.Exit(0)
    End Sub

    Private Sub formInterface_shown(sender As Object, e As EventArgs) Handles Me.Shown
        'set tag listview sizes based on tablayout
        Dim w As Integer = tb1.Width
        Dim h As Integer = tb1.Height
        Dim wM As Integer = tb21.Width
        Dim hM As Integer = tb21.Height

        Dim lTags As bcView
        Dim lMeters As bcView
        ' Only views 1 to 20 are sized, for both the tags and the meters. Any view beyond 20 keeps
        ' its designer size.
        For lTabI As Integer = 1 To 20

            lTags = getListView(lTabI, 0)

            lTags.Width = w
            lTags.Height = h

            lMeters = getListView(lTabI, 1)
            lMeters.Width = wM
            lMeters.Height = hM

        Next

        _tagViewFaults.Height = tbFaultLog.Height
        _tagViewFaults.Width = tbFaultLog.Width
        _tagViewEvents.Height = tbEventLog.Height
        _tagViewEvents.Width = tbEventLog.Width

        ' All seven phase, fault and layout lists take TbPhaseA's size, so their tab pages are
        ' assumed to match it.
        Dim widthA As Integer = TbPhaseA.Width
        Dim heightA As Integer = TbPhaseA.Height

        ListViewA.Width = widthA
        ListViewA.Height = heightA
        ListViewB.Width = widthA
        ListViewB.Height = heightA
        ListViewC.Width = widthA
        ListViewC.Height = heightA

        ListFaultsA.Width = widthA
        ListFaultsA.Height = heightA
        ListFaultsB.Width = widthA
        ListFaultsB.Height = heightA
        ListFaultsC.Width = widthA
        ListFaultsC.Height = heightA

        ListViewLayout.Width = widthA
        ListViewLayout.Height = heightA

        ' Makes the connection label and the menu strip equal in height, using whichever is
        ' taller. For example, a 28-pixel label beside a 24-pixel strip raises the strip to 28.
        If lblConnection.Height > MenuStrip1.Height Then
            MenuStrip1.Height = lblConnection.Height
        Else
            lblConnection.Height = MenuStrip1.Height
        End If

    End Sub
    Private Sub formInterface_resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Hides PictureBox1 when its left edge falls inside the right edge of the visible panel.
        ' For example, PnlMx at X=300 with width 200 gives maxDim 500, so a picture at X=480 is
        ' hidden. When pnlHide is visible, maxDim stays 0 and the picture shows at any
        ' non-negative X.
        Dim x As Integer = PictureBox1.Location.X
        Dim maxDim As Integer = 0
        If pnlHide.Visible Then

        ElseIf PnlMx.Visible Then
            maxDim = PnlMx.Location.X + PnlMx.Width
        Else
            maxDim = PnlPermSpeedOutput.Location.X + PnlPermSpeedOutput.Width
        End If

        If x < maxDim Then
            PictureBox1.Visible = False
        Else
            PictureBox1.Visible = True
        End If


    End Sub

    Private Sub System_powerModeChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)

        Select Case e.Mode
            Case Microsoft.Win32.PowerModes.Resume
                ' Reconnects only if the suspend branch below paused the link and nothing has
                ' connected since. A user's manual Disconnect does not set connectionPaused, so it
                ' is not undone on resume.
                If connectionPaused And connectionStatus = connectionState.idle Then
                    Connect(Me)
                    disconnected = False
                    connectionPaused = False
                End If

            Case Microsoft.Win32.PowerModes.Suspend
                ' Any state other than idle, including failure, is torn down before sleep.
                ' connectionPaused records that this disconnect was automatic.
                If connectionStatus <> connectionState.idle Then
                    Disconnect()
                    displayDisconnected()
                    disconnected = True
                    connectionPaused = True
                End If


        End Select
    End Sub

    Private Sub System_sessionSwitch(ByVal sender As Object, ByVal e As Microsoft.Win32.SessionSwitchEventArgs)

        ' Mirrors the power handler: locking the session pauses a live or failed connection, and
        ' unlocking resumes it only if this pause caused the disconnect.
        Select Case e.Reason
            Case Microsoft.Win32.SessionSwitchReason.SessionUnlock
                If connectionPaused AndAlso connectionStatus = connectionState.idle Then
                    Connect(Me)
                    disconnected = False
                    connectionPaused = False
                End If
            Case Microsoft.Win32.SessionSwitchReason.SessionLock
                If connectionStatus <> connectionState.idle Then
                    Disconnect()
                    displayDisconnected()
                    disconnected = True
                    connectionPaused = True
                End If


        End Select
    End Sub

    Public Sub showPages()
        TbMain.Show()
        TbMeterVal.Show()
        TbIO.Show()
        TbIO_UL.Show()
        TbCell.Show()
        TbLockouts.Show()
        TbWarnings.Show()
        TbLimits.Show()
        ' Mono's TabControl hides only the page it leaves, so the pages shown above would cover
        ' the page the user picks; only the selected page stays shown.
        For Each page As TabPage In tcGraphics.TabPages
            If page IsNot tcGraphics.SelectedTab Then page.Hide()
        Next
    End Sub

    Public Sub displayConnected()
        ' Acts only on a change of state, so repeated calls from polling do not repaint the label.
        ' Entering the connected state resets parallelInverterCount to -1.
        If connectionStatus <> connectionState.connected Then
            changeText(lblConnection, "Connected")
            changeBackColor(lblConnection, Color.LimeGreen)
            connectionStatus = connectionState.connected
            parallelInverterCount = -1
        Else
            'do nothing
        End If
    End Sub
    Public Sub displayDisconnected()
        ' Sets the state to idle, which the reconnect checks and the Connect/Disconnect menu rely
        ' on.
        If connectionStatus <> connectionState.idle Then
            changeText(lblConnection, "Disconnected")
            changeBackColor(lblConnection, Color.White)
            connectionStatus = connectionState.idle
        Else
            'do nothing
        End If
    End Sub
    Public Sub displayConnectionLost()
        ' failure is a separate state from idle, so the Disconnect menu item stays enabled and a
        ' suspend or lock still calls Disconnect.
        If connectionStatus <> connectionState.failure Then
            changeText(lblConnection, "Connection Lost")
            changeBackColor(lblConnection, Color.Red)
            connectionStatus = connectionState.failure
        Else
            'do nothing
        End If
    End Sub

    Private Sub ConnectionContextMenuStrip_Opening(sender As Windows.Forms.ToolStripMenuItem, e As System.EventArgs) Handles ConnectionToolStripMenuItem.DropDownOpened
        ' Connect is offered only from idle. Both connected and failure offer Disconnect instead.
        If connectionStatus = connectionState.idle Then
            ConnectToolStripMenuItem.Enabled = True
            DisconnectToolStripMenuItem.Enabled = False
        Else
            ConnectToolStripMenuItem.Enabled = False
            DisconnectToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub ConnectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectToolStripMenuItem.Click
        Connect(Me)
        disconnected = False
    End Sub

    Private Sub DisconnectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisconnectToolStripMenuItem.Click
        Disconnect()
        displayDisconnected()
        disconnected = True
    End Sub

    Private Sub _tagView1_DoubleClick(sender As Object, e As EventArgs)
        ' sender is late-bound, so focusedItem is resolved at run time on the list view. Nothing
        ' happens when no item has focus or when createWriteForm returns Nothing, for example when
        ' the item cannot be written.
        If sender.focusedItem Is Nothing Then
            Exit Sub
        End If
        Dim writeForm As Form
        writeForm = createWriteForm(sender.focusedItem, Me, Me)
        If writeForm Is Nothing Then
            Exit Sub
        End If
        writeForm.Show()
    End Sub
    Private Sub _tagView_KeyPress(sender As Object, e As KeyPressEventArgs)
        If sender.focusedItem Is Nothing Then
            Exit Sub
        End If

        ' Chr(Keys.Enter) is character 13, the KeyChar that the Enter key produces, so Enter opens
        ' the same write form as a double-click.
        If e.KeyChar = Chr(Keys.Enter) Then
            Dim writeForm As Form
            writeForm = createWriteForm(sender.focusedItem, Me, Me)
            If writeForm Is Nothing Then
                Exit Sub
            End If
            writeForm.Show()
        End If
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click, btnFwd.Click
        Try

            ' Commands are sent only when this computer's IP matches the controller IP held in the
            ' drive. Otherwise the message lists both addresses, with the controller address
            ' joined from the four octet tags.
            If CheckControllerIP() = True Then
                ' Adding 1 sets the forward bit only because neither direction bit is set yet.
                ' Without this guard a second press would add 1 again and carry into the next bit.
                ' For example, a value of 4 becomes 5.
                If cmdFwd.tag.Value Or cmdRev.tag.Value Then
                    Exit Sub
                Else
                    WriteRegister(cmd.tag, cmd.tag.Value + 1, False) 'FWD
                End If
            Else
                MsgBox("Unable to send command. Computer IP address must match drive " & Chr(34) & "Controller IP Address" & Chr(34) & " settings. (I/O 140-143)" & Environment.NewLine & Environment.NewLine & "Computer: " & vbTab & MyIP & Environment.NewLine & "Controller:" & vbTab & Octet1.tag.Value & "." & Octet2.tag.Value & "." & Octet3.tag.Value & "." & Octet4.tag.Value, MsgBoxStyle.Exclamation, "IP Mismatch")
            End If
        Catch x As Exception
            MsgBox("Unable to send command." & Environment.NewLine & Environment.NewLine & x.Message, MsgBoxStyle.Exclamation, "Command Failed")
        End Try
    End Sub

    Private Sub btnRev_Click(sender As Object, e As EventArgs) Handles btnRev.Click
        Try
            If CheckControllerIP() = True Then
                If cmdRev.tag.Value Or cmdFwd.tag.Value Then
                    Exit Sub
                Else
                    ' Adds 2 for reverse under the same guard, so forward and reverse are never
                    ' requested together by these buttons.
                    WriteRegister(cmd.tag, cmd.tag.Value + 2, False) 'REV
                End If
            Else
                MsgBox("Unable to send command. Computer IP address must match drive " & Chr(34) & "Controller IP Address" & Chr(34) & " settings. (I/O 140-143)" & Environment.NewLine & Environment.NewLine & "Computer: " & vbTab & MyIP & Environment.NewLine & "Controller:" & vbTab & Octet1.tag.Value & "." & Octet2.tag.Value & "." & Octet3.tag.Value & "." & Octet4.tag.Value, MsgBoxStyle.Exclamation, "IP Mismatch")
            End If
        Catch x As Exception
            MsgBox("Unable to send command." & Environment.NewLine & Environment.NewLine & x.Message, MsgBoxStyle.Exclamation, "Command Failed")
        End Try
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click, btnStop2.Click
        Try
            If CheckControllerIP() = True Then
                ' Each subtraction clears only a bit that its status flag reports as set, which
                ' keeps plain arithmetic from disturbing the other bits. For example, 5 (forward
                ' plus 4) becomes 4.
                If cmdFwd.tag.Value Then
                    WriteRegister(cmd.tag, cmd.tag.Value - 1, False) 'STOP - remove FWD bit
                End If
                If cmdRev.tag.Value Then
                    WriteRegister(cmd.tag, cmd.tag.Value - 2, False) 'STOP - remove REV bit
                End If
            Else
                MsgBox("Unable to send command. Computer IP address must match drive " & Chr(34) & "Controller IP Address" & Chr(34) & " settings. (I/O 140-143)" & Environment.NewLine & Environment.NewLine & "Computer: " & vbTab & MyIP & Environment.NewLine & "Controller:" & vbTab & Octet1.tag.Value & "." & Octet2.tag.Value & "." & Octet3.tag.Value & "." & Octet4.tag.Value, MsgBoxStyle.Exclamation, "IP Mismatch")
            End If
        Catch ex As Exception
            MsgBox("Unable to send stop command." & Environment.NewLine & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation, "Command Failed")
        End Try
    End Sub

    Private Sub BtnFaultReset_Click(sender As Object, e As EventArgs) Handles BtnFaultReset.Click
        Try
            ' Adds 4 only while the reset flag is clear, so holding a reset does not add 4 twice.
            ' This button does not run the IP check that the motion buttons run.
            If Not cmdFaultReset.tag.Value Then
                WriteRegister(cmd.tag, cmd.tag.Value + 4, False)
            End If
        Catch x As Exception
            MsgBox("Unable to send fault reset." & Environment.NewLine & Environment.NewLine & x.Message, MsgBoxStyle.Exclamation, "Command Failed")
        End Try
    End Sub
    Public Sub displayStartStop(ByVal display As Integer, form As FormInterface)
        ' 1 shows the start/stop panel, 2 shows the forward/reverse panel, and 0 hides both. Any
        ' other value leaves both panels as they were.
        Select Case display
            Case 1
                changeVisible(form.pnlStartStop, True)
                changeVisible(form.pnlFwdRev, False)
            Case 2
                changeVisible(form.pnlStartStop, False)
                changeVisible(form.pnlFwdRev, True)
            Case 0
                changeVisible(form.pnlStartStop, False)
                changeVisible(form.pnlFwdRev, False)
        End Select
    End Sub
    Public Sub displaySpeedSet(ByVal display As Integer, form As FormInterface)
        Try
            ' The Integer is treated as a Boolean, so any non-zero value shows the button.
            ' Exceptions are swallowed, leaving visibility unchanged.
            If display Then
                changeVisible(form.btnSpeedSet, True)
            Else
                changeVisible(form.btnSpeedSet, False)
            End If

        Catch ex As Exception
        End Try
    End Sub


    Private Sub animate()
        ' Runs on the background thread from Load, flipping between two colour sets every
        ' animationInterval milliseconds. The current colour of ovalDecel decides which set comes
        ' next, so it acts as the blink phase.
        While runAnimation
            Try
                ' The silver phase dims every blinking indicator and greys the connection text.
                ' The other phase restores green for running, red for faulted, orange for lockout
                ' and black text.
                If ovalDecel.FillColor = Color.LimeGreen Then
                    changeFillColor(ovalDecel, Me, Color.Silver)
                    changeBackColor(lblDecel, Color.Silver)
                    changeBackColor(lblRunningMx_accel, Color.Silver)
                    changeBackColor(lblRunningMx_inch, Color.Silver)
                    changeBackColor(lblFaultedMx_high, Color.Silver)
                    changeBackColor(lblFaultedMxCa_high, Color.Silver)
                    changeBackColor(LblLock1, Color.Silver)
                    changeBackColor(LblLock2, Color.Silver)
                    changeBackColor(LblLock3, Color.Silver)
                    changeBackColor(LblLock4, Color.Silver)
                    changeBackColor(LblLock5, Color.Silver)
                    changeBackColor(LblLock6, Color.Silver)
                    changeBackColor(LblLock7, Color.Silver)
                    changeBackColor(LblLock8, Color.Silver)
                    changeBackColor(LblLock9, Color.Silver)
                    changeBackColor(LblLock10, Color.Silver)
                    changeBackColor(LblLock11, Color.Silver)
                    changeBackColor(LblLock12, Color.Silver)
                    changeBackColor(LblLock13, Color.Silver)
                    changeBackColor(LblLock14, Color.Silver)
                    changeBackColor(LblLock15, Color.Silver)
                    changeBackColor(LblLock16, Color.Silver)
                    changeBackColor(LblLock17, Color.Silver)
                    changeBackColor(LblLock18, Color.Silver)
                    changeBackColor(LblLock19, Color.Silver)
                    changeBackColor(LblLock20, Color.Silver)
                    changeBackColor(LblLock21, Color.Silver)
                    changeBackColor(LblLock22, Color.Silver)
                    changeBackColor(LblLock23, Color.Silver)
                    changeBackColor(LblLock24, Color.Silver)
                    changeBackColor(LblLock25, Color.Silver)
                    changeBackColor(LblLock26, Color.Silver)
                    changeBackColor(LblLock27, Color.Silver)
                    changeBackColor(LblLock28, Color.Silver)
                    changeBackColor(LblLock29, Color.Silver)
                    changeBackColor(LblLockout_high, Color.Silver)
                    changeBackColor(LblFaulted_high, Color.Silver)
                    changeTextColor(lblConnection, Color.FromArgb(70, 80, 70))
                Else
                    changeFillColor(ovalDecel, Me, Color.LimeGreen)
                    changeBackColor(lblDecel, Color.LimeGreen)
                    changeBackColor(lblRunningMx_accel, Color.LimeGreen)
                    changeBackColor(lblRunningMx_inch, Color.LimeGreen)
                    changeBackColor(lblFaultedMx_high, Color.Red)
                    changeBackColor(lblFaultedMxCa_high, Color.Red)
                    changeBackColor(LblLock1, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock2, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock3, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock4, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock5, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock6, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock7, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock8, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock9, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock10, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock11, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock12, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock13, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock14, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock15, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock16, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock17, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock18, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock19, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock20, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock21, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock22, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock23, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock24, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock25, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock26, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock27, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock28, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLock29, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblLockout_high, Color.FromArgb(255, 150, 0))
                    changeBackColor(LblFaulted_high, Color.Red)
                    changeTextColor(lblConnection, Color.Black)
                End If

            Catch ex As Exception
            End Try
            System.Threading.Thread.Sleep(animationInterval)
        End While
    End Sub

End Class
