Imports System.Drawing
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports RalraNo
Imports StandIn
Imports Xunit

''' <summary>The MV and MX panels against the stand-in drive, as the launcher builds them.</summary>
Public Class PanelTests
    ''' <summary>
    ''' xUnit makes a new instance per test, so each panel test gets a fresh application data
    ''' folder.
    ''' </summary>
    Public Sub New()
        NewAppData()
    End Sub

    ''' <summary>Brings the page forward (a control on a hidden page never counts as visible) and waits.</summary>
    Private Shared Function ShownOn(page As TabPage, c As Control) As Boolean
        ' Selecting the page is required because a control on an unselected tab page never reports
        ' Visible. The 5 s wait covers the next poll.
        CType(page.Parent, TabControl).SelectedTab = page
        Return WaitFor(Function() c.Visible, 5)
    End Function

    ''' <summary>A user's click on a label.</summary>
    Private Shared Sub ClickLabel(l As Label)
        ' Label has no PerformClick, so Control's protected OnClick is invoked by reflection to
        ' raise Click as a user's click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MvGraphicsPagesFollowTheDrive()
        Using drive = StartDrive("mv.txt")
            ' These bits light indicators on the graphics pages before launch. 44828.1 is cleared
            ' at the end to show that the trip lamp follows the drive.
            drive.SetValue("44828.1", 1)
            drive.SetValue("44830.2", 1)
            drive.SetValue("44856.1", 1)
            drive.SetValue("44718.1", 1)
            drive.SetValue("45002.3", 1)
            Dim f As FormInterface = Launch(0, drive.Port, 1)
            Assert.True(ShownOn(f.TbMain, f.pnlFwd), "running forward")
            Assert.True(ShownOn(f.TbCell, f.ListViewA))
            ' Only the selected page of a TabControl is visible, so once TbCell is picked,
            ' TbMeterVal counts as hidden.
            Assert.False(f.TbMeterVal.Visible, "only the picked page shows")
            Assert.Equal("690", f.ListViewA.Items(1).SubItems(1).Text)
            Assert.True(ShownOn(f.TbMeterVal, f.LblCurrentA))
            Assert.Equal("100", f.LblCurrentA.Text)
            ' The current label follows 40423 on the next poll, going from 100 to 150.
            drive.SetValue("40423", 150)
            Assert.True(WaitFor(Function() f.LblCurrentA.Text = "150"), "currents follow")
            Assert.True(ShownOn(f.TbIO, f.PnlDI1), "DI1 on")
            Assert.True(ShownOn(f.TbIO, f.PnlDO1), "DO1 on")
            Assert.False(f.PnlDI2.Visible)
            Assert.Equal("5", f.LblAI1.Text)
            Assert.True(ShownOn(f.TbWarnings, f.LblWarn2), "warning")
            Assert.True(ShownOn(f.TbLimits, f.LblLimit1_2), "limit")
            Assert.True(ShownOn(f.TbLockouts, f.LblLock1), "trip")
            Assert.False(f.LblLock2.Visible)
            ' The trip lamp blinks, so its back colour is sampled on each WaitFor check until two
            ' distinct colours have been seen.
            Dim colours As New HashSet(Of Color)
            Assert.True(WaitFor(Function()
                                    colours.Add(f.LblLock1.BackColor)
                                    Return colours.Count > 1
                                End Function, 5), "trip blinks")
            drive.SetValue("44828.1", 0)
            Assert.True(WaitFor(Function() Not f.LblLock1.Visible), "trip clears")
        End Using
    End Sub

    ''' <summary>Unit type other than 2 gives the IO UL page with raw values; 12 cells give the layout page.</summary>
    <Fact>
    Public Sub MvIoUlPageAndCellLayoutFollowTheUnit()
        Using drive = StartDrive("mv.txt")
            ' 44404 at 1 swaps TbIO for TbIO_UL. 40083 at 12 gives twelve rows in ListViewA and
            ' adds the layout page.
            drive.SetValue("44404", 1)
            drive.SetValue("40083", 12)
            drive.SetValue("44700.10", 1)
            Dim f As FormInterface = Launch(0, drive.Port)
            Assert.False(f.tcGraphics.TabPages.Contains(f.TbIO))
            Assert.True(ShownOn(f.TbIO_UL, f.pnlDI10U), "DI10 on")
            Assert.False(f.pnlDI2U.Visible)
            ' The UL page shows AI1 raw, 16384, with no scaling.
            Assert.Equal("16384", f.lblAI1U.Text)
            ' The layout page lies in a tab control inside the cell page, so TbCell must be
            ' selected before ShownOn can see it.
            f.tcGraphics.SelectedTab = f.TbCell
            Assert.True(ShownOn(f.TabLayout, f.ListViewLayout))
            Assert.Equal("A11", f.ListViewLayout.Items(3).SubItems(1).Text)
            Assert.Equal(12, f.ListViewA.Items.Count)
        End Using
    End Sub

    ''' <summary>
    ''' The drive takes commands only from the PC at its controller IP (44454-44457) on the
    ''' saved address's subnet: the stand-in's 127.0.0.1 is not this PC's address. The test gives
    ''' the drive and the saved settings this PC's own IPv4 address; the link stays on 127.0.0.1.
    ''' </summary>
    Private Shared Sub MatchControllerIP(drive As DriveServer)
        ' CheckControllerIP is false until both the drive's controller IP and the saved address
        ' are this PC's.
        Assert.False(CheckControllerIP())
        ' Dns.GetHostAddresses with an empty name returns this host's addresses, and the first
        ' IPv4 one is used.
        Dim pc As IPAddress = Dns.GetHostAddresses("").First(Function(a) a.AddressFamily = Sockets.AddressFamily.InterNetwork)
        Dim octets() As Byte = pc.GetAddressBytes()
        ' Octet i goes to register 44454 + i, so the first octet lands in 44454 and the last in
        ' 44457.
        For i As Integer = 0 To 3
            drive.SetValue((44454 + i).ToString(), octets(i))
        Next
        ' Only the stored address changes; the link made at launch keeps using 127.0.0.1.
        setTCP(0, "customer", pc.ToString(), drive.Port.ToString())
        Assert.True(WaitFor(Function() CheckControllerIP()), "controller IP")
    End Sub

    <Fact>
    Public Sub MvCommandsWriteTheCommandWord()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            Assert.True(f.pnlFwdRev.Visible)
            ' While stopped, Fwd and Rev are enabled and Stop is not.
            Assert.True(f.btnFwd.Enabled And f.btnRev.Enabled And Not f.btnStop2.Enabled)
            Assert.Equal(Color.LimeGreen, f.btnFwd.BackColor)
            ' Commands reach the drive only once the controller IP matches, so this call must come
            ' before any button press.
            MatchControllerIP(drive)
            ' 45000 is the command word: 1 forward, 0 stop, 2 reverse, 4 fault reset.
            f.btnFwd.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("45000") = 1), "forward")
            Assert.True(WaitFor(Function() f.btnStop2.Enabled And Not f.btnRev.Enabled), "stop enabled while running")
            Assert.Equal(Color.Red, f.btnStop2.BackColor)
            f.btnStop2.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("45000") = 0), "stop")
            Assert.True(WaitFor(Function() f.btnRev.Enabled))
            f.btnRev.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("45000") = 2), "reverse")
            ' The test clears the command itself and sets fault bit 45002.1 so that the reset
            ' button appears.
            drive.SetValue("45000", 0)
            drive.SetValue("45002.1", 1)
            Assert.True(WaitFor(Function() f.BtnFaultReset.Visible), "fault shown")
            f.BtnFaultReset.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("45000") = 4), "fault reset")
        End Using
    End Sub

    <Fact>
    Public Sub MvSpeedSetWritesTheSpeedReference()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            MatchControllerIP(drive)
            f.btnSpeedSet.PerformClick()
            Dim w As FormWrite = Application.OpenForms.OfType(Of FormWrite)().Last()
            ' The dialog opens with the current reference, 9.00. 12.5 is written in hundredths, as
            ' 1250 in 45001.
            Assert.Equal("9.00", w.TextBox_value.Text)
            w.TextBox_value.Text = "12.5"
            w._btnOK.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("45001") = 1250), "speed reference")
        End Using
    End Sub

    <Fact>
    Public Sub MxPanelShowsTheStarterAndSendsCommands()
        Using drive = StartDrive("mx3.txt")
            ' With the running bit 40021.2 cleared, the starter shows ready in green with Start
            ' visible.
            drive.SetValue("40021.2", 0)
            Dim f As FormInterface = Launch(2, drive.Port)
            Assert.True(f.PnlMx.Visible)
            Assert.Equal(Color.LimeGreen, f.lblReadyMx.BackColor)
            Assert.Equal("88 A", f.LblMxI1.Text)
            Assert.Equal("600 V", f.LblMxV1.Text)
            Assert.False(f.RelaysMxToolStripMenuItem.Available)
            Assert.True(f.btnMxStart.Visible And Not f.BtnMxFaultReset.Visible)
            f.btnMxStart.PerformClick()
            ' 40020 takes the commands: 1 start and 0 stop. The fault reset writes 2 and then
            ' returns to 0 by itself.
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 1), "start")
            drive.SetValue("40021.2", 1)
            Assert.True(WaitFor(Function() f.lblRunningMx_accel.Visible), "running")
            f.btnMxStop.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 0), "stop")
            ' Setting bits 4 to 6 of 40021 together brings up the fault reset button, the high
            ' fault label, and the alarm and lockout colours.
            drive.SetValue("40021.4", 1)
            drive.SetValue("40021.5", 1)
            drive.SetValue("40021.6", 1)
            Assert.True(WaitFor(Function() f.BtnMxFaultReset.Visible And f.lblFaultedMx_high.Visible), "fault")
            Assert.Equal(Color.Yellow, f.lblAlarmMx.BackColor)
            Assert.Equal(Color.Red, f.lblLockoutMx.BackColor)
            f.BtnMxFaultReset.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 2), "fault reset pulse")
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 0), "fault reset ends")
            ' Zeroing 40110 and 40111 moves the control source off the PC, which hides Start.
            drive.SetValue("40110", 0)
            drive.SetValue("40111", 0)
            Assert.True(WaitFor(Function() Not f.btnMxStart.Visible), "control source not PC")
        End Using
    End Sub

    ''' <summary>With the remote bit (40020.4) set, Start needs the remote source (40111) at 2.</summary>
    <Fact>
    Public Sub MxStartFollowsTheRemoteSourceWhileTheRemoteBitIsSet()
        Using drive = StartDrive("mx2.txt")
            ' 8 is bit 4 of 40020, the remote bit. With 40111 at 2, Start writes 9, adding bit 1
            ' while keeping the remote bit.
            drive.SetValue("40020", 8)
            drive.SetValue("40111", 0)
            Dim f As FormInterface = Launch(1, drive.Port)
            Assert.True(WaitFor(Function() mxControlSourcePc() = "Remote"), "remote source not the PC")
            drive.SetValue("40111", 2)
            Assert.True(WaitFor(Function() mxControlSourcePc() = "true"))
            f.btnMxStart.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 9), "start")
        End Using
    End Sub

    ''' <summary>The running bit that the MX panel polls is the run lock that the write dialogs test.</summary>
    <Fact>
    Public Sub MxRunningBitLocksTheWriteDialogs()
        Using drive = StartDrive("mx3.txt")
            drive.SetValue("40021.2", 1)
            Dim f As FormInterface = Launch(2, drive.Port)
            ' runningFwd follows 40021.2 both on and off within a poll.
            Assert.True(WaitFor(Function() f.runningFwd), "running")
            drive.SetValue("40021.2", 0)
            Assert.True(WaitFor(Function() Not f.runningFwd), "stopped")
        End Using
    End Sub

    ''' <summary>Firmware 810027 has its voltages at 40030, an inch bit, and the source at 40148.</summary>
    <Fact>
    Public Sub MxSepPanelUsesItsOwnRegisters()
        Using drive = StartDrive("mx2.txt")
            ' This 40007 value makes the version read as 810027-01-00, which selects this panel's
            ' own registers.
            drive.SetValue("40007", 23595)
            drive.SetValue("40148", 2)
            drive.SetValue("40021.4", 1)
            Dim f As FormInterface = Launch(1, drive.Port)
            Assert.Equal("810027-01-00", getVersion())
            Assert.Equal("Synced", f.lblRunningMx_atSpd.Text)
            Assert.Equal("53 V", f.LblMxV1.Text)
            Assert.Equal(Color.Green, f.lblRelay1.BackColor)
            Assert.True(f.lblRunningMx_inch.Visible And f.btnMxStart.Visible)
            f.btnMxStart.PerformClick()
            ' 32769 is bit 16 (32768), the relay 1 bit that the green label shows set, plus 1 for
            ' start.
            Assert.True(WaitFor(Function() drive.GetValue("40020") = 32769), "start")
        End Using
    End Sub

    <Fact>
    Public Sub MxCaPanelShowsValuesAndResets()
        Using drive = StartDrive("mx3.txt")
            ' This 40007 value gives firmware 810031-02-00, whose panel sends its commands through
            ' 40204: 1 for fault reset and 5 for unfreeze.
            drive.SetValue("40007", 23599)
            drive.SetValue("40104", &H43F0) ' 480.0 as a float, words swapped on this firmware
            drive.SetValue("40203.1", 1)
            drive.SetValue("40102.4", 1)
            Dim f As FormInterface = Launch(2, drive.Port)
            Assert.Equal("810031-02-00", getVersion())
            Assert.True(f.PnlMX_31.Visible And f.lblFaultedMxCa_high.Visible)
            Assert.Equal("480 V", f.lblCaV1.Text)
            Assert.Equal(Color.LimeGreen, f.lblRunningMxCa.BackColor)
            Assert.Equal(Color.Green, f.lblCaRelay1.BackColor)
            f.btnCaFaultReset.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40204") = 1), "fault reset")
            f.btnCaUnfreeze.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40204") = 5), "unfreeze")
        End Using
    End Sub

    <Fact>
    Public Sub RelayLabelTogglesItsBitWithTheTestUnlock()
        Using drive = StartDrive("mx2.txt")
            ' loadSettings reads the fresh file. setTestUnlock changes only what is held in memory
            ' until setDevice saves it, and Launch then reads it, which makes the relay menu
            ' available.
            loadSettings()
            setTestUnlock(True)
            setDevice(1) ' the unlock reaches the file with the next save
            Dim f As FormInterface = Launch(1, drive.Port)
            Assert.True(f.RelaysMxToolStripMenuItem.Available)
            f.RelaysMxToolStripMenuItem.PerformClick()
            Assert.True(f.pnlRelays.Visible)
            Assert.Equal(Color.Green, f.lblRelay1.BackColor)
            ' Relay 1 is bit 16 of 40020 and starts on (green); a click clears it and the label
            ' turns dark gray. Relay 2 is bit 15 and goes from 0 to 1.
            ClickLabel(f.lblRelay1)
            Assert.True(WaitFor(Function() drive.GetValue("40020.16") = 0), "relay 1 off")
            Assert.True(WaitFor(Function() f.lblRelay1.BackColor = Color.DarkGray))
            ClickLabel(f.lblRelay2)
            Assert.True(WaitFor(Function() drive.GetValue("40020.15") = 1), "relay 2 on")
        End Using
    End Sub
End Class
