Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Panel3.BackColor = Color.Silver
        Panel3.Controls.Add(Me.LblDCVoltage)
        Panel3.Controls.Add(Me.Label4)
        Panel3.Location = New System.Drawing.Point(10, 20)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(182, 150)
        Panel3.TabIndex = 5
        '
        'LblDCVoltage
        '
        LblDCVoltage.BackColor = System.Drawing.Color.White
        LblDCVoltage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblDCVoltage.Dock = System.Windows.Forms.DockStyle.Fill
        LblDCVoltage.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDCVoltage.Location = New System.Drawing.Point(0, 44)
        LblDCVoltage.Name = "LblDCVoltage"
        LblDCVoltage.Size = New System.Drawing.Size(182, 106)
        LblDCVoltage.TabIndex = 1
        LblDCVoltage.Text = "-"
        LblDCVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label4.Dock = System.Windows.Forms.DockStyle.Top
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(0, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(182, 44)
        Label4.TabIndex = 0
        Label4.Text = "DC Pole Voltage"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbIO
        '
        TbIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        TbIO.Controls.Add(Me.PnlDO1)
        TbIO.Controls.Add(Me.PnlDO6)
        TbIO.Controls.Add(Me.PnlDO3)
        TbIO.Controls.Add(Me.PnlDO4)
        TbIO.Controls.Add(Me.PnlDO2)
        TbIO.Controls.Add(Me.PnlDO5)
        TbIO.Controls.Add(Me.PnlDI8)
        TbIO.Controls.Add(Me.PnlDI6)
        TbIO.Controls.Add(Me.PnlDI4)
        TbIO.Controls.Add(Me.PnlDI2)
        TbIO.Controls.Add(Me.PnlDI7)
        TbIO.Controls.Add(Me.PnlDI5)
        TbIO.Controls.Add(Me.PnlDI3)
        TbIO.Controls.Add(Me.PnlDI1)
        TbIO.Controls.Add(Me.Panel9)
        TbIO.Controls.Add(Me.Panel22)
        TbIO.Controls.Add(Me.Panel10)
        TbIO.Controls.Add(Me.Panel21)
        TbIO.Controls.Add(Me.Panel11)
        TbIO.Controls.Add(Me.Panel20)
        TbIO.Controls.Add(Me.Panel12)
        TbIO.Controls.Add(Me.Panel19)
        TbIO.Controls.Add(Me.Panel13)
        TbIO.Controls.Add(Me.Panel18)
        TbIO.Controls.Add(Me.Panel14)
        TbIO.Controls.Add(Me.Panel17)
        TbIO.Controls.Add(Me.Panel15)
        TbIO.Controls.Add(Me.Panel16)
        TbIO.Controls.Add(Me.Label28)
        TbIO.Controls.Add(Me.Label29)
        TbIO.Controls.Add(Me.Label30)
        TbIO.Controls.Add(Me.Label31)
        TbIO.Controls.Add(Me.Label32)
        TbIO.Controls.Add(Me.Label33)
        TbIO.Controls.Add(Me.Label26)
        TbIO.Controls.Add(Me.Label27)
        TbIO.Controls.Add(Me.Label24)
        TbIO.Controls.Add(Me.Label25)
        TbIO.Controls.Add(Me.Label22)
        TbIO.Controls.Add(Me.Label23)
        TbIO.Controls.Add(Me.Label21)
        TbIO.Controls.Add(Me.Label20)
        TbIO.Controls.Add(Me.Label51)
        TbIO.Controls.Add(Me.Label50)
        TbIO.Controls.Add(Me.Label49)
        TbIO.Controls.Add(Me.Label48)
        TbIO.Controls.Add(Me.Label44)
        TbIO.Controls.Add(Me.Label45)
        TbIO.Controls.Add(Me.Label46)
        TbIO.Controls.Add(Me.Label47)
        TbIO.Controls.Add(Me.Label38)
        TbIO.Controls.Add(Me.Label41)
        TbIO.Controls.Add(Me.Label42)
        TbIO.Controls.Add(Me.Label43)
        TbIO.Controls.Add(Me.Label39)
        TbIO.Controls.Add(Me.Label40)
        TbIO.Controls.Add(Me.Label37)
        TbIO.Controls.Add(Me.Label36)
        TbIO.Controls.Add(Me.Label35)
        TbIO.Controls.Add(Me.Label34)
        TbIO.Controls.Add(Me.LblAO4)
        TbIO.Controls.Add(Me.LblAO3)
        TbIO.Controls.Add(Me.LblAO2)
        TbIO.Controls.Add(Me.LblAO1)
        TbIO.Controls.Add(Me.LblAO8)
        TbIO.Controls.Add(Me.LblAO7)
        TbIO.Controls.Add(Me.LblAO6)
        TbIO.Controls.Add(Me.LblAO5)
        TbIO.Controls.Add(Me.LblAI2)
        TbIO.Controls.Add(Me.LblAI6)
        TbIO.Controls.Add(Me.LblAI5)
        TbIO.Controls.Add(Me.LblAI4)
        TbIO.Controls.Add(Me.LblAI3)
        TbIO.Controls.Add(Me.LblAI1)
        TbIO.Controls.Add(Me.Label19)
        TbIO.Controls.Add(Me.Label18)
        TbIO.Controls.Add(Me.Label17)
        TbIO.Controls.Add(Me.Label16)
        TbIO.Controls.Add(Me.Label15)
        TbIO.Controls.Add(Me.Label11)
        TbIO.Controls.Add(Me.Label9)
        TbIO.Controls.Add(Me.Label8)
        TbIO.Controls.Add(Me.Label7)
        TbIO.Controls.Add(Me.Label5)
        TbIO.Controls.Add(Me.Label2)
        TbIO.Controls.Add(Me.Label92)
        TbIO.Controls.Add(Me.Label105)
        TbIO.Controls.Add(Me.Label108)
        TbIO.Controls.Add(Me.Label107)
        TbIO.Controls.Add(Me.Label106)
        TbIO.Controls.Add(Me.Label94)
        TbIO.Controls.Add(Me.Label96)
        TbIO.Controls.Add(Me.Label97)
        TbIO.Controls.Add(Me.Label98)
        TbIO.Controls.Add(Me.Label99)
        TbIO.Controls.Add(Me.Label100)
        TbIO.Location = New System.Drawing.Point(4, 27)
        TbIO.Margin = New System.Windows.Forms.Padding(0)
        TbIO.Name = "TbIO"
        TbIO.Size = New System.Drawing.Size(575, 370)
        TbIO.TabIndex = 3
        TbIO.Text = "I/O Status"
        '
        'PnlDO1
        '
        PnlDO1.BackColor = System.Drawing.Color.Silver
        PnlDO1.Controls.Add(Me.ShapeContainer16)
        PnlDO1.Location = New System.Drawing.Point(434, 134)
        PnlDO1.Name = "PnlDO1"
        PnlDO1.Size = New System.Drawing.Size(43, 43)
        PnlDO1.TabIndex = 93
        '
        'ShapeContainer16
        '
        ShapeContainer16.Location = New System.Drawing.Point(0, 0)
        ShapeContainer16.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer16.Name = "ShapeContainer16"
        ShapeContainer16.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape14})
        ShapeContainer16.Size = New System.Drawing.Size(43, 43)
        ShapeContainer16.TabIndex = 0
        ShapeContainer16.TabStop = False
        '
        'OvalShape14
        '
        OvalShape14.BackColor = System.Drawing.Color.LimeGreen
        OvalShape14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape14.BorderWidth = 2
        OvalShape14.Enabled = False
        OvalShape14.Location = New System.Drawing.Point(1, 1)
        OvalShape14.Name = "OvalShape1"
        OvalShape14.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDO6
        '
        PnlDO6.BackColor = System.Drawing.Color.Silver
        PnlDO6.Controls.Add(Me.ShapeContainer11)
        PnlDO6.Location = New System.Drawing.Point(528, 253)
        PnlDO6.Name = "PnlDO6"
        PnlDO6.Size = New System.Drawing.Size(43, 43)
        PnlDO6.TabIndex = 65
        '
        'ShapeContainer11
        '
        ShapeContainer11.Location = New System.Drawing.Point(0, 0)
        ShapeContainer11.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer11.Name = "ShapeContainer11"
        ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape9})
        ShapeContainer11.Size = New System.Drawing.Size(43, 43)
        ShapeContainer11.TabIndex = 0
        ShapeContainer11.TabStop = False
        '
        'OvalShape9
        '
        OvalShape9.BackColor = System.Drawing.Color.LimeGreen
        OvalShape9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape9.BorderWidth = 2
        OvalShape9.Enabled = False
        OvalShape9.Location = New System.Drawing.Point(1, 1)
        OvalShape9.Name = "OvalShape1"
        OvalShape9.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDO3
        '
        PnlDO3.BackColor = System.Drawing.Color.Silver
        PnlDO3.Controls.Add(Me.ShapeContainer15)
        PnlDO3.Location = New System.Drawing.Point(481, 134)
        PnlDO3.Name = "PnlDO3"
        PnlDO3.Size = New System.Drawing.Size(43, 43)
        PnlDO3.TabIndex = 63
        '
        'ShapeContainer15
        '
        ShapeContainer15.Location = New System.Drawing.Point(0, 0)
        ShapeContainer15.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer15.Name = "ShapeContainer15"
        ShapeContainer15.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape13})
        ShapeContainer15.Size = New System.Drawing.Size(43, 43)
        ShapeContainer15.TabIndex = 0
        ShapeContainer15.TabStop = False
        '
        'OvalShape13
        '
        OvalShape13.BackColor = System.Drawing.Color.LimeGreen
        OvalShape13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape13.BorderWidth = 2
        OvalShape13.Enabled = False
        OvalShape13.Location = New System.Drawing.Point(1, 1)
        OvalShape13.Name = "OvalShape1"
        OvalShape13.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDO4
        '
        PnlDO4.BackColor = System.Drawing.Color.Silver
        PnlDO4.Controls.Add(Me.ShapeContainer12)
        PnlDO4.Location = New System.Drawing.Point(481, 253)
        PnlDO4.Name = "PnlDO4"
        PnlDO4.Size = New System.Drawing.Size(43, 43)
        PnlDO4.TabIndex = 66
        '
        'ShapeContainer12
        '
        ShapeContainer12.Location = New System.Drawing.Point(0, 0)
        ShapeContainer12.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer12.Name = "ShapeContainer12"
        ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape10})
        ShapeContainer12.Size = New System.Drawing.Size(43, 43)
        ShapeContainer12.TabIndex = 0
        ShapeContainer12.TabStop = False
        '
        'OvalShape10
        '
        OvalShape10.BackColor = System.Drawing.Color.LimeGreen
        OvalShape10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape10.BorderWidth = 2
        OvalShape10.Enabled = False
        OvalShape10.Location = New System.Drawing.Point(1, 1)
        OvalShape10.Name = "OvalShape1"
        OvalShape10.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDO2
        '
        PnlDO2.BackColor = System.Drawing.Color.Silver
        PnlDO2.Controls.Add(Me.ShapeContainer13)
        PnlDO2.Location = New System.Drawing.Point(434, 253)
        PnlDO2.Name = "PnlDO2"
        PnlDO2.Size = New System.Drawing.Size(43, 43)
        PnlDO2.TabIndex = 67
        '
        'ShapeContainer13
        '
        ShapeContainer13.Location = New System.Drawing.Point(0, 0)
        ShapeContainer13.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer13.Name = "ShapeContainer13"
        ShapeContainer13.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape11})
        ShapeContainer13.Size = New System.Drawing.Size(43, 43)
        ShapeContainer13.TabIndex = 0
        ShapeContainer13.TabStop = False
        '
        'OvalShape11
        '
        OvalShape11.BackColor = System.Drawing.Color.LimeGreen
        OvalShape11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape11.BorderWidth = 2
        OvalShape11.Enabled = False
        OvalShape11.Location = New System.Drawing.Point(1, 1)
        OvalShape11.Name = "OvalShape1"
        OvalShape11.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDO5
        '
        PnlDO5.BackColor = System.Drawing.Color.Silver
        PnlDO5.Controls.Add(Me.ShapeContainer14)
        PnlDO5.Location = New System.Drawing.Point(528, 134)
        PnlDO5.Name = "PnlDO5"
        PnlDO5.Size = New System.Drawing.Size(43, 43)
        PnlDO5.TabIndex = 64
        '
        'ShapeContainer14
        '
        ShapeContainer14.Location = New System.Drawing.Point(0, 0)
        ShapeContainer14.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer14.Name = "ShapeContainer14"
        ShapeContainer14.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape12})
        ShapeContainer14.Size = New System.Drawing.Size(43, 43)
        ShapeContainer14.TabIndex = 0
        ShapeContainer14.TabStop = False
        '
        'OvalShape12
        '
        OvalShape12.BackColor = System.Drawing.Color.LimeGreen
        OvalShape12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape12.BorderWidth = 2
        OvalShape12.Enabled = False
        OvalShape12.Location = New System.Drawing.Point(1, 1)
        OvalShape12.Name = "OvalShape1"
        OvalShape12.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI8
        '
        PnlDI8.BackColor = System.Drawing.Color.Silver
        PnlDI8.Controls.Add(Me.ShapeContainer10)
        PnlDI8.Location = New System.Drawing.Point(380, 253)
        PnlDI8.Name = "PnlDI8"
        PnlDI8.Size = New System.Drawing.Size(43, 43)
        PnlDI8.TabIndex = 61
        '
        'ShapeContainer10
        '
        ShapeContainer10.Location = New System.Drawing.Point(0, 0)
        ShapeContainer10.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer10.Name = "ShapeContainer10"
        ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape8})
        ShapeContainer10.Size = New System.Drawing.Size(43, 43)
        ShapeContainer10.TabIndex = 0
        ShapeContainer10.TabStop = False
        '
        'OvalShape8
        '
        OvalShape8.BackColor = System.Drawing.Color.LimeGreen
        OvalShape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape8.BorderWidth = 2
        OvalShape8.Enabled = False
        OvalShape8.Location = New System.Drawing.Point(1, 1)
        OvalShape8.Name = "OvalShape1"
        OvalShape8.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI6
        '
        PnlDI6.BackColor = System.Drawing.Color.Silver
        PnlDI6.Controls.Add(Me.ShapeContainer9)
        PnlDI6.Location = New System.Drawing.Point(334, 253)
        PnlDI6.Name = "PnlDI6"
        PnlDI6.Size = New System.Drawing.Size(43, 43)
        PnlDI6.TabIndex = 61
        '
        'ShapeContainer9
        '
        ShapeContainer9.Location = New System.Drawing.Point(0, 0)
        ShapeContainer9.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer9.Name = "ShapeContainer9"
        ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape7})
        ShapeContainer9.Size = New System.Drawing.Size(43, 43)
        ShapeContainer9.TabIndex = 0
        ShapeContainer9.TabStop = False
        '
        'OvalShape7
        '
        OvalShape7.BackColor = System.Drawing.Color.LimeGreen
        OvalShape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape7.BorderWidth = 2
        OvalShape7.Enabled = False
        OvalShape7.Location = New System.Drawing.Point(1, 1)
        OvalShape7.Name = "OvalShape1"
        OvalShape7.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI4
        '
        PnlDI4.BackColor = System.Drawing.Color.Silver
        PnlDI4.Controls.Add(Me.ShapeContainer8)
        PnlDI4.Location = New System.Drawing.Point(287, 253)
        PnlDI4.Name = "PnlDI4"
        PnlDI4.Size = New System.Drawing.Size(43, 43)
        PnlDI4.TabIndex = 61
        '
        'ShapeContainer8
        '
        ShapeContainer8.Location = New System.Drawing.Point(0, 0)
        ShapeContainer8.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer8.Name = "ShapeContainer8"
        ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape6})
        ShapeContainer8.Size = New System.Drawing.Size(43, 43)
        ShapeContainer8.TabIndex = 0
        ShapeContainer8.TabStop = False
        '
        'OvalShape6
        '
        OvalShape6.BackColor = System.Drawing.Color.LimeGreen
        OvalShape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape6.BorderWidth = 2
        OvalShape6.Enabled = False
        OvalShape6.Location = New System.Drawing.Point(1, 1)
        OvalShape6.Name = "OvalShape1"
        OvalShape6.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI2
        '
        PnlDI2.BackColor = System.Drawing.Color.Silver
        PnlDI2.Controls.Add(Me.ShapeContainer7)
        PnlDI2.Location = New System.Drawing.Point(240, 253)
        PnlDI2.Name = "PnlDI2"
        PnlDI2.Size = New System.Drawing.Size(43, 43)
        PnlDI2.TabIndex = 61
        '
        'ShapeContainer7
        '
        ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer7.Name = "ShapeContainer7"
        ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape5})
        ShapeContainer7.Size = New System.Drawing.Size(43, 43)
        ShapeContainer7.TabIndex = 0
        ShapeContainer7.TabStop = False
        '
        'OvalShape5
        '
        OvalShape5.BackColor = System.Drawing.Color.LimeGreen
        OvalShape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape5.BorderWidth = 2
        OvalShape5.Enabled = False
        OvalShape5.Location = New System.Drawing.Point(1, 1)
        OvalShape5.Name = "OvalShape1"
        OvalShape5.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI7
        '
        PnlDI7.BackColor = System.Drawing.Color.Silver
        PnlDI7.Controls.Add(Me.ShapeContainer6)
        PnlDI7.Location = New System.Drawing.Point(380, 134)
        PnlDI7.Name = "PnlDI7"
        PnlDI7.Size = New System.Drawing.Size(43, 43)
        PnlDI7.TabIndex = 60
        '
        'ShapeContainer6
        '
        ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer6.Name = "ShapeContainer6"
        ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape4})
        ShapeContainer6.Size = New System.Drawing.Size(43, 43)
        ShapeContainer6.TabIndex = 0
        ShapeContainer6.TabStop = False
        '
        'OvalShape4
        '
        OvalShape4.BackColor = System.Drawing.Color.LimeGreen
        OvalShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape4.BorderWidth = 2
        OvalShape4.Enabled = False
        OvalShape4.Location = New System.Drawing.Point(1, 1)
        OvalShape4.Name = "OvalShape1"
        OvalShape4.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI5
        '
        PnlDI5.BackColor = System.Drawing.Color.Silver
        PnlDI5.Controls.Add(Me.ShapeContainer5)
        PnlDI5.Location = New System.Drawing.Point(334, 134)
        PnlDI5.Name = "PnlDI5"
        PnlDI5.Size = New System.Drawing.Size(43, 43)
        PnlDI5.TabIndex = 60
        '
        'ShapeContainer5
        '
        ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer5.Name = "ShapeContainer5"
        ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape3})
        ShapeContainer5.Size = New System.Drawing.Size(43, 43)
        ShapeContainer5.TabIndex = 0
        ShapeContainer5.TabStop = False
        '
        'OvalShape3
        '
        OvalShape3.BackColor = System.Drawing.Color.LimeGreen
        OvalShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape3.BorderWidth = 2
        OvalShape3.Enabled = False
        OvalShape3.Location = New System.Drawing.Point(1, 1)
        OvalShape3.Name = "OvalShape1"
        OvalShape3.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI3
        '
        PnlDI3.BackColor = System.Drawing.Color.Silver
        PnlDI3.Controls.Add(Me.ShapeContainer4)
        PnlDI3.Location = New System.Drawing.Point(287, 134)
        PnlDI3.Name = "PnlDI3"
        PnlDI3.Size = New System.Drawing.Size(43, 43)
        PnlDI3.TabIndex = 60
        '
        'ShapeContainer4
        '
        ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer4.Name = "ShapeContainer4"
        ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape2})
        ShapeContainer4.Size = New System.Drawing.Size(43, 43)
        ShapeContainer4.TabIndex = 0
        ShapeContainer4.TabStop = False
        '
        'OvalShape2
        '
        OvalShape2.BackColor = System.Drawing.Color.LimeGreen
        OvalShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape2.BorderWidth = 2
        OvalShape2.Enabled = False
        OvalShape2.Location = New System.Drawing.Point(1, 1)
        OvalShape2.Name = "OvalShape1"
        OvalShape2.Size = New System.Drawing.Size(40, 40)
        '
        'PnlDI1
        '
        PnlDI1.BackColor = System.Drawing.Color.Silver
        PnlDI1.Controls.Add(Me.ShapeContainer3)
        PnlDI1.Location = New System.Drawing.Point(240, 134)
        PnlDI1.Name = "PnlDI1"
        PnlDI1.Size = New System.Drawing.Size(43, 43)
        PnlDI1.TabIndex = 59
        '
        'ShapeContainer3
        '
        ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer3.Name = "ShapeContainer3"
        ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape1})
        ShapeContainer3.Size = New System.Drawing.Size(43, 43)
        ShapeContainer3.TabIndex = 0
        ShapeContainer3.TabStop = False
        '
        'OvalShape1
        '
        OvalShape1.BackColor = System.Drawing.Color.LimeGreen
        OvalShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape1.BorderWidth = 2
        OvalShape1.Enabled = False
        OvalShape1.Location = New System.Drawing.Point(1, 1)
        OvalShape1.Name = "OvalShape1"
        OvalShape1.Size = New System.Drawing.Size(40, 40)
        '
        'Panel9
        '
        Panel9.BackColor = System.Drawing.Color.Silver
        Panel9.Controls.Add(Me.ShapeContainer22)
        Panel9.Location = New System.Drawing.Point(528, 253)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(43, 43)
        Panel9.TabIndex = 79
        '
        'ShapeContainer22
        '
        ShapeContainer22.Location = New System.Drawing.Point(0, 0)
        ShapeContainer22.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer22.Name = "ShapeContainer22"
        ShapeContainer22.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape19})
        ShapeContainer22.Size = New System.Drawing.Size(43, 43)
        ShapeContainer22.TabIndex = 0
        ShapeContainer22.TabStop = False
        '
        'OvalShape19
        '
        OvalShape19.BackColor = System.Drawing.Color.Gray
        OvalShape19.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape19.BorderWidth = 2
        OvalShape19.Enabled = False
        OvalShape19.Location = New System.Drawing.Point(1, 1)
        OvalShape19.Name = "OvalShape1"
        OvalShape19.Size = New System.Drawing.Size(40, 40)
        '
        'Panel22
        '
        Panel22.BackColor = System.Drawing.Color.Silver
        Panel22.Controls.Add(Me.ShapeContainer35)
        Panel22.Location = New System.Drawing.Point(240, 134)
        Panel22.Name = "Panel22"
        Panel22.Size = New System.Drawing.Size(43, 43)
        Panel22.TabIndex = 68
        '
        'ShapeContainer35
        '
        ShapeContainer35.Location = New System.Drawing.Point(0, 0)
        ShapeContainer35.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer35.Name = "ShapeContainer35"
        ShapeContainer35.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape35})
        ShapeContainer35.Size = New System.Drawing.Size(43, 43)
        ShapeContainer35.TabIndex = 0
        ShapeContainer35.TabStop = False
        '
        'OvalShape35
        '
        OvalShape35.BackColor = System.Drawing.Color.Gray
        OvalShape35.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape35.BorderWidth = 2
        OvalShape35.Enabled = False
        OvalShape35.Location = New System.Drawing.Point(1, 1)
        OvalShape35.Name = "OvalShape1"
        OvalShape35.Size = New System.Drawing.Size(40, 40)
        '
        'Panel10
        '
        Panel10.BackColor = System.Drawing.Color.Silver
        Panel10.Controls.Add(Me.ShapeContainer23)
        Panel10.Location = New System.Drawing.Point(481, 134)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(43, 43)
        Panel10.TabIndex = 77
        '
        'ShapeContainer23
        '
        ShapeContainer23.Location = New System.Drawing.Point(0, 0)
        ShapeContainer23.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer23.Name = "ShapeContainer23"
        ShapeContainer23.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape23})
        ShapeContainer23.Size = New System.Drawing.Size(43, 43)
        ShapeContainer23.TabIndex = 0
        ShapeContainer23.TabStop = False
        '
        'OvalShape23
        '
        OvalShape23.BackColor = System.Drawing.Color.Gray
        OvalShape23.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape23.BorderWidth = 2
        OvalShape23.Enabled = False
        OvalShape23.Location = New System.Drawing.Point(1, 1)
        OvalShape23.Name = "OvalShape1"
        OvalShape23.Size = New System.Drawing.Size(40, 40)
        '
        'Panel21
        '
        Panel21.BackColor = System.Drawing.Color.Silver
        Panel21.Controls.Add(Me.ShapeContainer34)
        Panel21.Location = New System.Drawing.Point(287, 134)
        Panel21.Name = "Panel21"
        Panel21.Size = New System.Drawing.Size(43, 43)
        Panel21.TabIndex = 71
        '
        'ShapeContainer34
        '
        ShapeContainer34.Location = New System.Drawing.Point(0, 0)
        ShapeContainer34.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer34.Name = "ShapeContainer34"
        ShapeContainer34.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape34})
        ShapeContainer34.Size = New System.Drawing.Size(43, 43)
        ShapeContainer34.TabIndex = 0
        ShapeContainer34.TabStop = False
        '
        'OvalShape34
        '
        OvalShape34.BackColor = System.Drawing.Color.Gray
        OvalShape34.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape34.BorderWidth = 2
        OvalShape34.Enabled = False
        OvalShape34.Location = New System.Drawing.Point(1, 1)
        OvalShape34.Name = "OvalShape1"
        OvalShape34.Size = New System.Drawing.Size(40, 40)
        '
        'Panel11
        '
        Panel11.BackColor = System.Drawing.Color.Silver
        Panel11.Controls.Add(Me.ShapeContainer24)
        Panel11.Location = New System.Drawing.Point(481, 253)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(43, 43)
        Panel11.TabIndex = 80
        '
        'ShapeContainer24
        '
        ShapeContainer24.Location = New System.Drawing.Point(0, 0)
        ShapeContainer24.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer24.Name = "ShapeContainer24"
        ShapeContainer24.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape24})
        ShapeContainer24.Size = New System.Drawing.Size(43, 43)
        ShapeContainer24.TabIndex = 0
        ShapeContainer24.TabStop = False
        '
        'OvalShape24
        '
        OvalShape24.BackColor = System.Drawing.Color.Gray
        OvalShape24.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape24.BorderWidth = 2
        OvalShape24.Enabled = False
        OvalShape24.Location = New System.Drawing.Point(1, 1)
        OvalShape24.Name = "OvalShape1"
        OvalShape24.Size = New System.Drawing.Size(40, 40)
        '
        'Panel20
        '
        Panel20.BackColor = System.Drawing.Color.Silver
        Panel20.Controls.Add(Me.ShapeContainer33)
        Panel20.Location = New System.Drawing.Point(334, 134)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(43, 43)
        Panel20.TabIndex = 70
        '
        'ShapeContainer33
        '
        ShapeContainer33.Location = New System.Drawing.Point(0, 0)
        ShapeContainer33.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer33.Name = "ShapeContainer33"
        ShapeContainer33.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape33})
        ShapeContainer33.Size = New System.Drawing.Size(43, 43)
        ShapeContainer33.TabIndex = 0
        ShapeContainer33.TabStop = False
        '
        'OvalShape33
        '
        OvalShape33.BackColor = System.Drawing.Color.Gray
        OvalShape33.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape33.BorderWidth = 2
        OvalShape33.Enabled = False
        OvalShape33.Location = New System.Drawing.Point(1, 1)
        OvalShape33.Name = "OvalShape1"
        OvalShape33.Size = New System.Drawing.Size(40, 40)
        '
        'Panel12
        '
        Panel12.BackColor = System.Drawing.Color.Silver
        Panel12.Controls.Add(Me.ShapeContainer25)
        Panel12.Location = New System.Drawing.Point(434, 134)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(43, 43)
        Panel12.TabIndex = 76
        '
        'ShapeContainer25
        '
        ShapeContainer25.Location = New System.Drawing.Point(0, 0)
        ShapeContainer25.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer25.Name = "ShapeContainer25"
        ShapeContainer25.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape25})
        ShapeContainer25.Size = New System.Drawing.Size(43, 43)
        ShapeContainer25.TabIndex = 0
        ShapeContainer25.TabStop = False
        '
        'OvalShape25
        '
        OvalShape25.BackColor = System.Drawing.Color.Gray
        OvalShape25.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape25.BorderWidth = 2
        OvalShape25.Enabled = False
        OvalShape25.Location = New System.Drawing.Point(1, 1)
        OvalShape25.Name = "OvalShape1"
        OvalShape25.Size = New System.Drawing.Size(40, 40)
        '
        'Panel19
        '
        Panel19.BackColor = System.Drawing.Color.Silver
        Panel19.Controls.Add(Me.ShapeContainer32)
        Panel19.Location = New System.Drawing.Point(380, 134)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(43, 43)
        Panel19.TabIndex = 69
        '
        'ShapeContainer32
        '
        ShapeContainer32.Location = New System.Drawing.Point(0, 0)
        ShapeContainer32.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer32.Name = "ShapeContainer32"
        ShapeContainer32.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape32})
        ShapeContainer32.Size = New System.Drawing.Size(43, 43)
        ShapeContainer32.TabIndex = 0
        ShapeContainer32.TabStop = False
        '
        'OvalShape32
        '
        OvalShape32.BackColor = System.Drawing.Color.Gray
        OvalShape32.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        OvalShape32.BorderWidth = 2
        OvalShape32.Enabled = False
        OvalShape32.Location = New System.Drawing.Point(1, 1)
        OvalShape32.Name = "OvalShape1"
        OvalShape32.Size = New System.Drawing.Size(40, 40)
        '
        'Panel13
        '
        Panel13.BackColor = System.Drawing.Color.Silver
        Panel13.Controls.Add(Me.ShapeContainer26)
        Panel13.Location = New System.Drawing.Point(434, 253)
        Panel13.Name = "Panel13"
        Panel13.Size = New System.Drawing.Size(43, 43)
        Panel13.TabIndex = 81
        '
        'ShapeContainer26
        '
        ShapeContainer26.Location = New System.Drawing.Point(0, 0)
        ShapeContainer26.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer26.Name = "ShapeContainer26"
    End Sub

End Class
