Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.tcMeters.Controls.Add(Me.tb32)
        Me.tcMeters.Controls.Add(Me.tb33)
        Me.tcMeters.Controls.Add(Me.tb34)
        Me.tcMeters.Controls.Add(Me.tb35)
        Me.tcMeters.Controls.Add(Me.tb36)
        Me.tcMeters.Controls.Add(Me.tb37)
        Me.tcMeters.Controls.Add(Me.tb38)
        Me.tcMeters.Controls.Add(Me.tb39)
        Me.tcMeters.Controls.Add(Me.tb40)
        Me.tcMeters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMeters.Location = New System.Drawing.Point(0, 0)
        Me.tcMeters.Name = "tcMeters"
        Me.tcMeters.SelectedIndex = 0
        Me.tcMeters.Size = New System.Drawing.Size(555, 370)
        Me.tcMeters.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcMeters.TabIndex = 0
        '
        'tb21
        '
        Me.tb21.Location = New System.Drawing.Point(4, 24)
        Me.tb21.Name = "tb21"
        Me.tb21.Size = New System.Drawing.Size(547, 342)
        Me.tb21.TabIndex = 0
        Me.tb21.Text = "21"
        Me.tb21.UseVisualStyleBackColor = True
        '
        'tb22
        '
        Me.tb22.Location = New System.Drawing.Point(4, 24)
        Me.tb22.Name = "tb22"
        Me.tb22.Size = New System.Drawing.Size(547, 342)
        Me.tb22.TabIndex = 1
        Me.tb22.Text = "22"
        Me.tb22.UseVisualStyleBackColor = True
        '
        'tb23
        '
        Me.tb23.Location = New System.Drawing.Point(4, 24)
        Me.tb23.Name = "tb23"
        Me.tb23.Size = New System.Drawing.Size(547, 342)
        Me.tb23.TabIndex = 2
        Me.tb23.Text = "23"
        Me.tb23.UseVisualStyleBackColor = True
        '
        'tb24
        '
        Me.tb24.Location = New System.Drawing.Point(4, 24)
        Me.tb24.Name = "tb24"
        Me.tb24.Size = New System.Drawing.Size(547, 342)
        Me.tb24.TabIndex = 3
        Me.tb24.Text = "24"
        Me.tb24.UseVisualStyleBackColor = True
        '
        'tb25
        '
        Me.tb25.Location = New System.Drawing.Point(4, 24)
        Me.tb25.Name = "tb25"
        Me.tb25.Size = New System.Drawing.Size(547, 342)
        Me.tb25.TabIndex = 4
        Me.tb25.Text = "25"
        Me.tb25.UseVisualStyleBackColor = True
        '
        'tb26
        '
        Me.tb26.Location = New System.Drawing.Point(4, 24)
        Me.tb26.Name = "tb26"
        Me.tb26.Size = New System.Drawing.Size(547, 342)
        Me.tb26.TabIndex = 5
        Me.tb26.Text = "26"
        Me.tb26.UseVisualStyleBackColor = True
        '
        'tb27
        '
        Me.tb27.Location = New System.Drawing.Point(4, 24)
        Me.tb27.Name = "tb27"
        Me.tb27.Size = New System.Drawing.Size(547, 342)
        Me.tb27.TabIndex = 6
        Me.tb27.Text = "27"
        Me.tb27.UseVisualStyleBackColor = True
        '
        'tb28
        '
        Me.tb28.Location = New System.Drawing.Point(4, 24)
        Me.tb28.Name = "tb28"
        Me.tb28.Size = New System.Drawing.Size(547, 342)
        Me.tb28.TabIndex = 7
        Me.tb28.Text = "28"
        Me.tb28.UseVisualStyleBackColor = True
        '
        'tb29
        '
        Me.tb29.Location = New System.Drawing.Point(4, 24)
        Me.tb29.Name = "tb29"
        Me.tb29.Size = New System.Drawing.Size(547, 342)
        Me.tb29.TabIndex = 8
        Me.tb29.Text = "29"
        Me.tb29.UseVisualStyleBackColor = True
        '
        'tb30
        '
        Me.tb30.Location = New System.Drawing.Point(4, 24)
        Me.tb30.Name = "tb30"
        Me.tb30.Size = New System.Drawing.Size(547, 342)
        Me.tb30.TabIndex = 9
        Me.tb30.Text = "30"
        Me.tb30.UseVisualStyleBackColor = True
        '
        'tb31
        '
        Me.tb31.Location = New System.Drawing.Point(4, 24)
        Me.tb31.Name = "tb31"
        Me.tb31.Size = New System.Drawing.Size(547, 342)
        Me.tb31.TabIndex = 10
        Me.tb31.Text = "31"
        Me.tb31.UseVisualStyleBackColor = True
        '
        'tb32
        '
        Me.tb32.Location = New System.Drawing.Point(4, 24)
        Me.tb32.Name = "tb32"
        Me.tb32.Size = New System.Drawing.Size(547, 342)
        Me.tb32.TabIndex = 11
        Me.tb32.Text = "32"
        Me.tb32.UseVisualStyleBackColor = True
        '
        'tb33
        '
        Me.tb33.Location = New System.Drawing.Point(4, 24)
        Me.tb33.Name = "tb33"
        Me.tb33.Size = New System.Drawing.Size(547, 342)
        Me.tb33.TabIndex = 12
        Me.tb33.Text = "33"
        Me.tb33.UseVisualStyleBackColor = True
        '
        'tb34
        '
        Me.tb34.Location = New System.Drawing.Point(4, 24)
        Me.tb34.Name = "tb34"
        Me.tb34.Size = New System.Drawing.Size(547, 342)
        Me.tb34.TabIndex = 13
        Me.tb34.Text = "34"
        Me.tb34.UseVisualStyleBackColor = True
        '
        'tb35
        '
        Me.tb35.Location = New System.Drawing.Point(4, 24)
        Me.tb35.Name = "tb35"
        Me.tb35.Size = New System.Drawing.Size(547, 342)
        Me.tb35.TabIndex = 14
        Me.tb35.Text = "35"
        Me.tb35.UseVisualStyleBackColor = True
        '
        'tb36
        '
        Me.tb36.Location = New System.Drawing.Point(4, 24)
        Me.tb36.Name = "tb36"
        Me.tb36.Size = New System.Drawing.Size(547, 342)
        Me.tb36.TabIndex = 15
        Me.tb36.Text = "36"
        Me.tb36.UseVisualStyleBackColor = True
        '
        'tb37
        '
        Me.tb37.Location = New System.Drawing.Point(4, 24)
        Me.tb37.Name = "tb37"
        Me.tb37.Size = New System.Drawing.Size(547, 342)
        Me.tb37.TabIndex = 16
        Me.tb37.Text = "37"
        Me.tb37.UseVisualStyleBackColor = True
        '
        'tb38
        '
        Me.tb38.Location = New System.Drawing.Point(4, 24)
        Me.tb38.Name = "tb38"
        Me.tb38.Size = New System.Drawing.Size(547, 342)
        Me.tb38.TabIndex = 17
        Me.tb38.Text = "38"
        Me.tb38.UseVisualStyleBackColor = True
        '
        'tb39
        '
        Me.tb39.Location = New System.Drawing.Point(4, 24)
        Me.tb39.Name = "tb39"
        Me.tb39.Size = New System.Drawing.Size(547, 342)
        Me.tb39.TabIndex = 18
        Me.tb39.Text = "39"
        Me.tb39.UseVisualStyleBackColor = True
        '
        'tb40
        '
        Me.tb40.Location = New System.Drawing.Point(4, 24)
        Me.tb40.Name = "tb40"
        Me.tb40.Size = New System.Drawing.Size(547, 342)
        Me.tb40.TabIndex = 19
        Me.tb40.Text = "40"
        Me.tb40.UseVisualStyleBackColor = True
        '
        'tbFaultLog
        '
        Me.tbFaultLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.tbFaultLog.Location = New System.Drawing.Point(4, 27)
        Me.tbFaultLog.Name = "tbFaultLog"
        Me.tbFaultLog.Size = New System.Drawing.Size(555, 370)
        Me.tbFaultLog.TabIndex = 2
        Me.tbFaultLog.Text = "Fault Log"
        '
        'tbEventLog
        '
        Me.tbEventLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.tbEventLog.Location = New System.Drawing.Point(4, 27)
        Me.tbEventLog.Name = "tbEventLog"
        Me.tbEventLog.Size = New System.Drawing.Size(555, 370)
        Me.tbEventLog.TabIndex = 3
        Me.tbEventLog.Text = "Event Log"
        '
        'PanelConnection
        '
        Me.PanelConnection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelConnection.Controls.Add(Me.lblConnection)
        Me.PanelConnection.Location = New System.Drawing.Point(1000, 0)
        Me.PanelConnection.Name = "PanelConnection"
        Me.PanelConnection.Size = New System.Drawing.Size(150, 24)
        Me.PanelConnection.TabIndex = 60
        '
        'lblConnection
        '
        Me.lblConnection.BackColor = System.Drawing.Color.White
        Me.lblConnection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnection.Location = New System.Drawing.Point(0, 0)
        Me.lblConnection.Name = "lblConnection"
        Me.lblConnection.Size = New System.Drawing.Size(150, 24)
        Me.lblConnection.TabIndex = 0
        Me.lblConnection.Text = "Disconnected"
        Me.lblConnection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlFwd
        '
        Me.pnlFwd.Controls.Add(Me.Panel24)
        Me.pnlFwd.Controls.Add(Me.Panel23)
        Me.pnlFwd.Location = New System.Drawing.Point(0, 0)
        Me.pnlFwd.Name = "pnlFwd"
        Me.pnlFwd.Size = New System.Drawing.Size(234, 105)
        Me.pnlFwd.TabIndex = 61
        Me.pnlFwd.Visible = False
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.lblStopped)
        Me.Panel24.Controls.Add(Me.ShapeContainer2)
        Me.Panel24.Location = New System.Drawing.Point(129, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(105, 105)
        Me.Panel24.TabIndex = 1
        '
        'lblStopped
        '
        Me.lblStopped.AutoSize = True
        Me.lblStopped.BackColor = System.Drawing.Color.Silver
        Me.lblStopped.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopped.Location = New System.Drawing.Point(22, 44)
        Me.lblStopped.Name = "lblStopped"
        Me.lblStopped.Size = New System.Drawing.Size(61, 17)
        Me.lblStopped.TabIndex = 1
        Me.lblStopped.Text = "Stopped"
        Me.lblStopped.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape18})
        Me.ShapeContainer2.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'OvalShape18
        '
        Me.OvalShape18.BackColor = System.Drawing.Color.Silver
        Me.OvalShape18.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape18.BorderWidth = 2
        Me.OvalShape18.Enabled = False
        Me.OvalShape18.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape18.Name = "OvalShape18"
        Me.OvalShape18.Size = New System.Drawing.Size(100, 100)
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.lblRunningFwd)
        Me.Panel23.Controls.Add(Me.lblRunning)
        Me.Panel23.Controls.Add(Me.ShapeContainer1)
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(105, 105)
        Me.Panel23.TabIndex = 0
        '
        'lblRunningFwd
        '
        Me.lblRunningFwd.AutoSize = True
        Me.lblRunningFwd.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRunningFwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningFwd.Location = New System.Drawing.Point(34, 61)
        Me.lblRunningFwd.Name = "lblRunningFwd"
        Me.lblRunningFwd.Size = New System.Drawing.Size(38, 17)
        Me.lblRunningFwd.TabIndex = 1
        Me.lblRunningFwd.Text = "FWD"
        Me.lblRunningFwd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRunning
        '
        Me.lblRunning.AutoSize = True
        Me.lblRunning.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRunning.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunning.Location = New System.Drawing.Point(22, 44)
        Me.lblRunning.Name = "lblRunning"
        Me.lblRunning.Size = New System.Drawing.Size(61, 17)
        Me.lblRunning.TabIndex = 2
        Me.lblRunning.Text = "Running"
        Me.lblRunning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape17})
        Me.ShapeContainer1.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape17
        '
        Me.OvalShape17.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape17.BorderWidth = 2
        Me.OvalShape17.Enabled = False
        Me.OvalShape17.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape17.Name = "OvalShape17"
        Me.OvalShape17.Size = New System.Drawing.Size(100, 100)
        '
        'pnlDecel
        '
        Me.pnlDecel.Controls.Add(Me.Panel28)
        Me.pnlDecel.Controls.Add(Me.Panel26)
        Me.pnlDecel.Location = New System.Drawing.Point(0, 0)
        Me.pnlDecel.Name = "pnlDecel"
        Me.pnlDecel.Size = New System.Drawing.Size(234, 105)
        Me.pnlDecel.TabIndex = 62
        Me.pnlDecel.Visible = False
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.lblDecel)
        Me.Panel28.Controls.Add(Me.ShapeContainer36)
        Me.Panel28.Location = New System.Drawing.Point(129, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(105, 105)
        Me.Panel28.TabIndex = 1
        '
        'lblDecel
        '
        Me.lblDecel.AutoSize = True
        Me.lblDecel.BackColor = System.Drawing.Color.LimeGreen
        Me.lblDecel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDecel.Location = New System.Drawing.Point(30, 44)
        Me.lblDecel.Name = "lblDecel"
        Me.lblDecel.Size = New System.Drawing.Size(45, 17)
        Me.lblDecel.TabIndex = 1
        Me.lblDecel.Text = "Decel"
        Me.lblDecel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer36
        '
        Me.ShapeContainer36.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer36.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer36.Name = "ShapeContainer36"
        Me.ShapeContainer36.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.ovalDecel})
        Me.ShapeContainer36.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer36.TabIndex = 0
        Me.ShapeContainer36.TabStop = False
        '
        'ovalDecel
        '
        Me.ovalDecel.BackColor = System.Drawing.Color.LimeGreen
        Me.ovalDecel.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.ovalDecel.BorderWidth = 2
        Me.ovalDecel.Enabled = False
        Me.ovalDecel.Location = New System.Drawing.Point(1, 2)
        Me.ovalDecel.Name = "ovalDecel"
        Me.ovalDecel.Size = New System.Drawing.Size(100, 100)
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label56)
        Me.Panel26.Controls.Add(Me.ShapeContainer21)
        Me.Panel26.Location = New System.Drawing.Point(0, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(105, 105)
        Me.Panel26.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Silver
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(22, 44)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(61, 17)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "Running"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer21
        '
        Me.ShapeContainer21.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer21.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer21.Name = "ShapeContainer21"
        Me.ShapeContainer21.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape21})
        Me.ShapeContainer21.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer21.TabIndex = 0
        Me.ShapeContainer21.TabStop = False
        '
        'OvalShape21
        '
        Me.OvalShape21.BackColor = System.Drawing.Color.Silver
        Me.OvalShape21.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape21.BorderWidth = 2
        Me.OvalShape21.Enabled = False
        Me.OvalShape21.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape21.Name = "OvalShape21"
        Me.OvalShape21.Size = New System.Drawing.Size(100, 100)
        '
        'pnlRev
        '
        Me.pnlRev.Controls.Add(Me.Panel27)
        Me.pnlRev.Controls.Add(Me.Panel25)
        Me.pnlRev.Location = New System.Drawing.Point(0, 0)
        Me.pnlRev.Name = "pnlRev"
        Me.pnlRev.Size = New System.Drawing.Size(234, 105)
        Me.pnlRev.TabIndex = 63
        Me.pnlRev.Visible = False
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label57)
        Me.Panel27.Controls.Add(Me.ShapeContainer20)
        Me.Panel27.Location = New System.Drawing.Point(129, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(105, 105)
        Me.Panel27.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Silver
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(22, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 17)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Stopped"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer20
        '
        Me.ShapeContainer20.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer20.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer20.Name = "ShapeContainer20"
        Me.ShapeContainer20.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape22})
        Me.ShapeContainer20.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer20.TabIndex = 0
        Me.ShapeContainer20.TabStop = False
        '
        'OvalShape22
        '
        Me.OvalShape22.BackColor = System.Drawing.Color.Silver
        Me.OvalShape22.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape22.BorderWidth = 2
        Me.OvalShape22.Enabled = False
        Me.OvalShape22.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape22.Name = "OvalShape22"
        Me.OvalShape22.Size = New System.Drawing.Size(100, 100)
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label54)
        Me.Panel25.Controls.Add(Me.ShapeContainer18)
        Me.Panel25.Location = New System.Drawing.Point(0, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(105, 105)
        Me.Panel25.TabIndex = 0
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.LimeGreen
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(22, 35)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 34)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "Running" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REV"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer18
        '
        Me.ShapeContainer18.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer18.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer18.Name = "ShapeContainer18"
        Me.ShapeContainer18.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape20})
        Me.ShapeContainer18.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer18.TabIndex = 0
        Me.ShapeContainer18.TabStop = False
        '
        'OvalShape20
        '
        Me.OvalShape20.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape20.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape20.BorderWidth = 2
        Me.OvalShape20.Enabled = False
        Me.OvalShape20.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape20.Name = "OvalShape20"
        Me.OvalShape20.Size = New System.Drawing.Size(100, 100)
        '
        'pnlStartStop
        '
        Me.pnlStartStop.Controls.Add(Me.btnStop)
        Me.pnlStartStop.Controls.Add(Me.btnStart)
        Me.pnlStartStop.Location = New System.Drawing.Point(260, 0)
        Me.pnlStartStop.Name = "pnlStartStop"
        Me.pnlStartStop.Size = New System.Drawing.Size(100, 105)
        Me.pnlStartStop.TabIndex = 64
        Me.pnlStartStop.Visible = False
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Red
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(3, 55)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(94, 46)
        Me.btnStop.TabIndex = 1
        Me.btnStop.TabStop = False
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.LimeGreen
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(3, 3)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(94, 46)
        Me.btnStart.TabIndex = 0
        Me.btnStart.TabStop = False
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'pnlFwdRev
        '
        Me.pnlFwdRev.Controls.Add(Me.btnRev)
        Me.pnlFwdRev.Controls.Add(Me.btnStop2)
        Me.pnlFwdRev.Controls.Add(Me.btnFwd)
        Me.pnlFwdRev.Location = New System.Drawing.Point(260, 0)
        Me.pnlFwdRev.Name = "pnlFwdRev"
        Me.pnlFwdRev.Size = New System.Drawing.Size(200, 105)
        Me.pnlFwdRev.TabIndex = 65
        Me.pnlFwdRev.Visible = False
        '
        'btnRev
        '
        Me.btnRev.BackColor = System.Drawing.Color.LimeGreen
        Me.btnRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRev.Location = New System.Drawing.Point(103, 3)
        Me.btnRev.Name = "btnRev"
        Me.btnRev.Size = New System.Drawing.Size(94, 46)
        Me.btnRev.TabIndex = 1
        Me.btnRev.TabStop = False
        Me.btnRev.Text = "Reverse"
        Me.btnRev.UseVisualStyleBackColor = False
        '
        'btnStop2
        '
        Me.btnStop2.BackColor = System.Drawing.Color.Red
        Me.btnStop2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop2.Location = New System.Drawing.Point(53, 55)
        Me.btnStop2.Name = "btnStop2"
        Me.btnStop2.Size = New System.Drawing.Size(94, 46)
        Me.btnStop2.TabIndex = 2
        Me.btnStop2.TabStop = False
        Me.btnStop2.Text = "Stop"
        Me.btnStop2.UseVisualStyleBackColor = False
        '
        'btnFwd
        '
        Me.btnFwd.BackColor = System.Drawing.Color.LimeGreen
        Me.btnFwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFwd.Location = New System.Drawing.Point(3, 3)
        Me.btnFwd.Name = "btnFwd"
        Me.btnFwd.Size = New System.Drawing.Size(94, 46)
        Me.btnFwd.TabIndex = 0
        Me.btnFwd.TabStop = False
        Me.btnFwd.Text = "Forward"
        Me.btnFwd.UseVisualStyleBackColor = False
        '
        'pnlHide
        '
        Me.pnlHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.pnlHide.Controls.Add(Me.Label_firstScan)
        Me.pnlHide.Controls.Add(Me.ProgressBar_firstScan)
        Me.pnlHide.Location = New System.Drawing.Point(0, 24)
        Me.pnlHide.Name = "pnlHide"
        Me.pnlHide.Size = New System.Drawing.Size(758, 147)
        Me.pnlHide.TabIndex = 61
        '
        'Label_firstScan
        '
        Me.Label_firstScan.AutoSize = True
        Me.Label_firstScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_firstScan.Location = New System.Drawing.Point(12, 50)
        Me.Label_firstScan.Name = "Label_firstScan"
        Me.Label_firstScan.Size = New System.Drawing.Size(139, 17)
        Me.Label_firstScan.TabIndex = 0
        Me.Label_firstScan.Text = "Reading drive values..."
        Me.Label_firstScan.Visible = False
        '
        'ProgressBar_firstScan
        '
        Me.ProgressBar_firstScan.Location = New System.Drawing.Point(15, 75)
        Me.ProgressBar_firstScan.Name = "ProgressBar_firstScan"
        Me.ProgressBar_firstScan.Size = New System.Drawing.Size(400, 23)
        Me.ProgressBar_firstScan.TabIndex = 1
        Me.ProgressBar_firstScan.Visible = False
        '
        'PnlMx
        '
        Me.PnlMx.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.PnlMx.Controls.Add(Me.lblStoppedMx_running)
        Me.PnlMx.Controls.Add(Me.lblStoppedMX_s)
        Me.PnlMx.Controls.Add(Me.lblRunningMx_atSpd)
        Me.PnlMx.Controls.Add(Me.lblRunningMx_inch)
        Me.PnlMx.Controls.Add(Me.LblMxV3)
        Me.PnlMx.Controls.Add(Me.LblMxV2)
        Me.PnlMx.Controls.Add(Me.LblMxV1)
        Me.PnlMx.Controls.Add(Me.LblMxI3)
        Me.PnlMx.Controls.Add(Me.LblMxI2)
        Me.PnlMx.Controls.Add(Me.LblMxI1)
        Me.PnlMx.Controls.Add(Me.Label89)
        Me.PnlMx.Controls.Add(Me.Label90)
        Me.PnlMx.Controls.Add(Me.Label91)
        Me.PnlMx.Controls.Add(Me.Label88)
        Me.PnlMx.Controls.Add(Me.Label87)
        Me.PnlMx.Controls.Add(Me.Label86)
        Me.PnlMx.Controls.Add(Me.Label85)
        Me.PnlMx.Controls.Add(Me.Label83)
        Me.PnlMx.Controls.Add(Me.BtnMxFaultReset)
        Me.PnlMx.Controls.Add(Me.lblFaultedMx_high)
        Me.PnlMx.Controls.Add(Me.lblRunningMx_accel)
        Me.PnlMx.Controls.Add(Me.lblLockoutMx)
        Me.PnlMx.Controls.Add(Me.Label84)
        Me.PnlMx.Controls.Add(Me.Label82)
        Me.PnlMx.Controls.Add(Me.lblRunningMx_stp)
        Me.PnlMx.Controls.Add(Me.Label81)
        Me.PnlMx.Controls.Add(Me.lblReadyMx)
        Me.PnlMx.Controls.Add(Me.lblFaultedMx)
        Me.PnlMx.Controls.Add(Me.Label80)
        Me.PnlMx.Controls.Add(Me.Label79)
        Me.PnlMx.Controls.Add(Me.lblAlarmMx)
        Me.PnlMx.Controls.Add(Me.Label77)
        Me.PnlMx.Controls.Add(Me.btnMxStop)
        Me.PnlMx.Controls.Add(Me.btnMxStart)
        Me.PnlMx.Location = New System.Drawing.Point(9, 30)
        Me.PnlMx.Name = "PnlMx"
        Me.PnlMx.Size = New System.Drawing.Size(749, 135)
        Me.PnlMx.TabIndex = 55
        Me.PnlMx.Visible = False
        '
        'lblStoppedMx_running
        '
        Me.lblStoppedMx_running.BackColor = System.Drawing.Color.Silver
        Me.lblStoppedMx_running.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStoppedMx_running.Location = New System.Drawing.Point(174, 13)
        Me.lblStoppedMx_running.Name = "lblStoppedMx_running"
        Me.lblStoppedMx_running.Size = New System.Drawing.Size(63, 40)
        Me.lblStoppedMx_running.TabIndex = 10
        Me.lblStoppedMx_running.Text = "Stopped"
        Me.lblStoppedMx_running.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStoppedMx_running.Visible = False
        '
        'lblStoppedMX_s
        '
        Me.lblStoppedMX_s.BackColor = System.Drawing.Color.Red
        Me.lblStoppedMX_s.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStoppedMX_s.Location = New System.Drawing.Point(174, 13)
        Me.lblStoppedMX_s.Name = "lblStoppedMX_s"
        Me.lblStoppedMX_s.Size = New System.Drawing.Size(63, 40)
        Me.lblStoppedMX_s.TabIndex = 11
        Me.lblStoppedMX_s.Text = "Stopped"
        Me.lblStoppedMX_s.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRunningMx_atSpd
        '
        Me.lblRunningMx_atSpd.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRunningMx_atSpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningMx_atSpd.Location = New System.Drawing.Point(101, 13)
        Me.lblRunningMx_atSpd.Name = "lblRunningMx_atSpd"
        Me.lblRunningMx_atSpd.Size = New System.Drawing.Size(63, 40)
        Me.lblRunningMx_atSpd.TabIndex = 12
        Me.lblRunningMx_atSpd.Text = "Running"
        Me.lblRunningMx_atSpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRunningMx_atSpd.Visible = False
        '
        'lblRunningMx_inch
        '
        Me.lblRunningMx_inch.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRunningMx_inch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningMx_inch.Location = New System.Drawing.Point(101, 13)
        Me.lblRunningMx_inch.Name = "lblRunningMx_inch"
        Me.lblRunningMx_inch.Size = New System.Drawing.Size(63, 40)
        Me.lblRunningMx_inch.TabIndex = 13
        Me.lblRunningMx_inch.Text = "Inch"
        Me.lblRunningMx_inch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRunningMx_inch.Visible = False
        '
        'LblMxV3
        '
        Me.LblMxV3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxV3.Location = New System.Drawing.Point(488, 92)
        Me.LblMxV3.Name = "LblMxV3"
        Me.LblMxV3.Size = New System.Drawing.Size(55, 14)
        Me.LblMxV3.TabIndex = 14
        Me.LblMxV3.Text = "V"
        Me.LblMxV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMxV2
        '
        Me.LblMxV2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxV2.Location = New System.Drawing.Point(488, 66)
        Me.LblMxV2.Name = "LblMxV2"
        Me.LblMxV2.Size = New System.Drawing.Size(55, 14)
        Me.LblMxV2.TabIndex = 15
        Me.LblMxV2.Text = "V"
        Me.LblMxV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMxV1
        '
        Me.LblMxV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxV1.Location = New System.Drawing.Point(488, 42)
        Me.LblMxV1.Name = "LblMxV1"
        Me.LblMxV1.Size = New System.Drawing.Size(55, 14)
        Me.LblMxV1.TabIndex = 16
        Me.LblMxV1.Text = "V"
        Me.LblMxV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMxI3
        '
        Me.LblMxI3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxI3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxI3.Location = New System.Drawing.Point(607, 92)
        Me.LblMxI3.Name = "LblMxI3"
        Me.LblMxI3.Size = New System.Drawing.Size(55, 14)
        Me.LblMxI3.TabIndex = 17
        Me.LblMxI3.Text = "A"
        Me.LblMxI3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMxI2
        '
        Me.LblMxI2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxI2.Location = New System.Drawing.Point(607, 66)
        Me.LblMxI2.Name = "LblMxI2"
        Me.LblMxI2.Size = New System.Drawing.Size(55, 14)
        Me.LblMxI2.TabIndex = 18
        Me.LblMxI2.Text = "A"
        Me.LblMxI2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMxI1
        '
        Me.LblMxI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMxI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMxI1.Location = New System.Drawing.Point(607, 42)
        Me.LblMxI1.Name = "LblMxI1"
        Me.LblMxI1.Size = New System.Drawing.Size(55, 14)
        Me.LblMxI1.TabIndex = 19
        Me.LblMxI1.Text = "A"
        Me.LblMxI1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(447, 92)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(32, 13)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "V3 = "
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(447, 67)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(32, 13)
        Me.Label90.TabIndex = 21
        Me.Label90.Text = "V2 = "
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(447, 42)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(32, 13)
        Me.Label91.TabIndex = 22
        Me.Label91.Text = "V1 = "
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(570, 92)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(28, 13)
        Me.Label88.TabIndex = 23
        Me.Label88.Text = "I3 = "
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(570, 67)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(28, 13)
        Me.Label87.TabIndex = 24
        Me.Label87.Text = "I2 = "
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(570, 42)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(28, 13)
        Me.Label86.TabIndex = 25
        Me.Label86.Text = "I1 = "
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(485, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(43, 13)
        Me.Label85.TabIndex = 26
        Me.Label85.Text = "Voltage"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(607, 20)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(41, 13)
        Me.Label83.TabIndex = 27
        Me.Label83.Text = "Current"
        '
        'BtnMxFaultReset
        '
        Me.BtnMxFaultReset.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMxFaultReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMxFaultReset.Location = New System.Drawing.Point(244, 62)
        Me.BtnMxFaultReset.Name = "BtnMxFaultReset"
        Me.BtnMxFaultReset.Size = New System.Drawing.Size(85, 46)
        Me.BtnMxFaultReset.TabIndex = 28
        Me.BtnMxFaultReset.TabStop = False
        Me.BtnMxFaultReset.Text = "Fault" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reset"
        Me.BtnMxFaultReset.UseVisualStyleBackColor = False
        Me.BtnMxFaultReset.Visible = False
        '
        'lblFaultedMx_high
        '
        Me.lblFaultedMx_high.BackColor = System.Drawing.Color.Red
        Me.lblFaultedMx_high.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaultedMx_high.Location = New System.Drawing.Point(101, 65)
        Me.lblFaultedMx_high.Name = "lblFaultedMx_high"
        Me.lblFaultedMx_high.Size = New System.Drawing.Size(63, 40)
        Me.lblFaultedMx_high.TabIndex = 29
        Me.lblFaultedMx_high.Text = "Faulted"
        Me.lblFaultedMx_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFaultedMx_high.Visible = False
        '
        'lblRunningMx_accel
        '
        Me.lblRunningMx_accel.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRunningMx_accel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningMx_accel.Location = New System.Drawing.Point(101, 13)
        Me.lblRunningMx_accel.Name = "lblRunningMx_accel"
        Me.lblRunningMx_accel.Size = New System.Drawing.Size(63, 40)
        Me.lblRunningMx_accel.TabIndex = 30
        Me.lblRunningMx_accel.Text = "Running"
        Me.lblRunningMx_accel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRunningMx_accel.Visible = False
        '
        'lblLockoutMx
        '
        Me.lblLockoutMx.BackColor = System.Drawing.Color.Silver
        Me.lblLockoutMx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockoutMx.Location = New System.Drawing.Point(174, 65)
        Me.lblLockoutMx.Name = "lblLockoutMx"
        Me.lblLockoutMx.Size = New System.Drawing.Size(63, 40)
        Me.lblLockoutMx.TabIndex = 31
        Me.lblLockoutMx.Text = "Lockout"
        Me.lblLockoutMx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(171, 62)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(69, 46)
        Me.Label84.TabIndex = 32
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(171, 10)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(69, 46)
        Me.Label82.TabIndex = 33
        '
        'lblRunningMx_stp
        '
        Me.lblRunningMx_stp.BackColor = System.Drawing.Color.Silver
        Me.lblRunningMx_stp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningMx_stp.Location = New System.Drawing.Point(101, 13)
        Me.lblRunningMx_stp.Name = "lblRunningMx_stp"
        Me.lblRunningMx_stp.Size = New System.Drawing.Size(63, 40)
        Me.lblRunningMx_stp.TabIndex = 34
        Me.lblRunningMx_stp.Text = "Running"
        Me.lblRunningMx_stp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(98, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(69, 46)
        Me.Label81.TabIndex = 35
        '
        'lblReadyMx
        '
        Me.lblReadyMx.BackColor = System.Drawing.Color.Silver
        Me.lblReadyMx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReadyMx.Location = New System.Drawing.Point(28, 13)
        Me.lblReadyMx.Name = "lblReadyMx"
        Me.lblReadyMx.Size = New System.Drawing.Size(63, 40)
        Me.lblReadyMx.TabIndex = 36
        Me.lblReadyMx.Text = "Ready"
        Me.lblReadyMx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaultedMx
        '
        Me.lblFaultedMx.BackColor = System.Drawing.Color.Silver
        Me.lblFaultedMx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaultedMx.Location = New System.Drawing.Point(101, 65)
        Me.lblFaultedMx.Name = "lblFaultedMx"
        Me.lblFaultedMx.Size = New System.Drawing.Size(63, 40)
        Me.lblFaultedMx.TabIndex = 37
        Me.lblFaultedMx.Text = "Faulted"
        Me.lblFaultedMx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(98, 62)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(69, 46)
        Me.Label80.TabIndex = 38
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(25, 10)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(69, 46)
        Me.Label79.TabIndex = 39
        '
        'lblAlarmMx
        '
        Me.lblAlarmMx.BackColor = System.Drawing.Color.Silver
        Me.lblAlarmMx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmMx.Location = New System.Drawing.Point(28, 65)
        Me.lblAlarmMx.Name = "lblAlarmMx"
        Me.lblAlarmMx.Size = New System.Drawing.Size(63, 40)
        Me.lblAlarmMx.TabIndex = 40
    End Sub

End Class
