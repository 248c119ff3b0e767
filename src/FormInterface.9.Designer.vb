Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInterface))
        '
        'lblAlarmMx
        '
        Me.lblAlarmMx.Text = "Alarm"
        Me.lblAlarmMx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Black
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(25, 62)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(69, 46)
        Me.Label77.TabIndex = 7
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMxStop
        '
        Me.btnMxStop.BackColor = System.Drawing.Color.Red
        Me.btnMxStop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnMxStop.FlatAppearance.BorderSize = 2
        Me.btnMxStop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnMxStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMxStop.Location = New System.Drawing.Point(335, 62)
        Me.btnMxStop.Name = "btnMxStop"
        Me.btnMxStop.Size = New System.Drawing.Size(94, 46)
        Me.btnMxStop.TabIndex = 6
        Me.btnMxStop.TabStop = False
        Me.btnMxStop.Text = "Stop"
        Me.btnMxStop.UseVisualStyleBackColor = False
        '
        'btnMxStart
        '
        Me.btnMxStart.BackColor = System.Drawing.Color.LimeGreen
        Me.btnMxStart.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.btnMxStart.FlatAppearance.BorderSize = 2
        Me.btnMxStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Lime
        Me.btnMxStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMxStart.Location = New System.Drawing.Point(335, 10)
        Me.btnMxStart.Name = "btnMxStart"
        Me.btnMxStart.Size = New System.Drawing.Size(94, 46)
        Me.btnMxStart.TabIndex = 5
        Me.btnMxStart.TabStop = False
        Me.btnMxStart.Text = "Start"
        Me.btnMxStart.UseVisualStyleBackColor = False
        '
        'pnlDriveTime
        '
        Me.pnlDriveTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.pnlDriveTime.Controls.Add(Me.Label104)
        Me.pnlDriveTime.Controls.Add(Me.Label103)
        Me.pnlDriveTime.Controls.Add(Me.Label102)
        Me.pnlDriveTime.Controls.Add(Me.Label101)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveYear)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveDay)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveMonth)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveSecond)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveMinute)
        Me.pnlDriveTime.Controls.Add(Me.lblDriveHour)
        Me.pnlDriveTime.Location = New System.Drawing.Point(0, 108)
        Me.pnlDriveTime.Name = "pnlDriveTime"
        Me.pnlDriveTime.Size = New System.Drawing.Size(246, 27)
        Me.pnlDriveTime.TabIndex = 52
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(186, 4)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(14, 20)
        Me.Label104.TabIndex = 10
        Me.Label104.Text = "-"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(151, 4)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(14, 20)
        Me.Label103.TabIndex = 9
        Me.Label103.Text = "-"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label102.Location = New System.Drawing.Point(34, 4)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(12, 17)
        Me.Label102.TabIndex = 8
        Me.Label102.Text = ":"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label101.Location = New System.Drawing.Point(70, 4)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(12, 17)
        Me.Label101.TabIndex = 7
        Me.Label101.Text = ":"
        '
        'lblDriveYear
        '
        Me.lblDriveYear.AutoSize = True
        Me.lblDriveYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveYear.Location = New System.Drawing.Point(197, 4)
        Me.lblDriveYear.Name = "lblDriveYear"
        Me.lblDriveYear.Size = New System.Drawing.Size(40, 17)
        Me.lblDriveYear.TabIndex = 6
        Me.lblDriveYear.Text = "____"
        '
        'lblDriveDay
        '
        Me.lblDriveDay.AutoSize = True
        Me.lblDriveDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveDay.Location = New System.Drawing.Point(163, 4)
        Me.lblDriveDay.Name = "lblDriveDay"
        Me.lblDriveDay.Size = New System.Drawing.Size(24, 17)
        Me.lblDriveDay.TabIndex = 5
        Me.lblDriveDay.Text = "__"
        '
        'lblDriveMonth
        '
        Me.lblDriveMonth.AutoSize = True
        Me.lblDriveMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveMonth.Location = New System.Drawing.Point(128, 4)
        Me.lblDriveMonth.Name = "lblDriveMonth"
        Me.lblDriveMonth.Size = New System.Drawing.Size(24, 17)
        Me.lblDriveMonth.TabIndex = 4
        Me.lblDriveMonth.Text = "__"
        '
        'lblDriveSecond
        '
        Me.lblDriveSecond.AutoSize = True
        Me.lblDriveSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveSecond.Location = New System.Drawing.Point(83, 4)
        Me.lblDriveSecond.Name = "lblDriveSecond"
        Me.lblDriveSecond.Size = New System.Drawing.Size(24, 17)
        Me.lblDriveSecond.TabIndex = 3
        Me.lblDriveSecond.Text = "__"
        '
        'lblDriveMinute
        '
        Me.lblDriveMinute.AutoSize = True
        Me.lblDriveMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveMinute.Location = New System.Drawing.Point(45, 4)
        Me.lblDriveMinute.Name = "lblDriveMinute"
        Me.lblDriveMinute.Size = New System.Drawing.Size(24, 17)
        Me.lblDriveMinute.TabIndex = 2
        Me.lblDriveMinute.Text = "__"
        '
        'lblDriveHour
        '
        Me.lblDriveHour.AutoSize = True
        Me.lblDriveHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDriveHour.Location = New System.Drawing.Point(8, 4)
        Me.lblDriveHour.Name = "lblDriveHour"
        Me.lblDriveHour.Size = New System.Drawing.Size(24, 17)
        Me.lblDriveHour.TabIndex = 1
        Me.lblDriveHour.Text = "__"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label52)
        Me.Panel29.Controls.Add(Me.ShapeContainer19)
        Me.Panel29.Location = New System.Drawing.Point(129, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(105, 105)
        Me.Panel29.TabIndex = 56
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Red
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(22, 44)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 17)
        Me.Label52.TabIndex = 46
        Me.Label52.Text = "Stopped"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer19
        '
        Me.ShapeContainer19.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer19.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer19.Name = "ShapeContainer19"
        Me.ShapeContainer19.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape16})
        Me.ShapeContainer19.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer19.TabIndex = 0
        Me.ShapeContainer19.TabStop = False
        '
        'OvalShape16
        '
        Me.OvalShape16.BackColor = System.Drawing.Color.Red
        Me.OvalShape16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape16.BorderWidth = 2
        Me.OvalShape16.Enabled = False
        Me.OvalShape16.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape16.Name = "OvalShape17"
        Me.OvalShape16.Size = New System.Drawing.Size(100, 100)
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label53)
        Me.Panel30.Controls.Add(Me.ShapeContainer17)
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(105, 105)
        Me.Panel30.TabIndex = 57
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Silver
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(22, 44)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 17)
        Me.Label53.TabIndex = 46
        Me.Label53.Text = "Running"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer17
        '
        Me.ShapeContainer17.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer17.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer17.Name = "ShapeContainer17"
        Me.ShapeContainer17.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape15})
        Me.ShapeContainer17.Size = New System.Drawing.Size(105, 105)
        Me.ShapeContainer17.TabIndex = 0
        Me.ShapeContainer17.TabStop = False
        '
        'OvalShape15
        '
        Me.OvalShape15.BackColor = System.Drawing.Color.Silver
        Me.OvalShape15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape15.BorderWidth = 2
        Me.OvalShape15.Enabled = False
        Me.OvalShape15.Location = New System.Drawing.Point(1, 2)
        Me.OvalShape15.Name = "OvalShape17"
        Me.OvalShape15.Size = New System.Drawing.Size(100, 100)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 0
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'PnlPermSpeedOutput
        '
        Me.PnlPermSpeedOutput.BackColor = System.Drawing.Color.White
        Me.PnlPermSpeedOutput.Controls.Add(Me.LblPermOutput)
        Me.PnlPermSpeedOutput.Controls.Add(Me.Label140)
        Me.PnlPermSpeedOutput.Location = New System.Drawing.Point(525, 0)
        Me.PnlPermSpeedOutput.Name = "PnlPermSpeedOutput"
        Me.PnlPermSpeedOutput.Size = New System.Drawing.Size(161, 104)
        Me.PnlPermSpeedOutput.TabIndex = 58
        '
        'LblPermOutput
        '
        Me.LblPermOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPermOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPermOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.LblPermOutput.Location = New System.Drawing.Point(0, 48)
        Me.LblPermOutput.Name = "LblPermOutput"
        Me.LblPermOutput.Size = New System.Drawing.Size(161, 56)
        Me.LblPermOutput.TabIndex = 1
        Me.LblPermOutput.Text = "-"
        Me.LblPermOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label140.Location = New System.Drawing.Point(0, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(161, 48)
        Me.Label140.TabIndex = 0
        Me.Label140.Text = "Output (Hz)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.dark_gray_logo_21
        Me.PictureBox1.Location = New System.Drawing.Point(796, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(353, 125)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ReadBackgroundWorker
        '
        Me.ReadBackgroundWorker.WorkerReportsProgress = True
        '
        'btnCaUnfreeze
        '
        Me.btnCaUnfreeze.BackColor = System.Drawing.SystemColors.Control
        Me.btnCaUnfreeze.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCaUnfreeze.FlatAppearance.BorderSize = 2
        Me.btnCaUnfreeze.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCaUnfreeze.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaUnfreeze.Location = New System.Drawing.Point(138, 68)
        Me.btnCaUnfreeze.Name = "btnCaUnfreeze"
        Me.btnCaUnfreeze.Size = New System.Drawing.Size(94, 46)
        Me.btnCaUnfreeze.TabIndex = 6
        Me.btnCaUnfreeze.TabStop = False
        Me.btnCaUnfreeze.Text = "Unfreeze" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Meters"
        Me.btnCaUnfreeze.UseVisualStyleBackColor = False
        '
        'Label289
        '
        Me.Label289.BackColor = System.Drawing.Color.Black
        Me.Label289.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label289.Location = New System.Drawing.Point(25, 10)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(69, 46)
        Me.Label289.TabIndex = 10
        Me.Label289.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCaFaultReset
        '
        Me.btnCaFaultReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnCaFaultReset.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCaFaultReset.FlatAppearance.BorderSize = 2
        Me.btnCaFaultReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCaFaultReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaFaultReset.Location = New System.Drawing.Point(38, 68)
        Me.btnCaFaultReset.Name = "btnCaFaultReset"
        Me.btnCaFaultReset.Size = New System.Drawing.Size(94, 46)
        Me.btnCaFaultReset.TabIndex = 17
        Me.btnCaFaultReset.TabStop = False
        Me.btnCaFaultReset.Text = "Fault" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reset"
        Me.btnCaFaultReset.UseVisualStyleBackColor = False
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(407, 20)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(41, 13)
        Me.Label282.TabIndex = 18
        Me.Label282.Text = "Current"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(286, 20)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(43, 13)
        Me.Label281.TabIndex = 19
        Me.Label281.Text = "Voltage"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.Location = New System.Drawing.Point(370, 42)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(28, 13)
        Me.Label277.TabIndex = 20
        Me.Label277.Text = "I1 = "
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.Location = New System.Drawing.Point(370, 67)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(28, 13)
        Me.Label273.TabIndex = 21
        Me.Label273.Text = "I2 = "
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.Location = New System.Drawing.Point(370, 92)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(28, 13)
        Me.Label268.TabIndex = 22
        Me.Label268.Text = "I3 = "
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.Location = New System.Drawing.Point(247, 42)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(32, 13)
        Me.Label260.TabIndex = 23
        Me.Label260.Text = "V1 = "
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.Location = New System.Drawing.Point(247, 67)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(32, 13)
        Me.Label258.TabIndex = 24
        Me.Label258.Text = "V2 = "
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.Location = New System.Drawing.Point(247, 92)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(32, 13)
        Me.Label257.TabIndex = 25
        Me.Label257.Text = "V3 = "
        '
        'lblCaI1
        '
        Me.lblCaI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaI1.Location = New System.Drawing.Point(407, 42)
        Me.lblCaI1.Name = "lblCaI1"
        Me.lblCaI1.Size = New System.Drawing.Size(55, 14)
        Me.lblCaI1.TabIndex = 26
        Me.lblCaI1.Text = "A"
        Me.lblCaI1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaI2
        '
        Me.lblCaI2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaI2.Location = New System.Drawing.Point(407, 66)
        Me.lblCaI2.Name = "lblCaI2"
        Me.lblCaI2.Size = New System.Drawing.Size(55, 14)
        Me.lblCaI2.TabIndex = 27
        Me.lblCaI2.Text = "A"
        Me.lblCaI2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaI3
        '
        Me.lblCaI3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaI3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaI3.Location = New System.Drawing.Point(407, 92)
        Me.lblCaI3.Name = "lblCaI3"
        Me.lblCaI3.Size = New System.Drawing.Size(55, 14)
        Me.lblCaI3.TabIndex = 28
        Me.lblCaI3.Text = "A"
        Me.lblCaI3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaV1
        '
        Me.lblCaV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaV1.Location = New System.Drawing.Point(288, 42)
        Me.lblCaV1.Name = "lblCaV1"
        Me.lblCaV1.Size = New System.Drawing.Size(55, 14)
        Me.lblCaV1.TabIndex = 29
        Me.lblCaV1.Text = "V"
        Me.lblCaV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaV2
        '
        Me.lblCaV2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaV2.Location = New System.Drawing.Point(288, 66)
        Me.lblCaV2.Name = "lblCaV2"
        Me.lblCaV2.Size = New System.Drawing.Size(55, 14)
        Me.lblCaV2.TabIndex = 30
        Me.lblCaV2.Text = "V"
        Me.lblCaV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaV3
        '
        Me.lblCaV3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCaV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaV3.Location = New System.Drawing.Point(288, 92)
        Me.lblCaV3.Name = "lblCaV3"
        Me.lblCaV3.Size = New System.Drawing.Size(55, 14)
        Me.lblCaV3.TabIndex = 31
        Me.lblCaV3.Text = "V"
        Me.lblCaV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlMX_31
        '
        Me.PnlMX_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.PnlMX_31.Controls.Add(Me.lblFaultedMxCa_high)
        Me.PnlMX_31.Controls.Add(Me.lblCaV3)
        Me.PnlMX_31.Controls.Add(Me.lblCaV2)
        Me.PnlMX_31.Controls.Add(Me.lblCaV1)
        Me.PnlMX_31.Controls.Add(Me.lblCaI3)
        Me.PnlMX_31.Controls.Add(Me.lblCaI2)
        Me.PnlMX_31.Controls.Add(Me.lblCaI1)
        Me.PnlMX_31.Controls.Add(Me.Label257)
        Me.PnlMX_31.Controls.Add(Me.Label258)
        Me.PnlMX_31.Controls.Add(Me.Label260)
        Me.PnlMX_31.Controls.Add(Me.Label268)
        Me.PnlMX_31.Controls.Add(Me.Label273)
        Me.PnlMX_31.Controls.Add(Me.Label277)
        Me.PnlMX_31.Controls.Add(Me.Label281)
        Me.PnlMX_31.Controls.Add(Me.Label282)
        Me.PnlMX_31.Controls.Add(Me.btnCaFaultReset)
        Me.PnlMX_31.Controls.Add(Me.lblRunningMxCa)
        Me.PnlMX_31.Controls.Add(Me.Label289)
        Me.PnlMX_31.Controls.Add(Me.Label291)
        Me.PnlMX_31.Controls.Add(Me.Label293)
        Me.PnlMX_31.Controls.Add(Me.lblAlarmMxCa)
        Me.PnlMX_31.Controls.Add(Me.Label295)
        Me.PnlMX_31.Controls.Add(Me.btnCaUnfreeze)
        Me.PnlMX_31.Location = New System.Drawing.Point(9, 30)
        Me.PnlMX_31.Name = "PnlMX_31"
        Me.PnlMX_31.Size = New System.Drawing.Size(749, 135)
        Me.PnlMX_31.TabIndex = 59
        Me.PnlMX_31.Visible = False
        '
        'lblFaultedMxCa_high
        '
        Me.lblFaultedMxCa_high.BackColor = System.Drawing.Color.Red
        Me.lblFaultedMxCa_high.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaultedMxCa_high.Location = New System.Drawing.Point(174, 13)
        Me.lblFaultedMxCa_high.Name = "lblFaultedMxCa_high"
        Me.lblFaultedMxCa_high.Size = New System.Drawing.Size(63, 40)
        Me.lblFaultedMxCa_high.TabIndex = 32
        Me.lblFaultedMxCa_high.Text = "Faulted"
        Me.lblFaultedMxCa_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFaultedMxCa_high.Visible = False
        '
        'lblRunningMxCa
        '
        Me.lblRunningMxCa.BackColor = System.Drawing.Color.Silver
        Me.lblRunningMxCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningMxCa.Location = New System.Drawing.Point(28, 13)
        Me.lblRunningMxCa.Name = "lblRunningMxCa"
        Me.lblRunningMxCa.Size = New System.Drawing.Size(63, 40)
        Me.lblRunningMxCa.TabIndex = 0
        Me.lblRunningMxCa.Text = "Running"
        Me.lblRunningMxCa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label291
        '
        Me.Label291.BackColor = System.Drawing.Color.Silver
        Me.Label291.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(174, 13)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(63, 40)
        Me.Label291.TabIndex = 3
        Me.Label291.Text = "Faulted"
        Me.Label291.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label293
        '
        Me.Label293.BackColor = System.Drawing.Color.Black
        Me.Label293.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label293.Location = New System.Drawing.Point(171, 10)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(69, 46)
        Me.Label293.TabIndex = 8
        Me.Label293.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmMxCa
        '
        Me.lblAlarmMxCa.BackColor = System.Drawing.Color.Silver
        Me.lblAlarmMxCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmMxCa.Location = New System.Drawing.Point(101, 13)
        Me.lblAlarmMxCa.Name = "lblAlarmMxCa"
        Me.lblAlarmMxCa.Size = New System.Drawing.Size(63, 40)
        Me.lblAlarmMxCa.TabIndex = 2
        Me.lblAlarmMxCa.Text = "Alarm"
        Me.lblAlarmMxCa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label295
        '
        Me.Label295.BackColor = System.Drawing.Color.Black
        Me.Label295.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label295.Location = New System.Drawing.Point(98, 10)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(69, 46)
        Me.Label295.TabIndex = 7
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRelays_31
        '
        Me.pnlRelays_31.Controls.Add(Me.Label288)
        Me.pnlRelays_31.Controls.Add(Me.Label245)
        Me.pnlRelays_31.Controls.Add(Me.Label248)
        Me.pnlRelays_31.Controls.Add(Me.Label253)
        Me.pnlRelays_31.Controls.Add(Me.Label254)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay8)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay7)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay6)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay5)
        Me.pnlRelays_31.Controls.Add(Me.Label249)
        Me.pnlRelays_31.Controls.Add(Me.Label250)
        Me.pnlRelays_31.Controls.Add(Me.Label251)
        Me.pnlRelays_31.Controls.Add(Me.Label252)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay4)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay3)
        Me.pnlRelays_31.Controls.Add(Me.lblCaRelay1)
        Me.pnlRelays_31.Location = New System.Drawing.Point(636, 30)
        Me.pnlRelays_31.Name = "pnlRelays_31"
        Me.pnlRelays_31.Size = New System.Drawing.Size(514, 140)
        Me.pnlRelays_31.TabIndex = 53
        Me.pnlRelays_31.Visible = False
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(8, 8)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(128, 13)
        Me.Label288.TabIndex = 32
        Me.Label288.Text = "Click a box to toggle relay"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(378, 97)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(75, 13)
        Me.Label245.TabIndex = 31
        Me.Label245.Text = "8: Alarm Relay"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(378, 77)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(125, 13)
        Me.Label248.TabIndex = 30
        Me.Label248.Text = "7: Tower Fan Relay High"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(378, 57)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(123, 13)
        Me.Label253.TabIndex = 29
        Me.Label253.Text = "6: Tower Fan Relay Low"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(378, 37)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(132, 13)
        Me.Label254.TabIndex = 28
        Me.Label254.Text = "5: Condenser Water Pump"
        '
        'lblCaRelay8
        '
        Me.lblCaRelay8.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay8.Location = New System.Drawing.Point(275, 93)
        Me.lblCaRelay8.Name = "lblCaRelay8"
        Me.lblCaRelay8.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay8.TabIndex = 27
        Me.lblCaRelay8.Text = "Alarm"
        '
        'lblCaRelay7
        '
        Me.lblCaRelay7.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay7.Location = New System.Drawing.Point(275, 73)
        Me.lblCaRelay7.Name = "lblCaRelay7"
        Me.lblCaRelay7.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay7.TabIndex = 26
        Me.lblCaRelay7.Text = "Fan High"
        '
        'lblCaRelay6
        '
        Me.lblCaRelay6.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay6.Location = New System.Drawing.Point(275, 53)
        Me.lblCaRelay6.Name = "lblCaRelay6"
        Me.lblCaRelay6.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay6.TabIndex = 25
        Me.lblCaRelay6.Text = "Fan Low"
        '
        'lblCaRelay5
        '
        Me.lblCaRelay5.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay5.Location = New System.Drawing.Point(275, 33)
        Me.lblCaRelay5.Name = "lblCaRelay5"
        Me.lblCaRelay5.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay5.TabIndex = 24
        Me.lblCaRelay5.Text = "Condenser"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(117, 97)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(112, 13)
        Me.Label249.TabIndex = 23
        Me.Label249.Text = "4: Chilled Water Pump"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(117, 77)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(98, 13)
        Me.Label250.TabIndex = 22
        Me.Label250.Text = "3: Shunt Trip Relay"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(117, 57)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(60, 13)
        Me.Label251.TabIndex = 21
        Me.Label251.Text = "2: not used"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(117, 37)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(129, 13)
        Me.Label252.TabIndex = 20
        Me.Label252.Text = "1: Compressor Start Relay"
        '
        'lblCaRelay4
        '
        Me.lblCaRelay4.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay4.Location = New System.Drawing.Point(14, 93)
        Me.lblCaRelay4.Name = "lblCaRelay4"
        Me.lblCaRelay4.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay4.TabIndex = 17
        Me.lblCaRelay4.Text = "Chilled"
        '
        'lblCaRelay3
        '
        Me.lblCaRelay3.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay3.Location = New System.Drawing.Point(14, 73)
        Me.lblCaRelay3.Name = "lblCaRelay3"
        Me.lblCaRelay3.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay3.TabIndex = 16
        Me.lblCaRelay3.Text = "Shunt Trip"
        '
        'lblCaRelay1
        '
        Me.lblCaRelay1.BackColor = System.Drawing.Color.DarkGray
        Me.lblCaRelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaRelay1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaRelay1.Location = New System.Drawing.Point(14, 33)
        Me.lblCaRelay1.Name = "lblCaRelay1"
        Me.lblCaRelay1.Size = New System.Drawing.Size(85, 21)
        Me.lblCaRelay1.TabIndex = 14
        Me.lblCaRelay1.Text = "Start"
        '
        'pnlRelays
        '
        Me.pnlRelays.Controls.Add(Me.Label256)
        Me.pnlRelays.Controls.Add(Me.lblRelay6)
        Me.pnlRelays.Controls.Add(Me.lblRelay5)
        Me.pnlRelays.Controls.Add(Me.lblRelay2)
        Me.pnlRelays.Controls.Add(Me.Label255)
        Me.pnlRelays.Controls.Add(Me.lblRelay4)
        Me.pnlRelays.Controls.Add(Me.lblRelay3)
        Me.pnlRelays.Controls.Add(Me.lblRelay1)
        Me.pnlRelays.Location = New System.Drawing.Point(757, 25)
        Me.pnlRelays.Name = "pnlRelays"
        Me.pnlRelays.Size = New System.Drawing.Size(393, 135)
        Me.pnlRelays.TabIndex = 54
        Me.pnlRelays.Visible = False
        '
        'lblRelay6
        '
        Me.lblRelay6.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay6.Location = New System.Drawing.Point(136, 88)
        Me.lblRelay6.Name = "lblRelay6"
        Me.lblRelay6.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay6.TabIndex = 35
        Me.lblRelay6.Text = "Relay 6"
        '
        'lblRelay5
        '
        Me.lblRelay5.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay5.Location = New System.Drawing.Point(136, 68)
        Me.lblRelay5.Name = "lblRelay5"
        Me.lblRelay5.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay5.TabIndex = 34
        Me.lblRelay5.Text = "Relay 5"
        '
        'lblRelay2
        '
        Me.lblRelay2.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay2.Location = New System.Drawing.Point(14, 68)
        Me.lblRelay2.Name = "lblRelay2"
        Me.lblRelay2.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay2.TabIndex = 33
        Me.lblRelay2.Text = "Relay 2"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(8, 8)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(128, 13)
        Me.Label255.TabIndex = 32
        Me.Label255.Text = "Click a box to toggle relay"
        '
        'lblRelay4
        '
        Me.lblRelay4.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay4.Location = New System.Drawing.Point(136, 48)
        Me.lblRelay4.Name = "lblRelay4"
        Me.lblRelay4.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay4.TabIndex = 17
        Me.lblRelay4.Text = "Relay 4"
        '
        'lblRelay3
        '
        Me.lblRelay3.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay3.Location = New System.Drawing.Point(14, 88)
        Me.lblRelay3.Name = "lblRelay3"
        Me.lblRelay3.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay3.TabIndex = 16
        Me.lblRelay3.Text = "Relay 3"
        '
        'lblRelay1
        '
        Me.lblRelay1.BackColor = System.Drawing.Color.DarkGray
        Me.lblRelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelay1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelay1.Location = New System.Drawing.Point(14, 48)
        Me.lblRelay1.Name = "lblRelay1"
        Me.lblRelay1.Size = New System.Drawing.Size(85, 21)
        Me.lblRelay1.TabIndex = 14
        Me.lblRelay1.Text = "Relay 1"
        '
        'pnlMvDrive
        '
        Me.pnlMvDrive.Controls.Add(Me.pnlDecel)
        Me.pnlMvDrive.Controls.Add(Me.pnlFwd)
        Me.pnlMvDrive.Controls.Add(Me.pnlRev)
        Me.pnlMvDrive.Controls.Add(Me.pnlStartStop)
        Me.pnlMvDrive.Controls.Add(Me.pnlFwdRev)
        Me.pnlMvDrive.Controls.Add(Me.pnlDriveTime)
        Me.pnlMvDrive.Controls.Add(Me.PnlPermSpeedOutput)
        Me.pnlMvDrive.Controls.Add(Me.Panel30)
        Me.pnlMvDrive.Controls.Add(Me.Panel29)
        Me.pnlMvDrive.Location = New System.Drawing.Point(9, 30)
        Me.pnlMvDrive.Name = "pnlMvDrive"
        Me.pnlMvDrive.Size = New System.Drawing.Size(749, 135)
        Me.pnlMvDrive.TabIndex = 53
        Me.pnlMvDrive.Visible = False
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(8, 25)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(251, 13)
        Me.Label256.TabIndex = 36
        Me.Label256.Text = "(relays must be configured as OFF to enable testing)"
        '
        'FormInterface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1150, 572)
        Me.Controls.Add(Me.pnlHide)
        Me.Controls.Add(Me.pnlMvDrive)
        Me.Controls.Add(Me.PnlMX_31)
        Me.Controls.Add(Me.PnlMx)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelConnection)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlRelays_31)
        Me.Controls.Add(Me.pnlRelays)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(2, 2)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormInterface"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RalraNo"
        Me.ContextMenuStrip_meters.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.tcGraphics.ResumeLayout(False)
        Me.TbMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TbMeterVal.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TbIO.ResumeLayout(False)
        Me.TbIO.PerformLayout()
        Me.PnlDO1.ResumeLayout(False)
        Me.PnlDO6.ResumeLayout(False)
        Me.PnlDO3.ResumeLayout(False)
        Me.PnlDO4.ResumeLayout(False)
        Me.PnlDO2.ResumeLayout(False)
        Me.PnlDO5.ResumeLayout(False)
        Me.PnlDI8.ResumeLayout(False)
        Me.PnlDI6.ResumeLayout(False)
        Me.PnlDI4.ResumeLayout(False)
        Me.PnlDI2.ResumeLayout(False)
        Me.PnlDI7.ResumeLayout(False)
        Me.PnlDI5.ResumeLayout(False)
        Me.PnlDI3.ResumeLayout(False)
        Me.PnlDI1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.TbIO_UL.ResumeLayout(False)
        Me.TbIO_UL.PerformLayout()
        Me.pnlDO2U.ResumeLayout(False)
        Me.pnlDI12U.ResumeLayout(False)
        Me.pnlDI10U.ResumeLayout(False)
        Me.pnlDI11U.ResumeLayout(False)
        Me.pnlDI9U.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.pnlDO6U.ResumeLayout(False)
        Me.pnlDO3U.ResumeLayout(False)
        Me.pnlDO4U.ResumeLayout(False)
        Me.pnlDO1U.ResumeLayout(False)
        Me.pnlDO5U.ResumeLayout(False)
        Me.pnlDI8U.ResumeLayout(False)
        Me.pnlDI6U.ResumeLayout(False)
        Me.pnlDI4U.ResumeLayout(False)
        Me.pnlDI2U.ResumeLayout(False)
        Me.pnlDI7U.ResumeLayout(False)
        Me.pnlDI5U.ResumeLayout(False)
        Me.pnlDI3U.ResumeLayout(False)
        Me.pnlDI1U.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.TbCell.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TbLockouts.ResumeLayout(False)
        Me.TbWarnings.ResumeLayout(False)
        Me.TbLimits.ResumeLayout(False)
        Me.tcLists.ResumeLayout(False)
        Me.tbParameters.ResumeLayout(False)
        Me.tcParameters.ResumeLayout(False)
        Me.tbMeters.ResumeLayout(False)
        Me.tcMeters.ResumeLayout(False)
        Me.PanelConnection.ResumeLayout(False)
        Me.pnlFwd.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.pnlDecel.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.pnlRev.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.pnlStartStop.ResumeLayout(False)
        Me.pnlFwdRev.ResumeLayout(False)
        Me.pnlHide.ResumeLayout(False)
        Me.pnlHide.PerformLayout()
        Me.PnlMx.ResumeLayout(False)
        Me.PnlMx.PerformLayout()
        Me.pnlDriveTime.ResumeLayout(False)
        Me.pnlDriveTime.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.PnlPermSpeedOutput.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMX_31.ResumeLayout(False)
        Me.PnlMX_31.PerformLayout()
        Me.pnlRelays_31.ResumeLayout(False)
        Me.pnlRelays_31.PerformLayout()
        Me.pnlRelays.ResumeLayout(False)
        Me.pnlRelays.PerformLayout()
        Me.pnlMvDrive.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
