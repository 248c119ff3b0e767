' Holds the per-window state of a form tied to a device (connection flags, polling intervals,
' checkout report buffers, fifteen event-raising views and the relay and meter panel controls),
' then builds the window. The constructor runs designer and custom initialisation first, records
' whether this is the main window, and prunes the Trend menu for any device other than 0. The
' fields carry no logic of their own, so other parts of this partial class read and update them.
' Fields declared with Dim are private to the class, while Friend and Public ones are also
' reachable from elsewhere in the program.
Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    'Special form properties
    Public isMainForm As Boolean = True
    ''' <summary>
    ''' Starts at -1, and the constructor never assigns it, even though it receives a device number.
    ''' </summary>
    Public deviceID As Integer = -1
    ''' <summary>
    ''' Private to the class, so code outside FormInterface cannot see the connection state; it
    ''' starts idle for every new window.
    ''' </summary>
    Dim connectionStatus As connectionState = connectionState.idle
    Public connectionPaused As Boolean = False 'set true if form disconnect without leaving connected
    Public disconnected As Boolean = False
    Public loading As Boolean = False
    Friend uiPresent As Boolean = False
    Friend runningFwd As Boolean = False
    Friend runningRev As Boolean = False

    'trend plot window variables
    Friend plotCount As Integer = 0
    Dim parallelInverterCount As Integer = -1 'getParallelInverterCount() of this connection, -1 until read
    Dim clickedItem As ListViewItem 'meter row right-clicked when ContextMenuStrip_meters opened
    ''' <summary>
    ''' Starts at -1 rather than 0, so the first count lands on 0, not 1.
    ''' </summary>
    Dim threadMisses As Integer = -1
    Dim connectedDuration As Integer = 0
    Dim scanTime As Integer = 0
    Public eventScanRate As Integer = 10000 'In milliseconds; polling rate for events windows
    ''' <summary>
    ''' Set to half of eventScanRate by default, so faults are polled twice as often as events.
    ''' </summary>
    Public faultScanRate As Integer = 5000 'Faults polling rate for events windows
    Dim animationInterval As Integer = 1000
    Dim runAnimation As Boolean = True
    Friend faultView As faultLogType = faultLogType.standard

    'Checkout / acceptance test procedure variables
    Dim runImportLoop As Boolean = False
    Dim report1 As String = ""
    Dim report2 As String = ""
    Dim loopConnection As Boolean = False

    'View variables
    Friend WithEvents parView1 As bcView
    Friend WithEvents parView2 As bcView
    Friend WithEvents parView3 As bcView
    Friend WithEvents parView4 As bcView
    Friend WithEvents parView5 As bcView
    Friend WithEvents parView6 As bcView
    Friend WithEvents parView7 As bcView
    Friend WithEvents parView8 As bcView
    Friend WithEvents parView9 As bcView
    Friend WithEvents parView10 As bcView
    Friend WithEvents parView11 As bcView
    Friend WithEvents parView12 As bcView
    Friend WithEvents parView13 As bcView
    Friend WithEvents parView14 As bcView
    Friend WithEvents parView15 As bcView

    Friend WithEvents btnCaUnfreeze As System.Windows.Forms.Button
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents btnCaFaultReset As System.Windows.Forms.Button
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents lblCaI1 As System.Windows.Forms.Label
    Friend WithEvents lblCaI2 As System.Windows.Forms.Label
    Friend WithEvents lblCaI3 As System.Windows.Forms.Label
    Friend WithEvents lblCaV1 As System.Windows.Forms.Label
    Friend WithEvents lblCaV2 As System.Windows.Forms.Label
    Friend WithEvents lblCaV3 As System.Windows.Forms.Label
    Friend WithEvents PnlMX_31 As System.Windows.Forms.Panel
    Friend WithEvents lblRunningMxCa As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents lblAlarmMxCa As System.Windows.Forms.Label
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents lblFaultedMxCa_high As System.Windows.Forms.Label
    Friend WithEvents pnlRelays_31 As System.Windows.Forms.Panel
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay4 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay3 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay1 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay8 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay7 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay6 As System.Windows.Forms.Label
    Friend WithEvents lblCaRelay5 As System.Windows.Forms.Label
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents RelaysMxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlRelays As System.Windows.Forms.Panel
    Friend WithEvents lblRelay6 As System.Windows.Forms.Label
    Friend WithEvents lblRelay5 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents lblRelay4 As System.Windows.Forms.Label
    Friend WithEvents lblRelay3 As System.Windows.Forms.Label
    Friend WithEvents lblRelay1 As System.Windows.Forms.Label
    Friend WithEvents pnlMvDrive As System.Windows.Forms.Panel
    Friend WithEvents Label256 As System.Windows.Forms.Label

    Public Sub New(ByVal device As Integer, Optional main As Boolean = True)

        ' InitializeComponent must run first: it creates every designer control, including the
        ' Trend menu items removed below, and InitializeCustom may rely on those controls already
        ' existing.
        Me.InitializeComponent()
        Me.InitializeCustom()

        ' The isMainForm default of True is always overwritten here, so the constructor argument
        ' decides the value; omitting it keeps True.
        If main = True Then
            isMainForm = True
        Else
            isMainForm = False
        End If

        ' Only device 0 keeps the drive trend entries; any other value, negative ones included,
        ' removes them. For example, New(3) takes six drive items and two separators off the Trend
        ' menu, while New(0, False) leaves the menu whole but marks the window as not main.
        If device <> 0 Then
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveCurrentToolStripMenuItem)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveFrequencyToolStripMenuItem)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveGroundFaultToolStripMenuItem)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveKWToolStripMenuItem)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveParallelHMIToolStripMenuItem)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(DriveVoltageToolStripMenuItem)
            ' The two separators are removed as well, which keeps the menu from showing dividers
            ' with nothing between them once the drive items are gone.
            Me.TrendToolStripMenuItem.DropDownItems.Remove(ToolStripSeparator3)
            Me.TrendToolStripMenuItem.DropDownItems.Remove(ToolStripSeparator4)
        End If
    End Sub

End Class
