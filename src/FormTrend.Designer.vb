<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTrend
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTrend))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btnLoadValues = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblChart = New System.Windows.Forms.Label()
        Me.cboChart = New System.Windows.Forms.ComboBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblMinY = New System.Windows.Forms.Label()
        Me.btnLineColor = New System.Windows.Forms.Button()
        Me.lblMaxY = New System.Windows.Forms.Label()
        Me.lblLineColor = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtMinY = New System.Windows.Forms.TextBox()
        Me.txtMaxY = New System.Windows.Forms.TextBox()
        Me.btnSetMult = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.CheckAutoScale = New System.Windows.Forms.CheckBox()
        Me.lblScanRate_text = New System.Windows.Forms.Label()
        Me.lblScanRate_value = New System.Windows.Forms.Label()
        Me.lblXdiv = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TrackBarWidth = New System.Windows.Forms.TrackBar()
        Me.lblLocation_text = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.lblLocation_value = New System.Windows.Forms.Label()
        Me.TrackBarLocation = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplaySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenXMLFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpencsvFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HiddenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValuesAndTrendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrendOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorkerTrend = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip_meterList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip_meterList.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblScanRate_text)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblScanRate_value)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblXdiv)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TrackBarWidth)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblLocation_text)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblWidth)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnReset)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblLocation_value)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TrackBarLocation)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnPause)
        Me.SplitContainer1.Size = New System.Drawing.Size(716, 586)
        Me.SplitContainer1.SplitterDistance = 152
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnLoadValues)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnSearch)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblChart)
        Me.SplitContainer2.Panel2.Controls.Add(Me.cboChart)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblMinY)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnLineColor)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblMaxY)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblLineColor)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtMinY)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtMaxY)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnSetMult)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnHide)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CheckAutoScale)
        Me.SplitContainer2.Size = New System.Drawing.Size(716, 152)
        Me.SplitContainer2.SplitterDistance = 109
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 27
        '
        'btnLoadValues
        '
        Me.btnLoadValues.Location = New System.Drawing.Point(184, 14)
        Me.btnLoadValues.Name = "btnLoadValues"
        Me.btnLoadValues.Size = New System.Drawing.Size(172, 23)
        Me.btnLoadValues.TabIndex = 1
        Me.btnLoadValues.Text = "Load From File..."
        Me.btnLoadValues.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(6, 14)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(172, 23)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Add Meters..."
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(710, 99)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Placeholder for listView added at run time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(manually change size " & _
            "and location in setupListView sub)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'lblChart
        '
        Me.lblChart.AutoSize = True
        Me.lblChart.Location = New System.Drawing.Point(242, 1)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(51, 13)
        Me.lblChart.TabIndex = 107
        Me.lblChart.Text = "Location:"
        Me.lblChart.Visible = False
        '
        'cboChart
        '
        Me.cboChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChart.FormattingEnabled = True
        Me.cboChart.Location = New System.Drawing.Point(244, 15)
        Me.cboChart.Name = "cboChart"
        Me.cboChart.Size = New System.Drawing.Size(49, 21)
        Me.cboChart.TabIndex = 5
        Me.cboChart.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(3, 1)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(38, 13)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Name:"
        Me.lblName.Visible = False
        '
        'lblMinY
        '
        Me.lblMinY.AutoSize = True
        Me.lblMinY.Location = New System.Drawing.Point(324, 1)
        Me.lblMinY.Name = "lblMinY"
        Me.lblMinY.Size = New System.Drawing.Size(37, 13)
        Me.lblMinY.TabIndex = 12
        Me.lblMinY.Text = "Y Min:"
        Me.lblMinY.Visible = False
        '
        'btnLineColor
        '
        Me.btnLineColor.BackColor = System.Drawing.Color.Black
        Me.btnLineColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLineColor.Location = New System.Drawing.Point(203, 15)
        Me.btnLineColor.Name = "btnLineColor"
        Me.btnLineColor.Size = New System.Drawing.Size(35, 20)
        Me.btnLineColor.TabIndex = 3
        Me.btnLineColor.UseVisualStyleBackColor = False
        Me.btnLineColor.Visible = False
        '
        'lblMaxY
        '
        Me.lblMaxY.AutoSize = True
        Me.lblMaxY.Location = New System.Drawing.Point(384, 1)
        Me.lblMaxY.Name = "lblMaxY"
        Me.lblMaxY.Size = New System.Drawing.Size(40, 13)
        Me.lblMaxY.TabIndex = 13
        Me.lblMaxY.Text = "Y Max:"
        Me.lblMaxY.Visible = False
        '
        'lblLineColor
        '
        Me.lblLineColor.AutoSize = True
        Me.lblLineColor.Location = New System.Drawing.Point(200, 1)
        Me.lblLineColor.Name = "lblLineColor"
        Me.lblLineColor.Size = New System.Drawing.Size(34, 13)
        Me.lblLineColor.TabIndex = 106
        Me.lblLineColor.Text = "Color:"
        Me.lblLineColor.Visible = False
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(3, 15)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(195, 20)
        Me.txtName.TabIndex = 3
        Me.txtName.Visible = False
        '
        'txtMinY
        '
        Me.txtMinY.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinY.Location = New System.Drawing.Point(324, 15)
        Me.txtMinY.Name = "txtMinY"
        Me.txtMinY.Size = New System.Drawing.Size(51, 20)
        Me.txtMinY.TabIndex = 7
        Me.txtMinY.Visible = False
        '
        'txtMaxY
        '
        Me.txtMaxY.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxY.Location = New System.Drawing.Point(384, 15)
        Me.txtMaxY.Name = "txtMaxY"
        Me.txtMaxY.Size = New System.Drawing.Size(55, 20)
        Me.txtMaxY.TabIndex = 8
        Me.txtMaxY.Visible = False
        '
        'btnSetMult
        '
        Me.btnSetMult.Location = New System.Drawing.Point(445, 15)
        Me.btnSetMult.Name = "btnSetMult"
        Me.btnSetMult.Size = New System.Drawing.Size(59, 20)
        Me.btnSetMult.TabIndex = 10
        Me.btnSetMult.Text = "Set"
        Me.btnSetMult.UseVisualStyleBackColor = True
        Me.btnSetMult.Visible = False
        '
        'btnHide
        '
        Me.btnHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHide.Location = New System.Drawing.Point(622, 0)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(93, 23)
        Me.btnHide.TabIndex = 108
        Me.btnHide.Text = "Hide Settings"
        Me.btnHide.UseVisualStyleBackColor = True
        Me.btnHide.Visible = False
        '
        'CheckAutoScale
        '
        Me.CheckAutoScale.AutoSize = True
        Me.CheckAutoScale.Checked = True
        Me.CheckAutoScale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckAutoScale.Location = New System.Drawing.Point(511, 17)
        Me.CheckAutoScale.Name = "CheckAutoScale"
        Me.CheckAutoScale.Size = New System.Drawing.Size(96, 17)
        Me.CheckAutoScale.TabIndex = 6
        Me.CheckAutoScale.Text = "Auto-Fit Height"
        Me.CheckAutoScale.UseVisualStyleBackColor = True
        Me.CheckAutoScale.Visible = False
        '
        'lblScanRate_text
        '
        Me.lblScanRate_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblScanRate_text.AutoSize = True
        Me.lblScanRate_text.Location = New System.Drawing.Point(3, 365)
        Me.lblScanRate_text.Name = "lblScanRate_text"
        Me.lblScanRate_text.Size = New System.Drawing.Size(75, 13)
        Me.lblScanRate_text.TabIndex = 119
        Me.lblScanRate_text.Text = "Scan Rate (s):"
        '
        'lblScanRate_value
        '
        Me.lblScanRate_value.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblScanRate_value.AutoSize = True
        Me.lblScanRate_value.Location = New System.Drawing.Point(86, 365)
        Me.lblScanRate_value.Name = "lblScanRate_value"
        Me.lblScanRate_value.Size = New System.Drawing.Size(13, 13)
        Me.lblScanRate_value.TabIndex = 118
        Me.lblScanRate_value.Text = "1"
        '
        'lblXdiv
        '
        Me.lblXdiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblXdiv.AutoSize = True
        Me.lblXdiv.Location = New System.Drawing.Point(53, 413)
        Me.lblXdiv.Name = "lblXdiv"
        Me.lblXdiv.Size = New System.Drawing.Size(31, 13)
        Me.lblXdiv.TabIndex = 117
        Me.lblXdiv.Text = "6000"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 413)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "s/div:"
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.Bisque
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(712, 359)
        Me.Chart1.TabIndex = 115
        Me.Chart1.Text = "Chart1"
        '
        'TrackBarWidth
        '
        Me.TrackBarWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarWidth.Location = New System.Drawing.Point(97, 400)
        Me.TrackBarWidth.Maximum = 100
        Me.TrackBarWidth.Name = "TrackBarWidth"
        Me.TrackBarWidth.Size = New System.Drawing.Size(527, 45)
        Me.TrackBarWidth.TabIndex = 22
        Me.TrackBarWidth.TickFrequency = 10
        Me.TrackBarWidth.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarWidth.Value = 10
        '
        'lblLocation_text
        '
        Me.lblLocation_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLocation_text.AutoSize = True
        Me.lblLocation_text.Location = New System.Drawing.Point(3, 376)
        Me.lblLocation_text.Name = "lblLocation_text"
        Me.lblLocation_text.Size = New System.Drawing.Size(51, 13)
        Me.lblLocation_text.TabIndex = 114
        Me.lblLocation_text.Text = "Location:"
        Me.lblLocation_text.Visible = False
        '
        'lblWidth
        '
        Me.lblWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(53, 399)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(31, 13)
        Me.lblWidth.TabIndex = 113
        Me.lblWidth.Text = "6000"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.Location = New System.Drawing.Point(626, 403)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(89, 23)
        Me.btnReset.TabIndex = 26
        Me.btnReset.Text = "Restart"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'lblLocation_value
        '
        Me.lblLocation_value.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLocation_value.AutoSize = True
        Me.lblLocation_value.Location = New System.Drawing.Point(52, 376)
        Me.lblLocation_value.Name = "lblLocation_value"
        Me.lblLocation_value.Size = New System.Drawing.Size(31, 13)
        Me.lblLocation_value.TabIndex = 110
        Me.lblLocation_value.Text = "6000"
        Me.lblLocation_value.Visible = False
        '
        'TrackBarLocation
        '
        Me.TrackBarLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarLocation.Location = New System.Drawing.Point(97, 368)
        Me.TrackBarLocation.Maximum = 600
        Me.TrackBarLocation.Name = "TrackBarLocation"
        Me.TrackBarLocation.Size = New System.Drawing.Size(527, 45)
        Me.TrackBarLocation.TabIndex = 20
        Me.TrackBarLocation.TickFrequency = 60
        Me.TrackBarLocation.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarLocation.Value = 60
        Me.TrackBarLocation.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Width (s):"
        '
        'btnPause
        '
        Me.btnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPause.Location = New System.Drawing.Point(626, 374)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(89, 23)
        Me.btnPause.TabIndex = 25
        Me.btnPause.Text = "Stop"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LegendToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(716, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.LoadToolStripMenuItem, Me.ToolStripSeparator2, Me.AddToolStripMenuItem, Me.ToolStripSeparator1, Me.OpenXMLFolderToolStripMenuItem, Me.OpencsvFolderToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValuesToolStripMenuItem, Me.DisplaySettingsToolStripMenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'ValuesToolStripMenuItem
        '
        Me.ValuesToolStripMenuItem.Name = "ValuesToolStripMenuItem"
        Me.ValuesToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ValuesToolStripMenuItem.Text = "Values..."
        '
        'DisplaySettingsToolStripMenuItem
        '
        Me.DisplaySettingsToolStripMenuItem.Name = "DisplaySettingsToolStripMenuItem"
        Me.DisplaySettingsToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.DisplaySettingsToolStripMenuItem.Text = "Display Settings..."
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LoadToolStripMenuItem.Text = "&Load..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(158, 6)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.AddToolStripMenuItem.Text = "&Add Meters..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'OpenXMLFolderToolStripMenuItem
        '
        Me.OpenXMLFolderToolStripMenuItem.Name = "OpenXMLFolderToolStripMenuItem"
        Me.OpenXMLFolderToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpenXMLFolderToolStripMenuItem.Text = "Open &xml Folder"
        '
        'OpencsvFolderToolStripMenuItem
        '
        Me.OpencsvFolderToolStripMenuItem.Name = "OpencsvFolderToolStripMenuItem"
        Me.OpencsvFolderToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpencsvFolderToolStripMenuItem.Text = "Open &csv Folder"
        '
        'LegendToolStripMenuItem
        '
        Me.LegendToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RightToolStripMenuItem, Me.LeftToolStripMenuItem, Me.HiddenToolStripMenuItem})
        Me.LegendToolStripMenuItem.Name = "LegendToolStripMenuItem"
        Me.LegendToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.LegendToolStripMenuItem.Text = "Legend"
        '
        'RightToolStripMenuItem
        '
        Me.RightToolStripMenuItem.Name = "RightToolStripMenuItem"
        Me.RightToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.RightToolStripMenuItem.Text = "&Right"
        '
        'LeftToolStripMenuItem
        '
        Me.LeftToolStripMenuItem.Name = "LeftToolStripMenuItem"
        Me.LeftToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.LeftToolStripMenuItem.Text = "&Left"
        '
        'HiddenToolStripMenuItem
        '
        Me.HiddenToolStripMenuItem.Name = "HiddenToolStripMenuItem"
        Me.HiddenToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.HiddenToolStripMenuItem.Text = "&Hidden"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FullToolStripMenuItem, Me.ValuesAndTrendToolStripMenuItem, Me.TrendOnlyToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'FullToolStripMenuItem
        '
        Me.FullToolStripMenuItem.Name = "FullToolStripMenuItem"
        Me.FullToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.FullToolStripMenuItem.Text = "Full"
        '
        'ValuesAndTrendToolStripMenuItem
        '
        Me.ValuesAndTrendToolStripMenuItem.Name = "ValuesAndTrendToolStripMenuItem"
        Me.ValuesAndTrendToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ValuesAndTrendToolStripMenuItem.Text = "Values and Trend"
        '
        'TrendOnlyToolStripMenuItem
        '
        Me.TrendOnlyToolStripMenuItem.Name = "TrendOnlyToolStripMenuItem"
        Me.TrendOnlyToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.TrendOnlyToolStripMenuItem.Text = "Trend Only"
        '
        'BackgroundWorkerTrend
        '
        Me.BackgroundWorkerTrend.WorkerReportsProgress = True
        Me.BackgroundWorkerTrend.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip_meterList
        '
        Me.ContextMenuStrip_meterList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip_meterList.Name = "ContextMenuStrip_meterList"
        Me.ContextMenuStrip_meterList.Size = New System.Drawing.Size(108, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'FormTrend
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(716, 608)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormTrend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meter Trend"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip_meterList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents lblName As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents txtMaxY As TextBox
    Friend WithEvents txtMinY As TextBox
    Friend WithEvents lblMaxY As Label
    Friend WithEvents lblMinY As Label
    Friend WithEvents btnSetMult As Button
    Friend WithEvents btnPause As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplaySettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ValuesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackgroundWorkerTrend As System.ComponentModel.BackgroundWorker
    Friend WithEvents TrackBarWidth As TrackBar
    Friend WithEvents TrackBarLocation As TrackBar
    Friend WithEvents Label3 As Label
    Friend WithEvents btnLineColor As Button
    Friend WithEvents lblLineColor As Label
    Friend WithEvents lblLocation_value As Label
    Friend WithEvents LegendToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RightToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LeftToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HiddenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnLoadValues As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents ViewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FullToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ValuesAndTrendToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrendOnlyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblLocation_text As Label
    Friend WithEvents lblWidth As Label
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents CheckAutoScale As CheckBox
    Friend WithEvents cboChart As ComboBox
    Friend WithEvents lblChart As Label
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents lblXdiv As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnHide As Button
    Friend WithEvents ContextMenuStrip_meterList As ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblScanRate_text As Label
    Friend WithEvents lblScanRate_value As Label
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents OpenXMLFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpencsvFolderToolStripMenuItem As ToolStripMenuItem
End Class
