Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Panel50
        '
        Me.Panel50.Location = New System.Drawing.Point(287, 104)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(43, 43)
        Me.Panel50.TabIndex = 166
        '
        'ShapeContainer56
        '
        Me.ShapeContainer56.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer56.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer56.Name = "ShapeContainer56"
        Me.ShapeContainer56.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape55})
        Me.ShapeContainer56.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer56.TabIndex = 0
        Me.ShapeContainer56.TabStop = False
        '
        'OvalShape55
        '
        Me.OvalShape55.BackColor = System.Drawing.Color.Gray
        Me.OvalShape55.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape55.BorderWidth = 2
        Me.OvalShape55.Enabled = False
        Me.OvalShape55.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape55.Name = "OvalShape1"
        Me.OvalShape55.Size = New System.Drawing.Size(40, 40)
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.Silver
        Me.Panel51.Controls.Add(Me.ShapeContainer57)
        Me.Panel51.Location = New System.Drawing.Point(434, 134)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(43, 43)
        Me.Panel51.TabIndex = 172
        '
        'ShapeContainer57
        '
        Me.ShapeContainer57.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer57.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer57.Name = "ShapeContainer57"
        Me.ShapeContainer57.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape56})
        Me.ShapeContainer57.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer57.TabIndex = 0
        Me.ShapeContainer57.TabStop = False
        '
        'OvalShape56
        '
        Me.OvalShape56.BackColor = System.Drawing.Color.Gray
        Me.OvalShape56.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape56.BorderWidth = 2
        Me.OvalShape56.Enabled = False
        Me.OvalShape56.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape56.Name = "OvalShape1"
        Me.OvalShape56.Size = New System.Drawing.Size(40, 40)
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Silver
        Me.Panel52.Controls.Add(Me.ShapeContainer58)
        Me.Panel52.Location = New System.Drawing.Point(287, 231)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(43, 43)
        Me.Panel52.TabIndex = 165
        '
        'ShapeContainer58
        '
        Me.ShapeContainer58.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer58.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer58.Name = "ShapeContainer58"
        Me.ShapeContainer58.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape57})
        Me.ShapeContainer58.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer58.TabIndex = 0
        Me.ShapeContainer58.TabStop = False
        '
        'OvalShape57
        '
        Me.OvalShape57.BackColor = System.Drawing.Color.Gray
        Me.OvalShape57.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape57.BorderWidth = 2
        Me.OvalShape57.Enabled = False
        Me.OvalShape57.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape57.Name = "OvalShape1"
        Me.OvalShape57.Size = New System.Drawing.Size(40, 40)
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.Silver
        Me.Panel53.Controls.Add(Me.ShapeContainer59)
        Me.Panel53.Location = New System.Drawing.Point(434, 253)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(43, 43)
        Me.Panel53.TabIndex = 177
        '
        'ShapeContainer59
        '
        Me.ShapeContainer59.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer59.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer59.Name = "ShapeContainer59"
        Me.ShapeContainer59.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape58})
        Me.ShapeContainer59.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer59.TabIndex = 0
        Me.ShapeContainer59.TabStop = False
        '
        'OvalShape58
        '
        Me.OvalShape58.BackColor = System.Drawing.Color.Gray
        Me.OvalShape58.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape58.BorderWidth = 2
        Me.OvalShape58.Enabled = False
        Me.OvalShape58.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape58.Name = "OvalShape1"
        Me.OvalShape58.Size = New System.Drawing.Size(40, 40)
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.Silver
        Me.Panel54.Controls.Add(Me.ShapeContainer60)
        Me.Panel54.Location = New System.Drawing.Point(240, 168)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(43, 43)
        Me.Panel54.TabIndex = 170
        '
        'ShapeContainer60
        '
        Me.ShapeContainer60.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer60.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer60.Name = "ShapeContainer60"
        Me.ShapeContainer60.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape59})
        Me.ShapeContainer60.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer60.TabIndex = 0
        Me.ShapeContainer60.TabStop = False
        '
        'OvalShape59
        '
        Me.OvalShape59.BackColor = System.Drawing.Color.Gray
        Me.OvalShape59.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape59.BorderWidth = 2
        Me.OvalShape59.Enabled = False
        Me.OvalShape59.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape59.Name = "OvalShape1"
        Me.OvalShape59.Size = New System.Drawing.Size(40, 40)
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.Silver
        Me.Panel55.Controls.Add(Me.ShapeContainer61)
        Me.Panel55.Location = New System.Drawing.Point(528, 134)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(43, 43)
        Me.Panel55.TabIndex = 174
        '
        'ShapeContainer61
        '
        Me.ShapeContainer61.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer61.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer61.Name = "ShapeContainer61"
        Me.ShapeContainer61.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape60})
        Me.ShapeContainer61.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer61.TabIndex = 0
        Me.ShapeContainer61.TabStop = False
        '
        'OvalShape60
        '
        Me.OvalShape60.BackColor = System.Drawing.Color.Gray
        Me.OvalShape60.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape60.BorderWidth = 2
        Me.OvalShape60.Enabled = False
        Me.OvalShape60.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape60.Name = "OvalShape1"
        Me.OvalShape60.Size = New System.Drawing.Size(40, 40)
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.Silver
        Me.Panel56.Controls.Add(Me.ShapeContainer62)
        Me.Panel56.Location = New System.Drawing.Point(240, 295)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(43, 43)
        Me.Panel56.TabIndex = 169
        '
        'ShapeContainer62
        '
        Me.ShapeContainer62.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer62.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer62.Name = "ShapeContainer62"
        Me.ShapeContainer62.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape61})
        Me.ShapeContainer62.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer62.TabIndex = 0
        Me.ShapeContainer62.TabStop = False
        '
        'OvalShape61
        '
        Me.OvalShape61.BackColor = System.Drawing.Color.Gray
        Me.OvalShape61.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape61.BorderWidth = 2
        Me.OvalShape61.Enabled = False
        Me.OvalShape61.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape61.Name = "OvalShape1"
        Me.OvalShape61.Size = New System.Drawing.Size(40, 40)
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.Silver
        Me.Panel57.Controls.Add(Me.ShapeContainer63)
        Me.Panel57.Location = New System.Drawing.Point(287, 296)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(43, 43)
        Me.Panel57.TabIndex = 171
        '
        'ShapeContainer63
        '
        Me.ShapeContainer63.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer63.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer63.Name = "ShapeContainer63"
        Me.ShapeContainer63.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape62})
        Me.ShapeContainer63.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer63.TabIndex = 0
        Me.ShapeContainer63.TabStop = False
        '
        'OvalShape62
        '
        Me.OvalShape62.BackColor = System.Drawing.Color.Gray
        Me.OvalShape62.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape62.BorderWidth = 2
        Me.OvalShape62.Enabled = False
        Me.OvalShape62.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape62.Name = "OvalShape1"
        Me.OvalShape62.Size = New System.Drawing.Size(40, 40)
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.Silver
        Me.Panel58.Controls.Add(Me.ShapeContainer64)
        Me.Panel58.Location = New System.Drawing.Point(287, 168)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(43, 43)
        Me.Panel58.TabIndex = 168
        '
        'ShapeContainer64
        '
        Me.ShapeContainer64.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer64.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer64.Name = "ShapeContainer64"
        Me.ShapeContainer64.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape63})
        Me.ShapeContainer64.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer64.TabIndex = 0
        Me.ShapeContainer64.TabStop = False
        '
        'OvalShape63
        '
        Me.OvalShape63.BackColor = System.Drawing.Color.Gray
        Me.OvalShape63.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape63.BorderWidth = 2
        Me.OvalShape63.Enabled = False
        Me.OvalShape63.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape63.Name = "OvalShape1"
        Me.OvalShape63.Size = New System.Drawing.Size(40, 40)
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Silver
        Me.Label181.Location = New System.Drawing.Point(527, 236)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(34, 15)
        Me.Label181.TabIndex = 149
        Me.Label181.Text = "DO 6"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Silver
        Me.Label182.Location = New System.Drawing.Point(527, 119)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(34, 15)
        Me.Label182.TabIndex = 148
        Me.Label182.Text = "DO 5"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.Silver
        Me.Label192.Location = New System.Drawing.Point(480, 236)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(34, 15)
        Me.Label192.TabIndex = 147
        Me.Label192.Text = "DO 4"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.BackColor = System.Drawing.Color.Silver
        Me.Label216.Location = New System.Drawing.Point(480, 119)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(34, 15)
        Me.Label216.TabIndex = 146
        Me.Label216.Text = "DO 3"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.BackColor = System.Drawing.Color.Silver
        Me.Label217.Location = New System.Drawing.Point(433, 236)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(34, 15)
        Me.Label217.TabIndex = 145
        Me.Label217.Text = "DO 2"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.BackColor = System.Drawing.Color.Silver
        Me.Label218.Location = New System.Drawing.Point(433, 119)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(34, 15)
        Me.Label218.TabIndex = 144
        Me.Label218.Text = "DO 1"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.BackColor = System.Drawing.Color.Silver
        Me.Label219.Location = New System.Drawing.Point(286, 279)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(28, 15)
        Me.Label219.TabIndex = 143
        Me.Label219.Text = "DI 8"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.Silver
        Me.Label220.Location = New System.Drawing.Point(286, 216)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(28, 15)
        Me.Label220.TabIndex = 142
        Me.Label220.Text = "DI 7"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.Silver
        Me.Label221.Location = New System.Drawing.Point(286, 151)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(28, 15)
        Me.Label221.TabIndex = 141
        Me.Label221.Text = "DI 6"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.BackColor = System.Drawing.Color.Silver
        Me.Label222.Location = New System.Drawing.Point(286, 89)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(28, 15)
        Me.Label222.TabIndex = 140
        Me.Label222.Text = "DI 5"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.BackColor = System.Drawing.Color.Silver
        Me.Label223.Location = New System.Drawing.Point(239, 278)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(28, 15)
        Me.Label223.TabIndex = 139
        Me.Label223.Text = "DI 4"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.BackColor = System.Drawing.Color.Silver
        Me.Label224.Location = New System.Drawing.Point(239, 216)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(28, 15)
        Me.Label224.TabIndex = 138
        Me.Label224.Text = "DI 3"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.BackColor = System.Drawing.Color.Silver
        Me.Label225.Location = New System.Drawing.Point(239, 151)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(28, 15)
        Me.Label225.TabIndex = 137
        Me.Label225.Text = "DI 2"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.BackColor = System.Drawing.Color.Silver
        Me.Label226.Location = New System.Drawing.Point(239, 89)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(28, 15)
        Me.Label226.TabIndex = 136
        Me.Label226.Text = "DI 1"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label227.Location = New System.Drawing.Point(236, 35)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(80, 15)
        Me.Label227.TabIndex = 135
        Me.Label227.Text = "Digital Inputs"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label228.Location = New System.Drawing.Point(430, 35)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(90, 15)
        Me.Label228.TabIndex = 134
        Me.Label228.Text = "Digital Outputs"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label229.Location = New System.Drawing.Point(118, 35)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(94, 15)
        Me.Label229.TabIndex = 133
        Me.Label229.Text = "Analog Outputs"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Label230.Location = New System.Drawing.Point(3, 35)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(84, 15)
        Me.Label230.TabIndex = 132
        Me.Label230.Text = "Analog Inputs"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.BackColor = System.Drawing.Color.Silver
        Me.Label231.Location = New System.Drawing.Point(127, 280)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(34, 15)
        Me.Label231.TabIndex = 131
        Me.Label231.Text = "AO 4"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.BackColor = System.Drawing.Color.Silver
        Me.Label232.Location = New System.Drawing.Point(127, 221)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(34, 15)
        Me.Label232.TabIndex = 130
        Me.Label232.Text = "AO 3"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.Silver
        Me.Label233.Location = New System.Drawing.Point(127, 162)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(34, 15)
        Me.Label233.TabIndex = 129
        Me.Label233.Text = "AO 2"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.Silver
        Me.Label234.Location = New System.Drawing.Point(127, 103)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(34, 15)
        Me.Label234.TabIndex = 128
        Me.Label234.Text = "AO 1"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.BackColor = System.Drawing.Color.Silver
        Me.Label239.Location = New System.Drawing.Point(11, 221)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(28, 15)
        Me.Label239.TabIndex = 123
        Me.Label239.Text = "AI 2"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.BackColor = System.Drawing.Color.Silver
        Me.Label240.Location = New System.Drawing.Point(11, 162)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(28, 15)
        Me.Label240.TabIndex = 122
        Me.Label240.Text = "AI 1"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.BackColor = System.Drawing.Color.Silver
        Me.Label241.Location = New System.Drawing.Point(68, 280)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(28, 15)
        Me.Label241.TabIndex = 121
        Me.Label241.Text = "AI 6"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.BackColor = System.Drawing.Color.Silver
        Me.Label242.Location = New System.Drawing.Point(68, 221)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(28, 15)
        Me.Label242.TabIndex = 120
        Me.Label242.Text = "AI 5"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.Silver
        Me.Label243.Location = New System.Drawing.Point(68, 162)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(28, 15)
        Me.Label243.TabIndex = 119
        Me.Label243.Text = "AI 4"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.Silver
        Me.Label244.Location = New System.Drawing.Point(68, 103)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(28, 15)
        Me.Label244.TabIndex = 118
        Me.Label244.Text = "AI 3"
        '
        'lblAO4U
        '
        Me.lblAO4U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAO4U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAO4U.Location = New System.Drawing.Point(127, 295)
        Me.lblAO4U.Name = "lblAO4U"
        Me.lblAO4U.Size = New System.Drawing.Size(45, 21)
        Me.lblAO4U.TabIndex = 113
        Me.lblAO4U.Text = "4 mA"
        Me.lblAO4U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAO3U
        '
        Me.lblAO3U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAO3U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAO3U.Location = New System.Drawing.Point(127, 236)
        Me.lblAO3U.Name = "lblAO3U"
        Me.lblAO3U.Size = New System.Drawing.Size(45, 21)
        Me.lblAO3U.TabIndex = 112
        Me.lblAO3U.Text = "4 mA"
        Me.lblAO3U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAO2U
        '
        Me.lblAO2U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAO2U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAO2U.Location = New System.Drawing.Point(127, 177)
        Me.lblAO2U.Name = "lblAO2U"
        Me.lblAO2U.Size = New System.Drawing.Size(45, 21)
        Me.lblAO2U.TabIndex = 111
        Me.lblAO2U.Text = "4 mA"
        Me.lblAO2U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAO1U
        '
        Me.lblAO1U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAO1U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAO1U.Location = New System.Drawing.Point(127, 119)
        Me.lblAO1U.Name = "lblAO1U"
        Me.lblAO1U.Size = New System.Drawing.Size(45, 21)
        Me.lblAO1U.TabIndex = 110
        Me.lblAO1U.Text = "4 mA"
        Me.lblAO1U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI2U
        '
        Me.lblAI2U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI2U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI2U.Location = New System.Drawing.Point(11, 236)
        Me.lblAI2U.Name = "lblAI2U"
        Me.lblAI2U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI2U.TabIndex = 109
        Me.lblAI2U.Text = "0 V"
        Me.lblAI2U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI6U
        '
        Me.lblAI6U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI6U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI6U.Location = New System.Drawing.Point(65, 295)
        Me.lblAI6U.Name = "lblAI6U"
        Me.lblAI6U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI6U.TabIndex = 108
        Me.lblAI6U.Text = "4 mA"
        Me.lblAI6U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI5U
        '
        Me.lblAI5U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI5U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI5U.Location = New System.Drawing.Point(65, 236)
        Me.lblAI5U.Name = "lblAI5U"
        Me.lblAI5U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI5U.TabIndex = 107
        Me.lblAI5U.Text = "4 mA"
        Me.lblAI5U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI4U
        '
        Me.lblAI4U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI4U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI4U.Location = New System.Drawing.Point(65, 177)
        Me.lblAI4U.Name = "lblAI4U"
        Me.lblAI4U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI4U.TabIndex = 106
        Me.lblAI4U.Text = "4 mA"
        Me.lblAI4U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI3U
        '
        Me.lblAI3U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI3U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI3U.Location = New System.Drawing.Point(65, 119)
        Me.lblAI3U.Name = "lblAI3U"
        Me.lblAI3U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI3U.TabIndex = 105
        Me.lblAI3U.Text = "4 mA"
        Me.lblAI3U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAI1U
        '
        Me.lblAI1U.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblAI1U.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAI1U.Location = New System.Drawing.Point(11, 177)
        Me.lblAI1U.Name = "lblAI1U"
        Me.lblAI1U.Size = New System.Drawing.Size(45, 21)
        Me.lblAI1U.TabIndex = 104
        Me.lblAI1U.Text = "0 V"
        Me.lblAI1U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label259
        '
        Me.Label259.BackColor = System.Drawing.Color.Silver
        Me.Label259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label259.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.Location = New System.Drawing.Point(6, 59)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(55, 27)
        Me.Label259.TabIndex = 103
        Me.Label259.Text = "+/- 10 V"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label261
        '
        Me.Label261.BackColor = System.Drawing.Color.Silver
        Me.Label261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label261.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.Location = New System.Drawing.Point(60, 59)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(55, 27)
        Me.Label261.TabIndex = 101
        Me.Label261.Text = "4-20mA"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label262
        '
        Me.Label262.BackColor = System.Drawing.Color.Silver
        Me.Label262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label262.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.Location = New System.Drawing.Point(122, 59)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(55, 27)
        Me.Label262.TabIndex = 100
        Me.Label262.Text = "4-20mA"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label263
        '
        Me.Label263.BackColor = System.Drawing.Color.Silver
        Me.Label263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label263.Location = New System.Drawing.Point(526, 59)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(48, 27)
        Me.Label263.TabIndex = 99
        Me.Label263.Text = "120 V"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.Color.Silver
        Me.Label264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label264.Location = New System.Drawing.Point(479, 59)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(48, 27)
        Me.Label264.TabIndex = 98
        Me.Label264.Text = "120 V"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Me.Label265.BackColor = System.Drawing.Color.Silver
        Me.Label265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label265.Location = New System.Drawing.Point(432, 59)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(48, 27)
        Me.Label265.TabIndex = 97
        Me.Label265.Text = "120 V"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Me.Label266.BackColor = System.Drawing.Color.Silver
        Me.Label266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label266.Location = New System.Drawing.Point(285, 59)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(48, 27)
        Me.Label266.TabIndex = 96
        Me.Label266.Text = "120 V"
        Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label267
        '
        Me.Label267.BackColor = System.Drawing.Color.Silver
        Me.Label267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label267.Location = New System.Drawing.Point(332, 59)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(47, 27)
        Me.Label267.TabIndex = 95
        Me.Label267.Text = "120 V"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label269
        '
        Me.Label269.BackColor = System.Drawing.Color.Silver
        Me.Label269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label269.Location = New System.Drawing.Point(238, 59)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(48, 27)
        Me.Label269.TabIndex = 93
        Me.Label269.Text = "120 V"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label270
        '
        Me.Label270.BackColor = System.Drawing.Color.Silver
        Me.Label270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label270.Location = New System.Drawing.Point(285, 58)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(48, 290)
        Me.Label270.TabIndex = 178
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label271
        '
        Me.Label271.BackColor = System.Drawing.Color.Silver
        Me.Label271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label271.Location = New System.Drawing.Point(6, 58)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(55, 290)
        Me.Label271.TabIndex = 185
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.Color.Silver
        Me.Label272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label272.Location = New System.Drawing.Point(122, 58)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(55, 290)
        Me.Label272.TabIndex = 188
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.Color.Silver
        Me.Label274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label274.Location = New System.Drawing.Point(60, 58)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(55, 290)
        Me.Label274.TabIndex = 186
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Me.Label275.BackColor = System.Drawing.Color.Silver
        Me.Label275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label275.Location = New System.Drawing.Point(238, 58)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(48, 290)
        Me.Label275.TabIndex = 179
        Me.Label275.Text = "                    "
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label276
        '
        Me.Label276.BackColor = System.Drawing.Color.Silver
        Me.Label276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label276.Location = New System.Drawing.Point(331, 58)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(48, 290)
        Me.Label276.TabIndex = 180
        Me.Label276.Text = "                    "
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label278
        '
        Me.Label278.BackColor = System.Drawing.Color.Silver
        Me.Label278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label278.Location = New System.Drawing.Point(479, 58)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(48, 290)
        Me.Label278.TabIndex = 182
        Me.Label278.Text = "                    "
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label279
        '
        Me.Label279.BackColor = System.Drawing.Color.Silver
        Me.Label279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label279.Location = New System.Drawing.Point(432, 58)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(48, 290)
        Me.Label279.TabIndex = 183
        Me.Label279.Text = "                    "
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label280
        '
        Me.Label280.BackColor = System.Drawing.Color.Silver
        Me.Label280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label280.Location = New System.Drawing.Point(526, 58)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(48, 290)
        Me.Label280.TabIndex = 184
        Me.Label280.Text = "                    "
        Me.Label280.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbCell
        '
        Me.TbCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbCell.Controls.Add(Me.TabControl3)
        Me.TbCell.Location = New System.Drawing.Point(4, 27)
        Me.TbCell.Margin = New System.Windows.Forms.Padding(0)
        Me.TbCell.Name = "TbCell"
        Me.TbCell.Size = New System.Drawing.Size(575, 370)
        Me.TbCell.TabIndex = 4
        Me.TbCell.Text = "Cell Overview"
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TbPhaseA)
        Me.TabControl3.Controls.Add(Me.TbPhaseB)
        Me.TabControl3.Controls.Add(Me.TbPhaseC)
        Me.TabControl3.Controls.Add(Me.TabFaultsA)
        Me.TabControl3.Controls.Add(Me.TabFaultsB)
        Me.TabControl3.Controls.Add(Me.TabFaultsC)
        Me.TabControl3.Controls.Add(Me.TabLayout)
        Me.TabControl3.Location = New System.Drawing.Point(0, 0)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(574, 370)
        Me.TabControl3.TabIndex = 0
        '
        'TbPhaseA
        '
        Me.TbPhaseA.Location = New System.Drawing.Point(4, 24)
        Me.TbPhaseA.Name = "TbPhaseA"
        Me.TbPhaseA.Size = New System.Drawing.Size(566, 342)
        Me.TbPhaseA.TabIndex = 0
        Me.TbPhaseA.Text = "A"
        Me.TbPhaseA.UseVisualStyleBackColor = True
        '
        'TbPhaseB
        '
        Me.TbPhaseB.Location = New System.Drawing.Point(4, 24)
        Me.TbPhaseB.Name = "TbPhaseB"
        Me.TbPhaseB.Size = New System.Drawing.Size(566, 342)
        Me.TbPhaseB.TabIndex = 1
        Me.TbPhaseB.Text = "B"
        Me.TbPhaseB.UseVisualStyleBackColor = True
        '
        'TbPhaseC
        '
        Me.TbPhaseC.Location = New System.Drawing.Point(4, 24)
        Me.TbPhaseC.Name = "TbPhaseC"
        Me.TbPhaseC.Size = New System.Drawing.Size(566, 342)
        Me.TbPhaseC.TabIndex = 2
        Me.TbPhaseC.Text = "C"
        Me.TbPhaseC.UseVisualStyleBackColor = True
        '
        'TabFaultsA
        '
        Me.TabFaultsA.Location = New System.Drawing.Point(4, 24)
        Me.TabFaultsA.Name = "TabFaultsA"
        Me.TabFaultsA.Size = New System.Drawing.Size(566, 342)
        Me.TabFaultsA.TabIndex = 3
        Me.TabFaultsA.Text = "Faults A"
        Me.TabFaultsA.UseVisualStyleBackColor = True
        '
        'TabFaultsB
        '
        Me.TabFaultsB.Location = New System.Drawing.Point(4, 24)
        Me.TabFaultsB.Name = "TabFaultsB"
        Me.TabFaultsB.Size = New System.Drawing.Size(566, 342)
        Me.TabFaultsB.TabIndex = 4
        Me.TabFaultsB.Text = "Faults B"
        Me.TabFaultsB.UseVisualStyleBackColor = True
        '
        'TabFaultsC
        '
        Me.TabFaultsC.Location = New System.Drawing.Point(4, 24)
        Me.TabFaultsC.Name = "TabFaultsC"
        Me.TabFaultsC.Size = New System.Drawing.Size(566, 342)
        Me.TabFaultsC.TabIndex = 5
        Me.TabFaultsC.Text = "Faults C"
        Me.TabFaultsC.UseVisualStyleBackColor = True
        '
        'TabLayout
        '
        Me.TabLayout.Location = New System.Drawing.Point(4, 24)
        Me.TabLayout.Name = "TabLayout"
        Me.TabLayout.Size = New System.Drawing.Size(566, 342)
        Me.TabLayout.TabIndex = 6
        Me.TabLayout.Text = "Layout"
        Me.TabLayout.UseVisualStyleBackColor = True
        '
        'TbLockouts
        '
        Me.TbLockouts.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbLockouts.Controls.Add(Me.LblLock28)
        Me.TbLockouts.Controls.Add(Me.LblLock29)
        Me.TbLockouts.Controls.Add(Me.LblLock27)
        Me.TbLockouts.Controls.Add(Me.LblLock26)
        Me.TbLockouts.Controls.Add(Me.LblLock25)
        Me.TbLockouts.Controls.Add(Me.LblLock24)
        Me.TbLockouts.Controls.Add(Me.LblLock23)
        Me.TbLockouts.Controls.Add(Me.LblLock22)
        Me.TbLockouts.Controls.Add(Me.LblLock21)
        Me.TbLockouts.Controls.Add(Me.LblLock20)
        Me.TbLockouts.Controls.Add(Me.LblLock19)
        Me.TbLockouts.Controls.Add(Me.LblLock18)
        Me.TbLockouts.Controls.Add(Me.LblLock17)
        Me.TbLockouts.Controls.Add(Me.Label170)
        Me.TbLockouts.Controls.Add(Me.Label171)
        Me.TbLockouts.Controls.Add(Me.Label144)
        Me.TbLockouts.Controls.Add(Me.Label152)
        Me.TbLockouts.Controls.Add(Me.Label153)
        Me.TbLockouts.Controls.Add(Me.Label154)
        Me.TbLockouts.Controls.Add(Me.Label155)
        Me.TbLockouts.Controls.Add(Me.Label156)
        Me.TbLockouts.Controls.Add(Me.Label157)
        Me.TbLockouts.Controls.Add(Me.Label158)
        Me.TbLockouts.Controls.Add(Me.Label130)
        Me.TbLockouts.Controls.Add(Me.Label139)
        Me.TbLockouts.Controls.Add(Me.Label142)
        Me.TbLockouts.Controls.Add(Me.Label143)
        Me.TbLockouts.Controls.Add(Me.Label78)
        Me.TbLockouts.Controls.Add(Me.Label127)
        Me.TbLockouts.Controls.Add(Me.Label128)
        Me.TbLockouts.Controls.Add(Me.Label129)
        Me.TbLockouts.Controls.Add(Me.Label55)
        Me.TbLockouts.Controls.Add(Me.Label58)
        Me.TbLockouts.Controls.Add(Me.Label59)
        Me.TbLockouts.Controls.Add(Me.Label76)
        Me.TbLockouts.Controls.Add(Me.Label95)
        Me.TbLockouts.Controls.Add(Me.Label93)
        Me.TbLockouts.Controls.Add(Me.Label126)
        Me.TbLockouts.Controls.Add(Me.Label125)
        Me.TbLockouts.Controls.Add(Me.LblLock16)
        Me.TbLockouts.Controls.Add(Me.LblLock15)
        Me.TbLockouts.Controls.Add(Me.LblLock12)
        Me.TbLockouts.Controls.Add(Me.LblLock11)
        Me.TbLockouts.Controls.Add(Me.LblLock8)
        Me.TbLockouts.Controls.Add(Me.LblLock7)
        Me.TbLockouts.Controls.Add(Me.LblLock4)
        Me.TbLockouts.Controls.Add(Me.LblLock3)
        Me.TbLockouts.Controls.Add(Me.LblLock14)
        Me.TbLockouts.Controls.Add(Me.LblLock10)
        Me.TbLockouts.Controls.Add(Me.LblLock6)
        Me.TbLockouts.Controls.Add(Me.LblLock2)
        Me.TbLockouts.Controls.Add(Me.LblLock13)
        Me.TbLockouts.Controls.Add(Me.LblLock9)
        Me.TbLockouts.Controls.Add(Me.LblLock5)
        Me.TbLockouts.Controls.Add(Me.LblLock1)
        Me.TbLockouts.Controls.Add(Me.Label75)
        Me.TbLockouts.Controls.Add(Me.Label74)
        Me.TbLockouts.Controls.Add(Me.Label73)
        Me.TbLockouts.Controls.Add(Me.Label72)
        Me.TbLockouts.Controls.Add(Me.Label71)
        Me.TbLockouts.Controls.Add(Me.Label70)
        Me.TbLockouts.Controls.Add(Me.Label69)
        Me.TbLockouts.Controls.Add(Me.Label68)
        Me.TbLockouts.Controls.Add(Me.Label67)
        Me.TbLockouts.Controls.Add(Me.Label66)
        Me.TbLockouts.Controls.Add(Me.Label65)
        Me.TbLockouts.Controls.Add(Me.Label64)
        Me.TbLockouts.Controls.Add(Me.Label63)
    End Sub

End Class
