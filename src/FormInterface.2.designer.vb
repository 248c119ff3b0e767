Partial Class FormInterface
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'ImportParametersToolStripMenuItem
        '
        Me.ImportParametersToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ImportParametersToolStripMenuItem.Text = "&Import Parameters..."
        '
        'CreateReportToolStripMenuItem
        '
        Me.CreateReportToolStripMenuItem.Name = "CreateReportToolStripMenuItem"
        Me.CreateReportToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CreateReportToolStripMenuItem.Text = "&Create New Report..."
        '
        'DisplayReportToolStripMenuItem
        '
        Me.DisplayReportToolStripMenuItem.Name = "DisplayReportToolStripMenuItem"
        Me.DisplayReportToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DisplayReportToolStripMenuItem.Text = "&Display Report..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CSVToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ExportToolStripMenuItem.Text = "&Export Report"
        '
        'CSVToolStripMenuItem
        '
        Me.CSVToolStripMenuItem.Name = "CSVToolStripMenuItem"
        Me.CSVToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.CSVToolStripMenuItem.Text = "&CSV"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(179, 6)
        '
        'XMLProfilesToolStripMenuItem
        '
        Me.XMLProfilesToolStripMenuItem.Name = "XMLProfilesToolStripMenuItem"
        Me.XMLProfilesToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.XMLProfilesToolStripMenuItem.Text = "Open &Profiles Folder"
        '
        'SavedReportsToolStripMenuItem
        '
        Me.SavedReportsToolStripMenuItem.Name = "SavedReportsToolStripMenuItem"
        Me.SavedReportsToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SavedReportsToolStripMenuItem.Text = "Open &Reports Folder"
        '
        'TrendToolStripMenuItem
        '
        Me.TrendToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlotMetersToolStripMenuItem, Me.ToolStripSeparator5, Me.LoadTrendToolStripMenuItem, Me.ToolStripSeparator3, Me.DriveCurrentToolStripMenuItem, Me.DriveGroundFaultToolStripMenuItem, Me.DriveKWToolStripMenuItem, Me.DriveVoltageToolStripMenuItem, Me.DriveFrequencyToolStripMenuItem, Me.ToolStripSeparator4, Me.DriveParallelHMIToolStripMenuItem})
        Me.TrendToolStripMenuItem.Name = "TrendToolStripMenuItem"
        Me.TrendToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.TrendToolStripMenuItem.Text = "&Trend"
        '
        'PlotMetersToolStripMenuItem
        '
        Me.PlotMetersToolStripMenuItem.Name = "PlotMetersToolStripMenuItem"
        Me.PlotMetersToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PlotMetersToolStripMenuItem.Text = "&New Trend..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(140, 6)
        '
        'LoadTrendToolStripMenuItem
        '
        Me.LoadTrendToolStripMenuItem.Name = "LoadTrendToolStripMenuItem"
        Me.LoadTrendToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.LoadTrendToolStripMenuItem.Text = "&Load..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(140, 6)
        '
        'DriveCurrentToolStripMenuItem
        '
        Me.DriveCurrentToolStripMenuItem.Name = "DriveCurrentToolStripMenuItem"
        Me.DriveCurrentToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveCurrentToolStripMenuItem.Text = "&Current"
        '
        'DriveGroundFaultToolStripMenuItem
        '
        Me.DriveGroundFaultToolStripMenuItem.Name = "DriveGroundFaultToolStripMenuItem"
        Me.DriveGroundFaultToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveGroundFaultToolStripMenuItem.Text = "&Ground Fault"
        '
        'DriveKWToolStripMenuItem
        '
        Me.DriveKWToolStripMenuItem.Name = "DriveKWToolStripMenuItem"
        Me.DriveKWToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveKWToolStripMenuItem.Text = "&Motor kW"
        '
        'DriveVoltageToolStripMenuItem
        '
        Me.DriveVoltageToolStripMenuItem.Name = "DriveVoltageToolStripMenuItem"
        Me.DriveVoltageToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveVoltageToolStripMenuItem.Text = "&Voltage"
        '
        'DriveFrequencyToolStripMenuItem
        '
        Me.DriveFrequencyToolStripMenuItem.Name = "DriveFrequencyToolStripMenuItem"
        Me.DriveFrequencyToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveFrequencyToolStripMenuItem.Text = "&Frequency"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(140, 6)
        '
        'DriveParallelHMIToolStripMenuItem
        '
        Me.DriveParallelHMIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VoltageToolStripMenuItem1, Me.AverageCurrentToolStripMenuItem, Me.BusCurrentToolStripMenuItem, Me.PowerToolStripMenuItem})
        Me.DriveParallelHMIToolStripMenuItem.Name = "DriveParallelHMIToolStripMenuItem"
        Me.DriveParallelHMIToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriveParallelHMIToolStripMenuItem.Text = "&Parallel Drive"
        '
        'VoltageToolStripMenuItem1
        '
        Me.VoltageToolStripMenuItem1.Name = "VoltageToolStripMenuItem1"
        Me.VoltageToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.VoltageToolStripMenuItem1.Text = "&Voltage"
        '
        'AverageCurrentToolStripMenuItem
        '
        Me.AverageCurrentToolStripMenuItem.Name = "AverageCurrentToolStripMenuItem"
        Me.AverageCurrentToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AverageCurrentToolStripMenuItem.Text = "&Average Current"
        '
        'BusCurrentToolStripMenuItem
        '
        Me.BusCurrentToolStripMenuItem.Name = "BusCurrentToolStripMenuItem"
        Me.BusCurrentToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.BusCurrentToolStripMenuItem.Text = "&Bus Current"
        '
        'PowerToolStripMenuItem
        '
        Me.PowerToolStripMenuItem.Name = "PowerToolStripMenuItem"
        Me.PowerToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PowerToolStripMenuItem.Text = "&Power"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.SortToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "&Data"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.SearchToolStripMenuItem.Text = "&Search..."
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoSortToolStripMenuItem, Me.ToolStripSeparator1, Me.DescriptionToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.GroupToolStripMenuItem})
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        Me.SortToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.SortToolStripMenuItem.Text = "Sort &By"
        '
        'UndoSortToolStripMenuItem
        '
        Me.UndoSortToolStripMenuItem.Name = "UndoSortToolStripMenuItem"
        Me.UndoSortToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.UndoSortToolStripMenuItem.Text = "&Original Order"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(146, 6)
        '
        'DescriptionToolStripMenuItem
        '
        Me.DescriptionToolStripMenuItem.Name = "DescriptionToolStripMenuItem"
        Me.DescriptionToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.DescriptionToolStripMenuItem.Text = "&Description"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.RegisterToolStripMenuItem.Text = "&Register"
        '
        'GroupToolStripMenuItem
        '
        Me.GroupToolStripMenuItem.Name = "GroupToolStripMenuItem"
        Me.GroupToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.GroupToolStripMenuItem.Text = "&Group"
        '
        'ConnectionToolStripMenuItem
        '
        Me.ConnectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem, Me.DisconnectToolStripMenuItem, Me.ViewConnectionInfoToolStripMenuItem, Me.ScanRateToolStripMenuItem})
        Me.ConnectionToolStripMenuItem.Name = "ConnectionToolStripMenuItem"
        Me.ConnectionToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.ConnectionToolStripMenuItem.Text = "&Connection"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ConnectToolStripMenuItem.Text = "&Connect"
        '
        'DisconnectToolStripMenuItem
        '
        Me.DisconnectToolStripMenuItem.Name = "DisconnectToolStripMenuItem"
        Me.DisconnectToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DisconnectToolStripMenuItem.Text = "&Disconnect"
        '
        'ViewConnectionInfoToolStripMenuItem
        '
        Me.ViewConnectionInfoToolStripMenuItem.Name = "ViewConnectionInfoToolStripMenuItem"
        Me.ViewConnectionInfoToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ViewConnectionInfoToolStripMenuItem.Text = "&View Connection Info"
        '
        'ScanRateToolStripMenuItem
        '
        Me.ScanRateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MsToolStripMenuItem25, Me.MSToolStripMenuItem50, Me.MsToolStripMenuItem100, Me.MsToolStripMenuItem250, Me.MsToolStripMenuItem1000, Me.MsToolStripMenuItem2000, Me.MsToolStripMenuItem5000})
        Me.ScanRateToolStripMenuItem.Name = "ScanRateToolStripMenuItem"
        Me.ScanRateToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ScanRateToolStripMenuItem.Text = "&Scan Rate"
        '
        'MsToolStripMenuItem25
        '
        Me.MsToolStripMenuItem25.Name = "MsToolStripMenuItem25"
        Me.MsToolStripMenuItem25.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem25.Text = "25 ms"
        '
        'MSToolStripMenuItem50
        '
        Me.MSToolStripMenuItem50.Name = "MSToolStripMenuItem50"
        Me.MSToolStripMenuItem50.Size = New System.Drawing.Size(117, 22)
        Me.MSToolStripMenuItem50.Text = "50 ms"
        '
        'MsToolStripMenuItem100
        '
        Me.MsToolStripMenuItem100.Name = "MsToolStripMenuItem100"
        Me.MsToolStripMenuItem100.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem100.Text = "100 ms"
        '
        'MsToolStripMenuItem250
        '
        Me.MsToolStripMenuItem250.Name = "MsToolStripMenuItem250"
        Me.MsToolStripMenuItem250.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem250.Text = "250 ms"
        '
        'MsToolStripMenuItem1000
        '
        Me.MsToolStripMenuItem1000.Name = "MsToolStripMenuItem1000"
        Me.MsToolStripMenuItem1000.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem1000.Text = "1000 ms"
        '
        'MsToolStripMenuItem2000
        '
        Me.MsToolStripMenuItem2000.Name = "MsToolStripMenuItem2000"
        Me.MsToolStripMenuItem2000.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem2000.Text = "2000 ms"
        Me.MsToolStripMenuItem2000.Visible = False
        '
        'MsToolStripMenuItem5000
        '
        Me.MsToolStripMenuItem5000.Name = "MsToolStripMenuItem5000"
        Me.MsToolStripMenuItem5000.Size = New System.Drawing.Size(117, 22)
        Me.MsToolStripMenuItem5000.Text = "5000 ms"
        Me.MsToolStripMenuItem5000.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ViewHelpFileToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ViewHelpFileToolStripMenuItem
        '
        Me.ViewHelpFileToolStripMenuItem.Name = "ViewHelpFileToolStripMenuItem"
        Me.ViewHelpFileToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.ViewHelpFileToolStripMenuItem.Text = "&View Help File"
        '
        'TestingToolStripMenuItem
        '
        Me.TestingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelaysCaToolStripMenuItem, Me.RelaysMxToolStripMenuItem})
        Me.TestingToolStripMenuItem.Name = "TestingToolStripMenuItem"
        Me.TestingToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.TestingToolStripMenuItem.Text = "Te&sting"
        Me.TestingToolStripMenuItem.Visible = False
        '
        'RelaysCaToolStripMenuItem
        '
        Me.RelaysCaToolStripMenuItem.Name = "RelaysCaToolStripMenuItem"
        Me.RelaysCaToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.RelaysCaToolStripMenuItem.Text = "&Relays"
        Me.RelaysCaToolStripMenuItem.Visible = False
        '
        'RelaysMxToolStripMenuItem
        '
        Me.RelaysMxToolStripMenuItem.Name = "RelaysMxToolStripMenuItem"
        Me.RelaysMxToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.RelaysMxToolStripMenuItem.Text = "&Relays"
        Me.RelaysMxToolStripMenuItem.Visible = False
        '
        'TESTToolStripMenuItem
        '
        Me.TESTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateHMIFilesToolStripMenuItem, Me.DisconnectLoopToolStripMenuItem, Me.MultipleDeviceToolStripMenuItem, Me.ListViewItemSizeToolStripMenuItem, Me.CreateTestXmlToolStripMenuItem, Me.ToolStripSeparator2, Me.ThrowExceptionToolStripMenuItem, Me.CatchExceptionToolStripMenuItem, Me.ToolStripSeparator8, Me.ImportLoopToolStripMenuItem, Me.SwapWordsToolStripMenuItem})
        Me.TESTToolStripMenuItem.Name = "TESTToolStripMenuItem"
        Me.TESTToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.TESTToolStripMenuItem.Text = "T&EST"
        Me.TESTToolStripMenuItem.Visible = False
        '
        'CreateHMIFilesToolStripMenuItem
        '
        Me.CreateHMIFilesToolStripMenuItem.Name = "CreateHMIFilesToolStripMenuItem"
        Me.CreateHMIFilesToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CreateHMIFilesToolStripMenuItem.Text = "Create HMI Files"
        '
        'DisconnectLoopToolStripMenuItem
        '
        Me.DisconnectLoopToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SecToolStripMenuItem2, Me.SecToolStripMenuItem4, Me.SecToolStripMenuItem, Me.SecToolStripMenuItem1, Me.SecToolStripMenuItem3})
        Me.DisconnectLoopToolStripMenuItem.Name = "DisconnectLoopToolStripMenuItem"
        Me.DisconnectLoopToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DisconnectLoopToolStripMenuItem.Text = "Disconnect Loop"
        '
        'SecToolStripMenuItem2
        '
        Me.SecToolStripMenuItem2.Name = "SecToolStripMenuItem2"
        Me.SecToolStripMenuItem2.Size = New System.Drawing.Size(109, 22)
        Me.SecToolStripMenuItem2.Text = "0 sec"
        '
        'SecToolStripMenuItem4
        '
        Me.SecToolStripMenuItem4.Name = "SecToolStripMenuItem4"
        Me.SecToolStripMenuItem4.Size = New System.Drawing.Size(109, 22)
        Me.SecToolStripMenuItem4.Text = "0.5 sec"
        '
        'SecToolStripMenuItem
        '
        Me.SecToolStripMenuItem.Name = "SecToolStripMenuItem"
        Me.SecToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.SecToolStripMenuItem.Text = "1 sec"
        '
        'SecToolStripMenuItem1
        '
        Me.SecToolStripMenuItem1.Name = "SecToolStripMenuItem1"
        Me.SecToolStripMenuItem1.Size = New System.Drawing.Size(109, 22)
        Me.SecToolStripMenuItem1.Text = "5 sec"
        '
        'SecToolStripMenuItem3
        '
        Me.SecToolStripMenuItem3.Name = "SecToolStripMenuItem3"
        Me.SecToolStripMenuItem3.Size = New System.Drawing.Size(109, 22)
        Me.SecToolStripMenuItem3.Text = "10 sec"
        '
        'MultipleDeviceToolStripMenuItem
        '
        Me.MultipleDeviceToolStripMenuItem.Name = "MultipleDeviceToolStripMenuItem"
        Me.MultipleDeviceToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MultipleDeviceToolStripMenuItem.Text = "Multiple Device"
        '
        'ListViewItemSizeToolStripMenuItem
        '
        Me.ListViewItemSizeToolStripMenuItem.Name = "ListViewItemSizeToolStripMenuItem"
        Me.ListViewItemSizeToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ListViewItemSizeToolStripMenuItem.Text = "ListViewItem Size"
        '
        'CreateTestXmlToolStripMenuItem
        '
        Me.CreateTestXmlToolStripMenuItem.Name = "CreateTestXmlToolStripMenuItem"
        Me.CreateTestXmlToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CreateTestXmlToolStripMenuItem.Text = "Create Test XML"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(161, 6)
        '
        'ThrowExceptionToolStripMenuItem
        '
        Me.ThrowExceptionToolStripMenuItem.Name = "ThrowExceptionToolStripMenuItem"
        Me.ThrowExceptionToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ThrowExceptionToolStripMenuItem.Text = "Throw &Exception"
        '
        'CatchExceptionToolStripMenuItem
        '
        Me.CatchExceptionToolStripMenuItem.Name = "CatchExceptionToolStripMenuItem"
        Me.CatchExceptionToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CatchExceptionToolStripMenuItem.Text = "Catch Exception"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(161, 6)
        '
        'ImportLoopToolStripMenuItem
        '
        Me.ImportLoopToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartImportLoopToolStripMenuItem, Me.StopImportLoopToolStripMenuItem})
        Me.ImportLoopToolStripMenuItem.Name = "ImportLoopToolStripMenuItem"
        Me.ImportLoopToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ImportLoopToolStripMenuItem.Text = "&Import Loop"
        '
        'StartImportLoopToolStripMenuItem
        '
        Me.StartImportLoopToolStripMenuItem.Name = "StartImportLoopToolStripMenuItem"
        Me.StartImportLoopToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.StartImportLoopToolStripMenuItem.Text = "Start Import Loop"
        '
        'StopImportLoopToolStripMenuItem
        '
        Me.StopImportLoopToolStripMenuItem.Name = "StopImportLoopToolStripMenuItem"
        Me.StopImportLoopToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.StopImportLoopToolStripMenuItem.Text = "Stop Import Loop"
        '
        'SwapWordsToolStripMenuItem
        '
        Me.SwapWordsToolStripMenuItem.Name = "SwapWordsToolStripMenuItem"
        Me.SwapWordsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SwapWordsToolStripMenuItem.Text = "&Swap Words"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 171)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Gray
        Me.SplitContainer1.Panel1.Controls.Add(Me.tcGraphics)
        Me.SplitContainer1.Panel1.Margin = New System.Windows.Forms.Padding(3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Gray
        Me.SplitContainer1.Panel2.Controls.Add(Me.tcLists)
        Me.SplitContainer1.Size = New System.Drawing.Size(1150, 401)
        Me.SplitContainer1.SplitterDistance = 583
        Me.SplitContainer1.TabIndex = 2
        '
        'tcGraphics
        '
        Me.tcGraphics.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tcGraphics.Controls.Add(Me.TbMain)
        Me.tcGraphics.Controls.Add(Me.TbMeterVal)
        Me.tcGraphics.Controls.Add(Me.TbIO)
        Me.tcGraphics.Controls.Add(Me.TbIO_UL)
        Me.tcGraphics.Controls.Add(Me.TbCell)
        Me.tcGraphics.Controls.Add(Me.TbLockouts)
        Me.tcGraphics.Controls.Add(Me.TbWarnings)
        Me.tcGraphics.Controls.Add(Me.TbLimits)
        Me.tcGraphics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcGraphics.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcGraphics.Location = New System.Drawing.Point(0, 0)
        Me.tcGraphics.Margin = New System.Windows.Forms.Padding(0)
        Me.tcGraphics.Multiline = True
        Me.tcGraphics.Name = "tcGraphics"
        Me.tcGraphics.SelectedIndex = 0
        Me.tcGraphics.Size = New System.Drawing.Size(583, 401)
        Me.tcGraphics.TabIndex = 0
        '
        'TbMain
        '
        Me.TbMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbMain.Controls.Add(Me.btnSpeedSet)
        Me.TbMain.Controls.Add(Me.LblFault)
        Me.TbMain.Controls.Add(Me.BtnFaultReset)
        Me.TbMain.Controls.Add(Me.LblReady)
        Me.TbMain.Controls.Add(Me.LblLimit)
        Me.TbMain.Controls.Add(Me.LblLockout_high)
        Me.TbMain.Controls.Add(Me.LblWarning_high)
        Me.TbMain.Controls.Add(Me.LblLockout)
        Me.TbMain.Controls.Add(Me.LblWarning)
        Me.TbMain.Controls.Add(Me.Panel1)
        Me.TbMain.Controls.Add(Me.Panel2)
        Me.TbMain.Controls.Add(Me.LblFaulted_high)
        Me.TbMain.Controls.Add(Me.LblFaulted)
        Me.TbMain.Controls.Add(Me.Label135)
        Me.TbMain.Controls.Add(Me.Label134)
        Me.TbMain.Controls.Add(Me.Label133)
        Me.TbMain.Controls.Add(Me.Label132)
        Me.TbMain.Controls.Add(Me.Label131)
        Me.TbMain.Controls.Add(Me.LblLockoutTime)
        Me.TbMain.Location = New System.Drawing.Point(4, 27)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TbMain.Size = New System.Drawing.Size(575, 370)
        Me.TbMain.TabIndex = 0
        Me.TbMain.Text = "Main"
        '
        'btnSpeedSet
        '
        Me.btnSpeedSet.Location = New System.Drawing.Point(10, 234)
        Me.btnSpeedSet.Name = "btnSpeedSet"
        Me.btnSpeedSet.Size = New System.Drawing.Size(192, 23)
        Me.btnSpeedSet.TabIndex = 15
        Me.btnSpeedSet.TabStop = False
        Me.btnSpeedSet.Text = "Change Setting"
        Me.btnSpeedSet.UseVisualStyleBackColor = True
        '
        'LblFault
        '
        Me.LblFault.BackColor = System.Drawing.Color.White
        Me.LblFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFault.Location = New System.Drawing.Point(106, 11)
        Me.LblFault.Name = "LblFault"
        Me.LblFault.Size = New System.Drawing.Size(458, 42)
        Me.LblFault.TabIndex = 14
        Me.LblFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblFault.Visible = False
        '
        'BtnFaultReset
        '
        Me.BtnFaultReset.BackColor = System.Drawing.Color.Red
        Me.BtnFaultReset.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFaultReset.FlatAppearance.BorderSize = 2
        Me.BtnFaultReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFaultReset.Location = New System.Drawing.Point(10, 9)
        Me.BtnFaultReset.Name = "BtnFaultReset"
        Me.BtnFaultReset.Size = New System.Drawing.Size(94, 46)
        Me.BtnFaultReset.TabIndex = 13
        Me.BtnFaultReset.TabStop = False
        Me.BtnFaultReset.Text = "Reset"
        Me.BtnFaultReset.UseVisualStyleBackColor = False
        Me.BtnFaultReset.Visible = False
        '
        'LblReady
        '
        Me.LblReady.BackColor = System.Drawing.Color.Silver
        Me.LblReady.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReady.Location = New System.Drawing.Point(460, 310)
        Me.LblReady.Margin = New System.Windows.Forms.Padding(0)
        Me.LblReady.Name = "LblReady"
        Me.LblReady.Size = New System.Drawing.Size(101, 47)
        Me.LblReady.TabIndex = 11
        Me.LblReady.Text = " Ready"
        Me.LblReady.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit
        '
        Me.LblLimit.BackColor = System.Drawing.Color.Silver
        Me.LblLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit.Location = New System.Drawing.Point(349, 310)
        Me.LblLimit.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit.Name = "LblLimit"
        Me.LblLimit.Size = New System.Drawing.Size(101, 47)
        Me.LblLimit.TabIndex = 10
        Me.LblLimit.Text = "Limit"
        Me.LblLimit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLockout_high
        '
        Me.LblLockout_high.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLockout_high.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLockout_high.Location = New System.Drawing.Point(238, 310)
        Me.LblLockout_high.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLockout_high.Name = "LblLockout_high"
        Me.LblLockout_high.Size = New System.Drawing.Size(101, 47)
        Me.LblLockout_high.TabIndex = 9
        Me.LblLockout_high.Text = "Lockout"
        Me.LblLockout_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarning_high
        '
        Me.LblWarning_high.BackColor = System.Drawing.Color.Yellow
        Me.LblWarning_high.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarning_high.Location = New System.Drawing.Point(127, 310)
        Me.LblWarning_high.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarning_high.Name = "LblWarning_high"
        Me.LblWarning_high.Size = New System.Drawing.Size(101, 47)
        Me.LblWarning_high.TabIndex = 8
        Me.LblWarning_high.Text = "Warning"
        Me.LblWarning_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLockout
        '
        Me.LblLockout.BackColor = System.Drawing.Color.Silver
        Me.LblLockout.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLockout.Location = New System.Drawing.Point(238, 310)
        Me.LblLockout.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLockout.Name = "LblLockout"
        Me.LblLockout.Size = New System.Drawing.Size(101, 47)
        Me.LblLockout.TabIndex = 6
        Me.LblLockout.Text = "Lockout"
        Me.LblLockout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarning
        '
        Me.LblWarning.BackColor = System.Drawing.Color.Silver
        Me.LblWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarning.Location = New System.Drawing.Point(127, 310)
        Me.LblWarning.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarning.Name = "LblWarning"
        Me.LblWarning.Size = New System.Drawing.Size(101, 47)
        Me.LblWarning.TabIndex = 5
        Me.LblWarning.Text = "Warning"
        Me.LblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblOutput)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(220, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(343, 216)
        Me.Panel1.TabIndex = 3
        '
        'LblOutput
        '
        Me.LblOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 70.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOutput.Location = New System.Drawing.Point(0, 74)
        Me.LblOutput.Name = "LblOutput"
        Me.LblOutput.Size = New System.Drawing.Size(343, 142)
        Me.LblOutput.TabIndex = 1
        Me.LblOutput.Text = "-"
        Me.LblOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 74)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Output (Hz)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LblSpeedSet)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(10, 114)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(192, 121)
        Me.Panel2.TabIndex = 4
        '
        'LblSpeedSet
        '
        Me.LblSpeedSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSpeedSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSpeedSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSpeedSet.Location = New System.Drawing.Point(0, 44)
        Me.LblSpeedSet.Name = "LblSpeedSet"
        Me.LblSpeedSet.Size = New System.Drawing.Size(190, 75)
        Me.LblSpeedSet.TabIndex = 1
        Me.LblSpeedSet.Text = "-"
        Me.LblSpeedSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 44)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Setting"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFaulted_high
        '
        Me.LblFaulted_high.BackColor = System.Drawing.Color.Red
        Me.LblFaulted_high.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFaulted_high.Location = New System.Drawing.Point(16, 310)
        Me.LblFaulted_high.Margin = New System.Windows.Forms.Padding(0)
        Me.LblFaulted_high.Name = "LblFaulted_high"
        Me.LblFaulted_high.Size = New System.Drawing.Size(101, 47)
        Me.LblFaulted_high.TabIndex = 7
        Me.LblFaulted_high.Text = "Fault"
        Me.LblFaulted_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFaulted
        '
        Me.LblFaulted.BackColor = System.Drawing.Color.Silver
        Me.LblFaulted.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFaulted.Location = New System.Drawing.Point(16, 310)
        Me.LblFaulted.Margin = New System.Windows.Forms.Padding(0)
        Me.LblFaulted.Name = "LblFaulted"
        Me.LblFaulted.Size = New System.Drawing.Size(101, 47)
        Me.LblFaulted.TabIndex = 4
        Me.LblFaulted.Text = "Fault"
        Me.LblFaulted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Black
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(457, 307)
        Me.Label135.Margin = New System.Windows.Forms.Padding(0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(107, 53)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "nothing"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Black
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(346, 307)
        Me.Label134.Margin = New System.Windows.Forms.Padding(0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(107, 53)
        Me.Label134.TabIndex = 19
        Me.Label134.Text = "nothing"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Black
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(235, 307)
        Me.Label133.Margin = New System.Windows.Forms.Padding(0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(107, 53)
        Me.Label133.TabIndex = 18
        Me.Label133.Text = "nothing"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Black
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(124, 307)
        Me.Label132.Margin = New System.Windows.Forms.Padding(0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(107, 53)
        Me.Label132.TabIndex = 17
        Me.Label132.Text = "nothing"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Black
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(13, 307)
        Me.Label131.Margin = New System.Windows.Forms.Padding(0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(107, 53)
        Me.Label131.TabIndex = 16
        Me.Label131.Text = "nothing"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLockoutTime
        '
        Me.LblLockoutTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblLockoutTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLockoutTime.Location = New System.Drawing.Point(237, 287)
        Me.LblLockoutTime.Name = "LblLockoutTime"
        Me.LblLockoutTime.Size = New System.Drawing.Size(102, 21)
        Me.LblLockoutTime.TabIndex = 23
        Me.LblLockoutTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbMeterVal
        '
        Me.TbMeterVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbMeterVal.Controls.Add(Me.Panel8)
        Me.TbMeterVal.Controls.Add(Me.Panel7)
        Me.TbMeterVal.Controls.Add(Me.Panel6)
        Me.TbMeterVal.Controls.Add(Me.Panel5)
        Me.TbMeterVal.Controls.Add(Me.Panel4)
        Me.TbMeterVal.Controls.Add(Me.Panel3)
        Me.TbMeterVal.Location = New System.Drawing.Point(4, 27)
        Me.TbMeterVal.Name = "TbMeterVal"
        Me.TbMeterVal.Padding = New System.Windows.Forms.Padding(3)
        Me.TbMeterVal.Size = New System.Drawing.Size(575, 370)
        Me.TbMeterVal.TabIndex = 1
        Me.TbMeterVal.Text = "Meter Display"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Controls.Add(Me.Label138)
        Me.Panel8.Controls.Add(Me.Label137)
        Me.Panel8.Controls.Add(Me.Label136)
        Me.Panel8.Controls.Add(Me.LblCurrentC)
        Me.Panel8.Controls.Add(Me.LblCurrentB)
        Me.Panel8.Controls.Add(Me.LblCurrentA)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Location = New System.Drawing.Point(201, 195)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(182, 150)
        Me.Panel8.TabIndex = 5
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.White
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(2, 114)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(50, 35)
        Me.Label138.TabIndex = 6
        Me.Label138.Text = "C:"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.White
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(2, 79)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(50, 35)
        Me.Label137.TabIndex = 5
        Me.Label137.Text = "B:"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.White
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(2, 44)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(50, 35)
        Me.Label136.TabIndex = 4
        Me.Label136.Text = "A:"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCurrentC
        '
        Me.LblCurrentC.BackColor = System.Drawing.Color.White
        Me.LblCurrentC.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrentC.Location = New System.Drawing.Point(2, 114)
        Me.LblCurrentC.Name = "LblCurrentC"
        Me.LblCurrentC.Size = New System.Drawing.Size(178, 35)
        Me.LblCurrentC.TabIndex = 3
        Me.LblCurrentC.Text = "-"
        Me.LblCurrentC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCurrentB
        '
        Me.LblCurrentB.BackColor = System.Drawing.Color.White
        Me.LblCurrentB.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrentB.Location = New System.Drawing.Point(2, 79)
        Me.LblCurrentB.Name = "LblCurrentB"
        Me.LblCurrentB.Size = New System.Drawing.Size(178, 35)
        Me.LblCurrentB.TabIndex = 2
        Me.LblCurrentB.Text = "-"
        Me.LblCurrentB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCurrentA
        '
        Me.LblCurrentA.BackColor = System.Drawing.Color.White
        Me.LblCurrentA.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrentA.Location = New System.Drawing.Point(2, 44)
        Me.LblCurrentA.Name = "LblCurrentA"
        Me.LblCurrentA.Size = New System.Drawing.Size(178, 35)
        Me.LblCurrentA.TabIndex = 1
        Me.LblCurrentA.Text = "-"
        Me.LblCurrentA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(182, 44)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Phase Currents"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Controls.Add(Me.LblMotorkW)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(392, 195)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(182, 150)
        Me.Panel7.TabIndex = 5
        '
        'LblMotorkW
        '
        Me.LblMotorkW.BackColor = System.Drawing.Color.White
        Me.LblMotorkW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMotorkW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMotorkW.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMotorkW.Location = New System.Drawing.Point(0, 44)
        Me.LblMotorkW.Name = "LblMotorkW"
        Me.LblMotorkW.Size = New System.Drawing.Size(182, 106)
        Me.LblMotorkW.TabIndex = 1
        Me.LblMotorkW.Text = "-"
        Me.LblMotorkW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(182, 44)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Motor kW"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.LblBusCurrent)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Location = New System.Drawing.Point(201, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(182, 150)
        Me.Panel6.TabIndex = 5
        '
        'LblBusCurrent
        '
        Me.LblBusCurrent.BackColor = System.Drawing.Color.White
        Me.LblBusCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBusCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBusCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBusCurrent.Location = New System.Drawing.Point(0, 44)
        Me.LblBusCurrent.Name = "LblBusCurrent"
        Me.LblBusCurrent.Size = New System.Drawing.Size(182, 106)
        Me.LblBusCurrent.TabIndex = 1
        Me.LblBusCurrent.Text = "-"
        Me.LblBusCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(182, 44)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "DC Bus Current"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.LblMotorVoltage)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Location = New System.Drawing.Point(10, 195)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(182, 150)
        Me.Panel5.TabIndex = 5
        '
        'LblMotorVoltage
        '
        Me.LblMotorVoltage.BackColor = System.Drawing.Color.White
        Me.LblMotorVoltage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMotorVoltage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMotorVoltage.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMotorVoltage.Location = New System.Drawing.Point(0, 44)
        Me.LblMotorVoltage.Name = "LblMotorVoltage"
        Me.LblMotorVoltage.Size = New System.Drawing.Size(182, 106)
        Me.LblMotorVoltage.TabIndex = 1
        Me.LblMotorVoltage.Text = "-"
        Me.LblMotorVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(182, 44)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Motor Voltage LL"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.LblPeakTemp)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(392, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(182, 150)
        Me.Panel4.TabIndex = 5
        '
        'LblPeakTemp
        '
        Me.LblPeakTemp.BackColor = System.Drawing.Color.White
        Me.LblPeakTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPeakTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeakTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeakTemp.Location = New System.Drawing.Point(0, 44)
        Me.LblPeakTemp.Name = "LblPeakTemp"
        Me.LblPeakTemp.Size = New System.Drawing.Size(182, 106)
        Me.LblPeakTemp.TabIndex = 1
        Me.LblPeakTemp.Text = "-"
        Me.LblPeakTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 44)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Peak Temp (C)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub
End Class
