Imports System.IO
Imports System.Windows.Forms
Imports RalraNo
Imports Xunit

''' <summary>The start path: first run, the launcher's stored choices, Connect per device, serial, offline.</summary>
Public Class LaunchTests
    <Fact>
    Public Sub FirstRunWritesEmptySettingsAndTheSettingsFormBringsBackTheLauncher()
        Dim dir As String = NewAppData()
        Dim launcher As FormLaunch = RalraNo.My.MyProject.Forms.FormLaunch
        launcher.Show()
        Assert.True(File.Exists(Path.Combine(dir, "Beldanix", "RalraNo", "settings", "settings.xml")))
        Assert.Equal("", getDevice())
        Dim form As FormSettings = Application.OpenForms.OfType(Of FormSettings)().Last()
        form.cboIP.Text = "127.0.0.1"
        form.TextBox_port.Text = "5020"
        form._btnOK.PerformClick()
        Assert.Equal({"127.0.0.1", "5020"}, getTCPSettings(0))
        Assert.Equal(1.0, launcher.Opacity)
        Assert.Equal(0, launcher.cboDevice.SelectedIndex)
        Assert.Equal("127.0.0.1", launcher.lblInfo.Text)
        Assert.True(launcher.btnConnect.Enabled)
        ' Sync PLC is offered only behind the test unlock, which the new file does not hold.
        Assert.Equal(4, form.cboDeviceType.Items.Count)
        Assert.Equal(4, launcher.cboDevice.Items.Count)
        launcher.Close()
    End Sub

    <Fact>
    Public Sub LauncherStoresAndRestoresDeviceConnectionAndView()
        NewAppData()
        Using mv = StartDrive("mv.txt"), mx2 = StartDrive("mx2.txt")
            StoreTcp(1, mx2.Port)
            setSerial(1, "customer", 1, 2, 19200, 0, 8, 1, 0)
            StoreTcp(0, mv.Port)
            Dim launcher As New FormLaunch()
            launcher.Show()
            launcher.RadioView_graphics.Checked = True
            Assert.True(ClickConnect(launcher).pnlMvDrive.Visible)
            StopPolling()
            launcher = New FormLaunch()
            launcher.Show()
            Assert.Equal(0, launcher.cboDevice.SelectedIndex)
            Assert.True(launcher.RadioView_graphics.Checked)
            launcher.cboDevice.SelectedIndex = 1
            Assert.True(launcher.RadioSerial.Checked)
            launcher.RadioTCP.Checked = True
            Assert.StartsWith("MX2 Starter - 810023-01-00", ClickConnect(launcher).Text)
            launcher = New FormLaunch()
            launcher.Show()
            Assert.Equal(1, launcher.cboDevice.SelectedIndex)
            Assert.True(launcher.RadioTCP.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' readAt is where the drive holds Motor FLA (40101): SG over TCP reads each register one higher.
    ''' </summary>
    <Theory>
    <InlineData(0, "mv.txt", "810041-05-09", "40101")>
    <InlineData(1, "mx2.txt", "810023-01-00", "40101")>
    <InlineData(2, "mx3.txt", "810023-02-00", "40101")>
    <InlineData(3, "sg.txt", "3.0", "40102")>
    Public Sub ConnectsOverTcpAndLoadsTheProfileOfTheVersion(dev As Integer, registerFile As String, version As String, readAt As String)
        NewAppData()
        Using drive = StartDrive(registerFile)
            drive.SetValue(readAt, 4321)
            StoreTcp(dev, drive.Port)
            ' The loading window shows while Connect reads the drive and the profile, then closes.
            Dim loading As FormLoading = RalraNo.My.MyProject.Forms.FormLoading
            Dim loadingShown As Boolean = False
            AddHandler loading.Shown, Sub() loadingShown = True
            Dim f As FormInterface = ClickConnect()
            Assert.True(loadingShown AndAlso loading.IsDisposed)
            Assert.Equal(version, getVersion())
            Assert.Equal(getDeviceFullString(dev) & " - " & version & "      127.0.0.1", f.Text)
            Assert.True(WaitFor(Function() f.lblConnection.Text = "Connected"))
            Assert.True(f.ReadBackgroundWorker.IsBusy)
            Assert.Equal("432.1 A", Row(f.parView1, "40101").SubItems(2).Text)
            Assert.Equal(dev = 0, f.pnlMvDrive.Visible)
            Assert.Equal(dev = 1 Or dev = 2, f.PnlMx.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' With no file of the version's name, the launcher takes the legacy "name(version).xml" file,
    ''' and for MV Drive the profile whose interface number the drive gives in 40003 (marked "*").
    ''' </summary>
    <Theory>
    <InlineData(1, "mx2.txt", "MX2 Starter - 810023-01-01 ")>
    <InlineData(0, "mv.txt", "MV Drive - *810041-05-09 ")>
    Public Sub FindsTheLegacyProfileOrTheProfileOfTheInterfaceNumber(dev As Integer, registerFile As String, title As String)
        NewAppData()
        Using drive = StartDrive(registerFile)
            drive.SetValue("40009", 1)
            Dim f As FormInterface = Launch(dev, drive.Port)
            Assert.StartsWith(title, f.Text)
            Assert.True(f.parView1.Items.Count > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectsToMx2OverSerial()
        Dim link As String = Path.Combine(NewAppData(), "tty")
        Dim pair As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & link & "A pty,raw,echo=0,link=" & link & "B") With {.UseShellExecute = False}
        Using socat As Process = Process.Start(pair), drive = StartDrive("mx2.txt")
            Assert.True(WaitFor(Function() File.Exists(link & "A") AndAlso File.Exists(link & "B"), 5))
            drive.StartSerial(link & "B")
            Environment.SetEnvironmentVariable("MBLINK_COM3", link & "A")
            loadSettings()
            setSerial(1, "customer", 1, 2, 19200, 0, 8, 1, 0)
            Dim f As FormInterface = ClickConnect()
            Assert.Equal("MX2 Starter - 810023-01-00      Node 1", f.Text)
            Assert.True(WaitFor(Function() f.lblConnection.Text = "Connected"))
            StopPolling()
            socat.Kill()
        End Using
    End Sub

    ''' <summary>
    ''' With no drive listening the launcher asks to go offline and opens a file dialog; below the
    ''' dialog it reads the chosen file as btnConnect_Click does, by the file's name format.
    ''' </summary>
    <Theory>
    <InlineData("810023-01-00.xml", "810023-01-00")>
    <InlineData("MX2(810023-01-01).xml", "810023-01-01")>
    Public Sub OpensOfflineWithTheChosenProfile(profileFile As String, version As String)
        NewAppData()
        Dim drive = StartDrive("mx2.txt")
        drive.Stop()
        StoreTcp(1, drive.Port)
        Dim f As New FormInterface(1, True)
        f.setupListview(1)
        f.setListViewFullScreen()
        SetTCPDevice(500, 6, "127.0.0.1", drive.Port, getNode(1))
        Assert.ThrowsAny(Of Exception)(Sub() device.Connect())
        Assert.Equal("", getVersion())
        Dim fileName As String = Path.Combine(SrcDir, "profiles", "mx2", profileFile)
        If profileFile.Contains("(") Then readLegacyXML(fileName, f) Else readXML(getProfile(), fileName, f, False)
        Assert.Equal(version, getVersionFromFile())
        f.Show()
        ' As the launcher does, the window is loading when it connects.
        f.loading = True
        Connect(f)
        Assert.True(f.parView1.Items.Count > 0)
        Assert.Equal("Disconnected", f.lblConnection.Text)
    End Sub
End Class
