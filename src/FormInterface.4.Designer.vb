Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'ShapeContainer26
        '
        Me.ShapeContainer26.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape26})
        Me.ShapeContainer26.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer26.TabIndex = 0
        Me.ShapeContainer26.TabStop = False
        '
        'OvalShape26
        '
        Me.OvalShape26.BackColor = System.Drawing.Color.Gray
        Me.OvalShape26.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape26.BorderWidth = 2
        Me.OvalShape26.Enabled = False
        Me.OvalShape26.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape26.Name = "OvalShape1"
        Me.OvalShape26.Size = New System.Drawing.Size(40, 40)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Silver
        Me.Panel18.Controls.Add(Me.ShapeContainer31)
        Me.Panel18.Location = New System.Drawing.Point(240, 253)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(43, 43)
        Me.Panel18.TabIndex = 74
        '
        'ShapeContainer31
        '
        Me.ShapeContainer31.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer31.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer31.Name = "ShapeContainer31"
        Me.ShapeContainer31.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape31})
        Me.ShapeContainer31.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer31.TabIndex = 0
        Me.ShapeContainer31.TabStop = False
        '
        'OvalShape31
        '
        Me.OvalShape31.BackColor = System.Drawing.Color.Gray
        Me.OvalShape31.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape31.BorderWidth = 2
        Me.OvalShape31.Enabled = False
        Me.OvalShape31.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape31.Name = "OvalShape1"
        Me.OvalShape31.Size = New System.Drawing.Size(40, 40)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Controls.Add(Me.ShapeContainer27)
        Me.Panel14.Location = New System.Drawing.Point(528, 134)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(43, 43)
        Me.Panel14.TabIndex = 78
        '
        'ShapeContainer27
        '
        Me.ShapeContainer27.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer27.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer27.Name = "ShapeContainer27"
        Me.ShapeContainer27.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape27})
        Me.ShapeContainer27.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer27.TabIndex = 0
        Me.ShapeContainer27.TabStop = False
        '
        'OvalShape27
        '
        Me.OvalShape27.BackColor = System.Drawing.Color.Gray
        Me.OvalShape27.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape27.BorderWidth = 2
        Me.OvalShape27.Enabled = False
        Me.OvalShape27.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape27.Name = "OvalShape1"
        Me.OvalShape27.Size = New System.Drawing.Size(40, 40)
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Controls.Add(Me.ShapeContainer30)
        Me.Panel17.Location = New System.Drawing.Point(287, 253)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(43, 43)
        Me.Panel17.TabIndex = 73
        '
        'ShapeContainer30
        '
        Me.ShapeContainer30.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer30.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer30.Name = "ShapeContainer30"
        Me.ShapeContainer30.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape30})
        Me.ShapeContainer30.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer30.TabIndex = 0
        Me.ShapeContainer30.TabStop = False
        '
        'OvalShape30
        '
        Me.OvalShape30.BackColor = System.Drawing.Color.Gray
        Me.OvalShape30.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape30.BorderWidth = 2
        Me.OvalShape30.Enabled = False
        Me.OvalShape30.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape30.Name = "OvalShape1"
        Me.OvalShape30.Size = New System.Drawing.Size(40, 40)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Silver
        Me.Panel15.Controls.Add(Me.ShapeContainer28)
        Me.Panel15.Location = New System.Drawing.Point(380, 253)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(43, 43)
        Me.Panel15.TabIndex = 75
        '
        'ShapeContainer28
        '
        Me.ShapeContainer28.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer28.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer28.Name = "ShapeContainer28"
        Me.ShapeContainer28.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape28})
        Me.ShapeContainer28.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer28.TabIndex = 0
        Me.ShapeContainer28.TabStop = False
        '
        'OvalShape28
        '
        Me.OvalShape28.BackColor = System.Drawing.Color.Gray
        Me.OvalShape28.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape28.BorderWidth = 2
        Me.OvalShape28.Enabled = False
        Me.OvalShape28.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape28.Name = "OvalShape1"
        Me.OvalShape28.Size = New System.Drawing.Size(40, 40)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Silver
        Me.Panel16.Controls.Add(Me.ShapeContainer29)
        Me.Panel16.Location = New System.Drawing.Point(334, 253)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(43, 43)
        Me.Panel16.TabIndex = 72
        '
        'ShapeContainer29
        '
        Me.ShapeContainer29.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer29.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer29.Name = "ShapeContainer29"
        Me.ShapeContainer29.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape29})
        Me.ShapeContainer29.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer29.TabIndex = 0
        Me.ShapeContainer29.TabStop = False
        '
        'OvalShape29
        '
        Me.OvalShape29.BackColor = System.Drawing.Color.Gray
        Me.OvalShape29.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape29.BorderWidth = 2
        Me.OvalShape29.Enabled = False
        Me.OvalShape29.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape29.Name = "OvalShape1"
        Me.OvalShape29.Size = New System.Drawing.Size(40, 40)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Silver
        Me.Label28.Location = New System.Drawing.Point(527, 236)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 15)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "DO 6"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Silver
        Me.Label29.Location = New System.Drawing.Point(527, 119)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 15)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "DO 5"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Silver
        Me.Label30.Location = New System.Drawing.Point(480, 236)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 15)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "DO 4"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Silver
        Me.Label31.Location = New System.Drawing.Point(480, 119)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 15)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "DO 3"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Silver
        Me.Label32.Location = New System.Drawing.Point(433, 236)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 15)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "DO 2"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Silver
        Me.Label33.Location = New System.Drawing.Point(433, 119)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 15)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "DO 1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Silver
        Me.Label26.Location = New System.Drawing.Point(379, 236)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 15)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "DI 8"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Silver
        Me.Label27.Location = New System.Drawing.Point(379, 119)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 15)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "DI 7"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Silver
        Me.Label24.Location = New System.Drawing.Point(333, 236)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(28, 15)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "DI 6"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Silver
        Me.Label25.Location = New System.Drawing.Point(333, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 15)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "DI 5"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Silver
        Me.Label22.Location = New System.Drawing.Point(286, 236)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(28, 15)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "DI 4"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Silver
        Me.Label23.Location = New System.Drawing.Point(286, 119)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 15)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "DI 3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Silver
        Me.Label21.Location = New System.Drawing.Point(239, 236)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 15)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "DI 2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Silver
        Me.Label20.Location = New System.Drawing.Point(239, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 15)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "DI 1"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(236, 35)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 15)
        Me.Label51.TabIndex = 44
        Me.Label51.Text = "Digital Inputs"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(430, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(90, 15)
        Me.Label50.TabIndex = 43
        Me.Label50.Text = "Digital Outputs"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(118, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(94, 15)
        Me.Label49.TabIndex = 42
        Me.Label49.Text = "Analog Outputs"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(3, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(84, 15)
        Me.Label48.TabIndex = 41
        Me.Label48.Text = "Analog Inputs"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Silver
        Me.Label44.Location = New System.Drawing.Point(181, 280)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(34, 15)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "AO 8"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Silver
        Me.Label45.Location = New System.Drawing.Point(181, 221)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 15)
        Me.Label45.TabIndex = 39
        Me.Label45.Text = "AO 7"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Silver
        Me.Label46.Location = New System.Drawing.Point(181, 162)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(34, 15)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "AO 6"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Silver
        Me.Label47.Location = New System.Drawing.Point(181, 103)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(34, 15)
        Me.Label47.TabIndex = 37
        Me.Label47.Text = "AO 5"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Silver
        Me.Label38.Location = New System.Drawing.Point(127, 280)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(34, 15)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "AO 4"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Silver
        Me.Label41.Location = New System.Drawing.Point(127, 221)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 15)
        Me.Label41.TabIndex = 35
        Me.Label41.Text = "AO 3"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Silver
        Me.Label42.Location = New System.Drawing.Point(127, 162)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(34, 15)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "AO 2"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Silver
        Me.Label43.Location = New System.Drawing.Point(127, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(34, 15)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "AO 1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Silver
        Me.Label39.Location = New System.Drawing.Point(11, 221)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 15)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "AI 2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Silver
        Me.Label40.Location = New System.Drawing.Point(11, 162)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 15)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "AI 1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Silver
        Me.Label37.Location = New System.Drawing.Point(68, 280)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 15)
        Me.Label37.TabIndex = 29
        Me.Label37.Text = "AI 6"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Silver
        Me.Label36.Location = New System.Drawing.Point(68, 221)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 15)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "AI 5"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Silver
        Me.Label35.Location = New System.Drawing.Point(68, 162)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 15)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "AI 4"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Silver
        Me.Label34.Location = New System.Drawing.Point(68, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 15)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "AI 3"
        '
        'LblAO4
        '
        Me.LblAO4.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO4.Location = New System.Drawing.Point(127, 295)
        Me.LblAO4.Name = "LblAO4"
        Me.LblAO4.Size = New System.Drawing.Size(45, 21)
        Me.LblAO4.TabIndex = 25
        Me.LblAO4.Text = "0 V"
        Me.LblAO4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO3
        '
        Me.LblAO3.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO3.Location = New System.Drawing.Point(127, 236)
        Me.LblAO3.Name = "LblAO3"
        Me.LblAO3.Size = New System.Drawing.Size(45, 21)
        Me.LblAO3.TabIndex = 24
        Me.LblAO3.Text = "0 V"
        Me.LblAO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO2
        '
        Me.LblAO2.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO2.Location = New System.Drawing.Point(127, 177)
        Me.LblAO2.Name = "LblAO2"
        Me.LblAO2.Size = New System.Drawing.Size(45, 21)
        Me.LblAO2.TabIndex = 23
        Me.LblAO2.Text = "0 V"
        Me.LblAO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO1
        '
        Me.LblAO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO1.Location = New System.Drawing.Point(127, 119)
        Me.LblAO1.Name = "LblAO1"
        Me.LblAO1.Size = New System.Drawing.Size(45, 21)
        Me.LblAO1.TabIndex = 22
        Me.LblAO1.Text = "0 V"
        Me.LblAO1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO8
        '
        Me.LblAO8.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO8.Location = New System.Drawing.Point(181, 295)
        Me.LblAO8.Name = "LblAO8"
        Me.LblAO8.Size = New System.Drawing.Size(45, 21)
        Me.LblAO8.TabIndex = 21
        Me.LblAO8.Text = "4 mA"
        Me.LblAO8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO7
        '
        Me.LblAO7.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO7.Location = New System.Drawing.Point(181, 236)
        Me.LblAO7.Name = "LblAO7"
        Me.LblAO7.Size = New System.Drawing.Size(45, 21)
        Me.LblAO7.TabIndex = 20
        Me.LblAO7.Text = "4 mA"
        Me.LblAO7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO6
        '
        Me.LblAO6.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO6.Location = New System.Drawing.Point(181, 177)
        Me.LblAO6.Name = "LblAO6"
        Me.LblAO6.Size = New System.Drawing.Size(45, 21)
        Me.LblAO6.TabIndex = 19
        Me.LblAO6.Text = "4 mA"
        Me.LblAO6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAO5
        '
        Me.LblAO5.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAO5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAO5.Location = New System.Drawing.Point(181, 119)
        Me.LblAO5.Name = "LblAO5"
        Me.LblAO5.Size = New System.Drawing.Size(45, 21)
        Me.LblAO5.TabIndex = 18
        Me.LblAO5.Text = "4 mA"
        Me.LblAO5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI2
        '
        Me.LblAI2.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI2.Location = New System.Drawing.Point(11, 236)
        Me.LblAI2.Name = "LblAI2"
        Me.LblAI2.Size = New System.Drawing.Size(45, 21)
        Me.LblAI2.TabIndex = 17
        Me.LblAI2.Text = "0 V"
        Me.LblAI2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI6
        '
        Me.LblAI6.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI6.Location = New System.Drawing.Point(65, 295)
        Me.LblAI6.Name = "LblAI6"
        Me.LblAI6.Size = New System.Drawing.Size(45, 21)
        Me.LblAI6.TabIndex = 16
        Me.LblAI6.Text = "4 mA"
        Me.LblAI6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI5
        '
        Me.LblAI5.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI5.Location = New System.Drawing.Point(65, 236)
        Me.LblAI5.Name = "LblAI5"
        Me.LblAI5.Size = New System.Drawing.Size(45, 21)
        Me.LblAI5.TabIndex = 15
        Me.LblAI5.Text = "4 mA"
        Me.LblAI5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI4
        '
        Me.LblAI4.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI4.Location = New System.Drawing.Point(65, 177)
        Me.LblAI4.Name = "LblAI4"
        Me.LblAI4.Size = New System.Drawing.Size(45, 21)
        Me.LblAI4.TabIndex = 14
        Me.LblAI4.Text = "4 mA"
        Me.LblAI4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI3
        '
        Me.LblAI3.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI3.Location = New System.Drawing.Point(65, 119)
        Me.LblAI3.Name = "LblAI3"
        Me.LblAI3.Size = New System.Drawing.Size(45, 21)
        Me.LblAI3.TabIndex = 13
        Me.LblAI3.Text = "4 mA"
        Me.LblAI3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAI1
        '
        Me.LblAI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LblAI1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAI1.Location = New System.Drawing.Point(11, 177)
        Me.LblAI1.Name = "LblAI1"
        Me.LblAI1.Size = New System.Drawing.Size(45, 21)
        Me.LblAI1.TabIndex = 12
        Me.LblAI1.Text = "0 V"
        Me.LblAI1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Silver
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 27)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "+/- 10 V"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Silver
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(122, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 27)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "+/- 10 V"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Silver
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(60, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 27)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "4-20mA"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Silver
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(176, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 27)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "4-20mA"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Silver
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(526, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 27)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "120 V"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(479, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 27)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "120 V"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(432, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 27)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "120 V"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(285, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 27)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "120 V"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(332, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 27)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "120 V"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(378, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 27)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "120 V"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(238, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 27)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "120 V"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Silver
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(285, 58)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(48, 290)
        Me.Label92.TabIndex = 82
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Silver
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(6, 58)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(55, 290)
        Me.Label105.TabIndex = 89
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Silver
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(176, 58)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(55, 290)
        Me.Label108.TabIndex = 92
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Silver
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(122, 58)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(55, 290)
        Me.Label107.TabIndex = 91
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Silver
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(60, 58)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(55, 290)
        Me.Label106.TabIndex = 90
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Silver
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(238, 58)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 290)
        Me.Label94.TabIndex = 83
        Me.Label94.Text = "                    "
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Silver
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(331, 58)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(48, 290)
        Me.Label96.TabIndex = 84
        Me.Label96.Text = "                    "
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Silver
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(378, 58)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 290)
        Me.Label97.TabIndex = 85
        Me.Label97.Text = "                    "
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Silver
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(479, 58)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(48, 290)
        Me.Label98.TabIndex = 86
        Me.Label98.Text = "                    "
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Silver
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(432, 58)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 290)
        Me.Label99.TabIndex = 87
        Me.Label99.Text = "                    "
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Silver
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(526, 58)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(48, 290)
        Me.Label100.TabIndex = 88
        Me.Label100.Text = "                    "
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbIO_UL
        '
        Me.TbIO_UL.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbIO_UL.Controls.Add(Me.pnlDO2U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI12U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI10U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI11U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI9U)
        Me.TbIO_UL.Controls.Add(Me.Panel63)
        Me.TbIO_UL.Controls.Add(Me.Panel64)
        Me.TbIO_UL.Controls.Add(Me.Panel65)
        Me.TbIO_UL.Controls.Add(Me.Panel66)
        Me.TbIO_UL.Controls.Add(Me.Label235)
        Me.TbIO_UL.Controls.Add(Me.Label236)
        Me.TbIO_UL.Controls.Add(Me.Label237)
        Me.TbIO_UL.Controls.Add(Me.Label238)
        Me.TbIO_UL.Controls.Add(Me.pnlDO6U)
        Me.TbIO_UL.Controls.Add(Me.pnlDO3U)
        Me.TbIO_UL.Controls.Add(Me.pnlDO4U)
        Me.TbIO_UL.Controls.Add(Me.pnlDO1U)
        Me.TbIO_UL.Controls.Add(Me.pnlDO5U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI8U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI6U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI4U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI2U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI7U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI5U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI3U)
        Me.TbIO_UL.Controls.Add(Me.pnlDI1U)
        Me.TbIO_UL.Controls.Add(Me.Panel45)
        Me.TbIO_UL.Controls.Add(Me.Panel46)
        Me.TbIO_UL.Controls.Add(Me.Panel47)
        Me.TbIO_UL.Controls.Add(Me.Panel48)
        Me.TbIO_UL.Controls.Add(Me.Panel49)
        Me.TbIO_UL.Controls.Add(Me.Panel50)
        Me.TbIO_UL.Controls.Add(Me.Panel51)
        Me.TbIO_UL.Controls.Add(Me.Panel52)
        Me.TbIO_UL.Controls.Add(Me.Panel53)
        Me.TbIO_UL.Controls.Add(Me.Panel54)
        Me.TbIO_UL.Controls.Add(Me.Panel55)
        Me.TbIO_UL.Controls.Add(Me.Panel56)
        Me.TbIO_UL.Controls.Add(Me.Panel57)
        Me.TbIO_UL.Controls.Add(Me.Panel58)
        Me.TbIO_UL.Controls.Add(Me.Label181)
        Me.TbIO_UL.Controls.Add(Me.Label182)
        Me.TbIO_UL.Controls.Add(Me.Label192)
        Me.TbIO_UL.Controls.Add(Me.Label216)
        Me.TbIO_UL.Controls.Add(Me.Label217)
        Me.TbIO_UL.Controls.Add(Me.Label218)
        Me.TbIO_UL.Controls.Add(Me.Label219)
        Me.TbIO_UL.Controls.Add(Me.Label220)
        Me.TbIO_UL.Controls.Add(Me.Label221)
        Me.TbIO_UL.Controls.Add(Me.Label222)
        Me.TbIO_UL.Controls.Add(Me.Label223)
        Me.TbIO_UL.Controls.Add(Me.Label224)
        Me.TbIO_UL.Controls.Add(Me.Label225)
        Me.TbIO_UL.Controls.Add(Me.Label226)
        Me.TbIO_UL.Controls.Add(Me.Label227)
        Me.TbIO_UL.Controls.Add(Me.Label228)
        Me.TbIO_UL.Controls.Add(Me.Label229)
        Me.TbIO_UL.Controls.Add(Me.Label230)
        Me.TbIO_UL.Controls.Add(Me.Label231)
        Me.TbIO_UL.Controls.Add(Me.Label232)
        Me.TbIO_UL.Controls.Add(Me.Label233)
        Me.TbIO_UL.Controls.Add(Me.Label234)
        Me.TbIO_UL.Controls.Add(Me.Label239)
        Me.TbIO_UL.Controls.Add(Me.Label240)
        Me.TbIO_UL.Controls.Add(Me.Label241)
        Me.TbIO_UL.Controls.Add(Me.Label242)
        Me.TbIO_UL.Controls.Add(Me.Label243)
        Me.TbIO_UL.Controls.Add(Me.Label244)
        Me.TbIO_UL.Controls.Add(Me.lblAO4U)
        Me.TbIO_UL.Controls.Add(Me.lblAO3U)
        Me.TbIO_UL.Controls.Add(Me.lblAO2U)
        Me.TbIO_UL.Controls.Add(Me.lblAO1U)
        Me.TbIO_UL.Controls.Add(Me.lblAI2U)
        Me.TbIO_UL.Controls.Add(Me.lblAI6U)
        Me.TbIO_UL.Controls.Add(Me.lblAI5U)
        Me.TbIO_UL.Controls.Add(Me.lblAI4U)
        Me.TbIO_UL.Controls.Add(Me.lblAI3U)
        Me.TbIO_UL.Controls.Add(Me.lblAI1U)
        Me.TbIO_UL.Controls.Add(Me.Label259)
        Me.TbIO_UL.Controls.Add(Me.Label261)
        Me.TbIO_UL.Controls.Add(Me.Label262)
        Me.TbIO_UL.Controls.Add(Me.Label263)
        Me.TbIO_UL.Controls.Add(Me.Label264)
        Me.TbIO_UL.Controls.Add(Me.Label265)
        Me.TbIO_UL.Controls.Add(Me.Label266)
        Me.TbIO_UL.Controls.Add(Me.Label267)
        Me.TbIO_UL.Controls.Add(Me.Label269)
        Me.TbIO_UL.Controls.Add(Me.Label270)
        Me.TbIO_UL.Controls.Add(Me.Label271)
        Me.TbIO_UL.Controls.Add(Me.Label272)
        Me.TbIO_UL.Controls.Add(Me.Label274)
        Me.TbIO_UL.Controls.Add(Me.Label275)
        Me.TbIO_UL.Controls.Add(Me.Label276)
        Me.TbIO_UL.Controls.Add(Me.Label278)
        Me.TbIO_UL.Controls.Add(Me.Label279)
        Me.TbIO_UL.Controls.Add(Me.Label280)
        Me.TbIO_UL.Location = New System.Drawing.Point(4, 27)
        Me.TbIO_UL.Margin = New System.Windows.Forms.Padding(0)
        Me.TbIO_UL.Name = "TbIO_UL"
        Me.TbIO_UL.Size = New System.Drawing.Size(575, 370)
        Me.TbIO_UL.TabIndex = 8
        Me.TbIO_UL.Text = "I/O Status"
        '
        'pnlDO2U
        '
        Me.pnlDO2U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO2U.Controls.Add(Me.ShapeContainer73)
        Me.pnlDO2U.Location = New System.Drawing.Point(434, 253)
        Me.pnlDO2U.Name = "pnlDO2U"
        Me.pnlDO2U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO2U.TabIndex = 202
        '
        'ShapeContainer73
        '
        Me.ShapeContainer73.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer73.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer73.Name = "ShapeContainer73"
        Me.ShapeContainer73.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape72})
        Me.ShapeContainer73.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer73.TabIndex = 0
        Me.ShapeContainer73.TabStop = False
        '
        'OvalShape72
        '
        Me.OvalShape72.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape72.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape72.BorderWidth = 2
        Me.OvalShape72.Enabled = False
        Me.OvalShape72.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape72.Name = "OvalShape1"
        Me.OvalShape72.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI12U
        '
        Me.pnlDI12U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI12U.Controls.Add(Me.ShapeContainer65)
        Me.pnlDI12U.Location = New System.Drawing.Point(334, 296)
        Me.pnlDI12U.Name = "pnlDI12U"
        Me.pnlDI12U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI12U.TabIndex = 196
        '
        'ShapeContainer65
        '
        Me.ShapeContainer65.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer65.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer65.Name = "ShapeContainer65"
        Me.ShapeContainer65.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape64})
        Me.ShapeContainer65.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer65.TabIndex = 0
        Me.ShapeContainer65.TabStop = False
        '
        'OvalShape64
        '
        Me.OvalShape64.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape64.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
    End Sub
End Class
