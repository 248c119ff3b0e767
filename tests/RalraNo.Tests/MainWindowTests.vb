Imports System.IO
Imports System.Windows.Forms
Imports RalraNo
Imports StandIn
Imports Xunit

''' <summary>FormInterface's polling, Connection menu, lists, writes and logs against the stand-in drive.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test here starts from its
    ''' own fresh application data folder made by NewAppData.
    ''' </summary>
    Public Sub New()
        NewAppData()
    End Sub

    ''' <summary>Calls a list handler that FormInterface_Load attaches, as a double-click or a key press raises it.</summary>
    Private Shared Function OpenWrite(Of T As Form)(f As FormInterface, list As ListView, register As String, Optional key As Boolean = False) As T
        ' The row is focused first, so that when the handler is called with this list as its
        ' sender, the focused item is the chosen register's row.
        Row(list, register).Focused = True
        ' A key press goes to _tagView_KeyPress with Enter as its character. A double-click goes
        ' to _tagView1_DoubleClick with empty arguments. These are the same pairs that a user's
        ' action would raise.
        Dim handler As String = If(key, "_tagView_KeyPress", "_tagView1_DoubleClick")
        Dim args As EventArgs = If(key, New KeyPressEventArgs(ChrW(Keys.Enter)), EventArgs.Empty)
        TestSupport.Handler(f, handler, list, args)
        ' The dialog the handler opened is the newest open form of type T, so Last picks it even
        ' when an earlier dialog of that type is still open.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Column 2 holds the scaled value with its unit, such as "125.0 A" for 40101, and column 3
    ''' holds the default.
    ''' </summary>
    Private Shared Function Value(list As ListView, register As String) As String
        Return Row(list, register).SubItems(2).Text
    End Function

    <Fact>
    Public Sub PollsEveryGroupAndRecoversALostConnection()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            ' The first scan is already complete when Launch returns: the bar sits at its maximum
            ' and is hidden.
            Assert.Equal(f.ProgressBar_firstScan.Maximum, f.ProgressBar_firstScan.Value)
            Assert.False(f.ProgressBar_firstScan.Visible)
            Assert.Equal("Connected", f.lblConnection.Text)
            ' Raw values are scaled per row: 1500 in 40101 reads as 150.0 A with one decimal,
            ' while 120 in 40423 and 700 in 42130 show as 120 A and 700 V. The three registers sit
            ' on three lists, so the check covers every read group.
            drive.SetValue("40101", 1500)
            drive.SetValue("40423", 120)
            drive.SetValue("42130", 700)
            Assert.True(WaitFor(Function() Value(f.parView1, "40101") = "150.0 A" AndAlso Value(f.metView1, "40423") = "120 A" AndAlso Value(f.metView2, "42130") = "700 V"))
            ' Stopping the server drops the link, and the window must report the loss instead of
            ' keeping its last values.
            drive.Stop()
            Assert.True(WaitFor(Function() f.lblConnection.Text = "Connection Lost"))
            ' A new server loaded from the same register file on the same port brings back the
            ' file's values. 40101 then reads 125.0 A, not the 150.0 A set before, which shows
            ' that the values come from fresh reads after the reconnect.
            Using again As New DriveServer()
                again.Load(Path.Combine(RepoDir, "stubs", "Device", "mv.txt"))
                again.Start(drive.Port)
                Assert.True(WaitFor(Function() f.lblConnection.Text = "Connected" AndAlso Value(f.parView1, "40101") = "125.0 A"))
            End Using
        End Using
    End Sub

    ''' <summary>A row that was queued when the next read failed is queued again once reads come back.</summary>
    <Fact>
    Public Sub ARowQueuedBeforeAReadErrorIsQueuedAgain()
        ' needsUpdate(True) reports the row as queued after a value change. An update made under
        ' NOT_CONNECTED must not clear that, so once the error is back to NONE the row is still
        ' queued.
        Dim holder As New bcTagHolder("40101")
        holder.tag.Value = 1
        Assert.True(holder.needsUpdate(True))
        holder.tag.ErrorCode = MBLink.ERROR_CODES.NOT_CONNECTED
        holder.update()
        holder.tag.ErrorCode = MBLink.ERROR_CODES.NONE
        Assert.True(holder.needsUpdate(True))
    End Sub

    <Fact>
    Public Sub ConnectionMenuConnectsDisconnectsSetsTheRateAndShowsTheInfo()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            ' The menu opens as a user opens it, which enables only what the state allows.
            f.ConnectionToolStripMenuItem.ShowDropDown()
            Assert.False(f.ConnectToolStripMenuItem.Enabled)
            ' ShowDropDown above runs the menu's opening logic, which enables only Disconnect
            ' while connected; PerformClick then acts as a user's click.
            f.DisconnectToolStripMenuItem.PerformClick()
            Assert.Equal("Disconnected", f.lblConnection.Text)
            Assert.True(WaitFor(Function() Not f.ReadBackgroundWorker.IsBusy), "worker stops")
            ' While nothing polls, 1300 must not show as 130.0 A within one second; after Connect
            ' the same value appears, which proves that reads resumed.
            drive.SetValue("40101", 1300)
            Assert.False(WaitFor(Function() Value(f.parView1, "40101") = "130.0 A", 1))
            f.ConnectionToolStripMenuItem.ShowDropDown()
            Assert.False(f.DisconnectToolStripMenuItem.Enabled)
            f.ConnectToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() Value(f.parView1, "40101") = "130.0 A" AndAlso f.lblConnection.Text = "Connected"), "reconnects")

            ' A 5 s rate holds a change back; 250 ms brings it in.
            f.MsToolStripMenuItem5000.PerformClick()
            ' A WaitFor on a condition that is never true is a plain 1.2 s pause. It lets a read
            ' at the old rate pass, so the next 5 s read falls after the 2 s check below.
            WaitFor(Function() False, 1.2)
            drive.SetValue("40101", 1400)
            Assert.False(WaitFor(Function() Value(f.parView1, "40101") = "140.0 A", 2))
            ' The 250 ms item also stores the rate in the settings, as getScanRate shows, and
            ' reopening the menu shows only that rate checked.
            f.MsToolStripMenuItem250.PerformClick()
            Assert.Equal("250", getScanRate())
            Assert.True(WaitFor(Function() Value(f.parView1, "40101") = "140.0 A"), "faster rate")
            f.ScanRateToolStripMenuItem.ShowDropDown()
            Assert.True(f.MsToolStripMenuItem250.Checked, "checked")
            Assert.False(f.MsToolStripMenuItem5000.Checked)
            f.ScanRateToolStripMenuItem.HideDropDown()

            f.ViewConnectionInfoToolStripMenuItem.PerformClick()
            Dim info As FormConnectionInfo = Application.OpenForms.OfType(Of FormConnectionInfo)().Single()
            ' The info window lists its fields one per line: link, node, state, two versions, a
            ' Yes flag and the rate. Joining them with "|" checks them all in one string.
            Assert.Equal("TCP 127.0.0.1:" & drive.Port & "|1|Connected|810041-05-09|810041-05-09|Yes|250 ms", info.LblValues.Text.Replace(Environment.NewLine, "|"))
            info.Close()

            ' With the drive gone, Connect says that it failed.
            f.ConnectionToolStripMenuItem.ShowDropDown()
            ' The drive is disposed only after the reader has stopped, so the next Connect fails
            ' when it connects and shows the single message "Failed to Connect".
            f.DisconnectToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() Not f.ReadBackgroundWorker.IsBusy), "worker stops again")
            drive.Dispose()
            f.ConnectionToolStripMenuItem.ShowDropDown()
            Assert.Equal({"Failed to Connect"}, Messages(Sub() f.ConnectToolStripMenuItem.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub ListsShowEveryPageScaledWithEnumNamesAndBits()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            ' Tab pages come from the mv profile in file order: two parameter pages and two meter
            ' pages.
            Assert.Equal({"Motor", "Setup"}, f.tcParameters.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
            Assert.Equal({"Meters", "Cells"}, f.tcMeters.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
            Assert.Equal("125.0 A", Value(f.parView1, "40101"))
            ' Column 3 holds the default, 100.0 A for 40101.
            Assert.Equal("100.0 A", Row(f.parView1, "40101").SubItems(3).Text)
            ' Enum rows show the raw number with its name, as "2: Network". A bit row such as
            ' 40120.2 shows its bit of the word in the same form.
            Assert.Equal("2: Network", Value(f.parView1, "44448"))
            Assert.Equal("1: On", Value(f.parView1, "40120.2"))
            Assert.Equal(4, f.metView2.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AProfileWithTwentyMeterPagesFillsAllTwenty()
        ' The form is built by hand from a profile written here. It has twenty meter pages, each
        ' holding key 1, which the single modbus entry maps to 40101. The TCP device is set up but
        ' never connected.
        StoreTcp(1, 502)
        Dim pages As String = String.Concat(Enumerable.Range(1, 20).Select(Function(i) "<mettab><name>M" & i & "</name><par><key>1</key></par></mettab>"))
        Dim profile As String = Path.Combine(Path.GetTempPath(), "mainwin-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(profile, "<device><customer><partab><name>P</name><par><key>1</key></par></partab>" & pages & "</customer><modbus><data><key>1</key><register>40101</register><group>G</group><name>N</name><enum>0</enum><min></min><max></max><default></default><scale>1</scale><unit></unit><dataType>1</dataType><length>1</length><lock>0</lock><readGroup>1</readGroup><function></function></data></modbus></device>")
        Dim f As New FormInterface(1, True)
        f.setupListview(1)
        SetTCPDevice(500, 6, "127.0.0.1", "502", 1)
        readXML("customer", profile, f, True)
        ' All twenty pages are made in file order, so index 19 is M20.
        Assert.Equal(20, f.tcMeters.TabPages.Count)
        Assert.Equal("M20", f.tcMeters.TabPages(19).Text)
    End Sub

    <Fact>
    Public Sub WritesThroughEachDialogAndRefusesValuesOutsideTheLimits()
        Using drive = StartDrive("mv.txt")
            ' Bit 1 of 40120 is set so that the later bit write can be shown to keep it.
            drive.SetValue("40120.1", 1)
            Dim f As FormInterface = Launch(0, drive.Port)
            Dim w As FormWrite = OpenWrite(Of FormWrite)(f, f.parView1, "40101")
            ' 700 is outside 40101's limits, so OK stays disabled. 142.5 is inside and is written
            ' as 1425, with one decimal scaled out.
            w.TextBox_value.Text = "700"
            Assert.False(w._btnOK.Enabled)
            w.TextBox_value.Text = "142.5"
            w._btnOK.PerformClick()
            Assert.True(WaitFor(Function() Value(f.parView1, "40101") = "142.5 A"))
            Assert.Equal(1425, drive.GetValue("40101"))

            ' The bit row opens through Enter instead of a double-click. Choosing index 0 (Off)
            ' clears bit 2 and keeps bit 1, so the word reads 1.
            w = OpenWrite(Of FormWrite)(f, f.parView1, "40120.2", True)
            w.ComboBox_value.SelectedIndex = 0
            w._btnOK.PerformClick()
            Assert.True(WaitFor(Function() Value(f.parView1, "40120.2") = "0: Off"))
            Assert.Equal(1, drive.GetValue("40120"))

            ' The IP dialog edits the four octets of the address at 44454; setting the fourth box
            ' to 5 gives 127.0.0.5.
            Dim ip As FormWrite_IP = OpenWrite(Of FormWrite_IP)(f, f.parView2, "44454")
            ip.TextBox_4.Text = "5"
            ip._btnOK.PerformClick()
            Assert.True(WaitFor(Function() Value(f.parView2, "44454") = "127.0.0.5"))

            ' The analog scale dialog writes its first value to 40141 in tenths, so 2 becomes 20.
            Dim scale As FormWrite_AnalogScale = OpenWrite(Of FormWrite_AnalogScale)(f, f.parView2, "40140")
            scale.TextBox_value1.Text = "2"
            scale._btnOK.PerformClick()
            Assert.True(WaitFor(Function() drive.GetValue("40141") = 20))
        End Using

        ' A second fresh data folder lets the mx2 drive launch with clean settings after the mv
        ' run.
        NewAppData()
        Using drive = StartDrive("mx2.txt")
            Dim f As FormInterface = Launch(1, drive.Port, 2)
            Dim d As FormWrite_MXDate = OpenWrite(Of FormWrite_MXDate)(f, f.parView2, "40271")
            d.TextBox_Year.Text = "2025"
            d._btnOK.PerformClick()
            ' Only the year changes; the month and day already on the drive stay, giving
            ' 06/19/2025 in the first row.
            Assert.True(WaitFor(Function() f.parView2.Items(0).SubItems(2).Text = "06/19/2025"))
        End Using
    End Sub

    <Fact>
    Public Sub FaultAndEventLogsFillEveryColumn()
        Using drive = StartDrive("mx3.txt")
            Dim f As FormInterface = Launch(2, drive.Port, 2)
            Dim fault As ListViewItem = f._tagViewFaults.Items(0)
            ' The logs fill through polling after launch, so the test waits until the last fault
            ' column and the fifth event column hold text.
            Assert.True(WaitFor(Function() fault.SubItems(14).Text <> "" AndAlso f._tagViewEvents.Items(0).SubItems(4).Text <> ""))
            ' Every fault column is checked in order. Run time reads as days and then h:m:s with
            ' tenths, as "5 days, 0:5:0.5".
            Assert.Equal({"1", "Overcurrent", "5", "Running", "88 Amps", "89 Amps", "90 Amps", "600 Volts", "601 Volts", "599 Volts", "75 kW", "60 Hz", "5 days, 0:5:0.5", "20", "10"},
                         fault.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(f._tagViewFaults.Columns.Count).Select(Function(s) s.Text))
            Assert.Equal({"1", "Overcurrent", "5", "Running"}, f._tagViewEvents.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(4).Select(Function(s) s.Text))
        End Using
    End Sub

    <Fact>
    Public Sub LegacyFaultLogHasItsColumns()
        Using drive = StartDrive("mx2.txt")
            ' 40009 at 1 sends the mx2 launch to the legacy profile, as in the launch tests, and
            ' that profile lays out its own fault log.
            drive.SetValue("40009", 1)
            Dim f As FormInterface = Launch(1, drive.Port, 2)
            Dim fault As ListViewItem = f._tagViewFaults.Items(0)
            Assert.True(WaitFor(Function() fault.SubItems(13).Text <> ""))
            ' The legacy log has exactly one sub item per column. The fault name and number share
            ' column 1, "Overcurrent (5)", and run time sits at column 11.
            Assert.Equal(fault.SubItems.Count, f._tagViewFaults.Columns.Count)
            Assert.Equal({"Fault", "System State"}, {f._tagViewFaults.Columns(1).Text, f._tagViewFaults.Columns(2).Text})
            Assert.Equal({"Overcurrent (5)", "Running", "52 Amps"}, {fault.SubItems(1).Text, fault.SubItems(2).Text, fault.SubItems(3).Text})
            Assert.Equal("Run Time", f._tagViewFaults.Columns(11).Text)
            Assert.Equal("2 days, 2:1:15.4", fault.SubItems(11).Text)
        End Using
    End Sub
End Class
