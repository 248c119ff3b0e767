Imports System.IO
Imports System.Windows.Forms
Imports RalraNo
Imports StandIn
Imports Xunit

' The program keeps its state in modules, so the tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own code the way a user does: a stand-in drive on a free 127.0.0.1 port,
''' settings in a temporary folder, and the launcher's Connect.
''' </summary>
Friend Module TestSupport
    Friend ReadOnly RepoDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Friend ReadOnly SrcDir As String = Path.Combine(RepoDir, "src")

    ''' <summary>
    ''' Points LocalApplicationData at a new temporary folder, makes src/ (profiles, Codes) the
    ''' working directory and clears what an earlier connection left in the modules.
    ''' </summary>
    Friend Function NewAppData() As String
        StopPolling()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ralrano-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dir)
        Environment.CurrentDirectory = SrcDir
        AppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Beldanix\RalraNo"
        ResourceFolder = SrcDir
        readGroups.Clear()
        allTags.Clear()
        formatTags.Clear()
        writeQueue.Clear()
        delayedQueue.Clear()
        ' The panel holders are module fields that one run binds to its one window: new ones, as
        ' at the start of a run.
        GetType(Module_UI).TypeInitializer.Invoke(Nothing, Nothing)
        mxCmdUnfreeze = Nothing
        Return dir
    End Function

    Friend Function StartDrive(registerFile As String) As DriveServer
        Dim drive As New DriveServer()
        drive.Load(Path.Combine(RepoDir, "stubs", "Device", registerFile))
        drive.Start(0)
        Return drive
    End Function

    ''' <summary>Stores a TCP connection to the stand-in for one device, as FormSettings does.</summary>
    Friend Sub StoreTcp(device As Integer, port As Integer, Optional view As Integer = 0)
        loadSettings()
        setTCP(device, "customer", "127.0.0.1", port.ToString())
        setDevice(device)
        setView(device, view)
    End Sub

    ''' <summary>Pumps the message loop until the condition holds; False when time runs out.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 15) As Boolean
        Dim endTime As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Try
                If condition() Then Return True
            Catch ex As Exception
            End Try
            Threading.Thread.Sleep(20)
        Loop While Now < endTime
        Return False
    End Function

    ''' <summary>
    ''' Settings for the device at the stand-in's port, then the launcher's Connect; returns the
    ''' main window once its first scan is done.
    ''' </summary>
    Friend Function Launch(device As Integer, port As Integer, Optional view As Integer = 0) As FormInterface
        StoreTcp(device, port, view)
        Return ClickConnect()
    End Function

    ''' <summary>
    ''' The launcher's Connect as a user clicks it (a new launcher when none is given); the main
    ''' window after its first scan.
    ''' </summary>
    Friend Function ClickConnect(Optional launcher As FormLaunch = Nothing) As FormInterface
        If launcher Is Nothing Then launcher = New FormLaunch() : launcher.Show()
        launcher.btnConnect.PerformClick()
        Dim f As FormInterface = Application.OpenForms.OfType(Of FormInterface)().LastOrDefault()
        Assert.NotNull(f)
        Assert.True(WaitFor(Function() Not f.loading), "first scan")
        Return f
    End Function

    ''' <summary>Stops the read worker of an earlier test and drops its link.</summary>
    Friend Sub StopPolling()
        readEnabled = False
        For Each f As FormInterface In Application.OpenForms.OfType(Of FormInterface)().ToList()
            WaitFor(Function() Not f.ReadBackgroundWorker.IsBusy, 5)
            f.Hide()
        Next
        If device IsNot Nothing Then device.Disconnect()
    End Sub

    ''' <summary>Calls a private event handler of the program's form as its event raises it.</summary>
    Friend Sub Handler(target As Object, name As String, sender As Object, e As EventArgs)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {sender, e})
    End Sub

    ''' <summary>
    ''' Runs a job and closes each message box that it shows at once. Returns the captions shown.
    ''' </summary>
    Friend Function Messages(job As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using t As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                       shown.Add(box.Text)
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            job()
        End Using
        Return shown
    End Function

    Friend Function Row(list As ListView, register As String) As ListViewItem
        For Each item As ListViewItem In list.Items
            If item.SubItems(item.SubItems.Count - 1).Text = register Then Return item
        Next
        Return Nothing
    End Function
End Module
