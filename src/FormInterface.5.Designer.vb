Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'OvalShape64
        '
        Me.OvalShape64.BorderWidth = 2
        Me.OvalShape64.Enabled = False
        Me.OvalShape64.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape64.Name = "OvalShape1"
        Me.OvalShape64.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI10U
        '
        Me.pnlDI10U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI10U.Controls.Add(Me.ShapeContainer66)
        Me.pnlDI10U.Location = New System.Drawing.Point(334, 168)
        Me.pnlDI10U.Name = "pnlDI10U"
        Me.pnlDI10U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI10U.TabIndex = 195
        '
        'ShapeContainer66
        '
        Me.ShapeContainer66.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer66.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer66.Name = "ShapeContainer66"
        Me.ShapeContainer66.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape65})
        Me.ShapeContainer66.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer66.TabIndex = 0
        Me.ShapeContainer66.TabStop = False
        '
        'OvalShape65
        '
        Me.OvalShape65.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape65.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape65.BorderWidth = 2
        Me.OvalShape65.Enabled = False
        Me.OvalShape65.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape65.Name = "OvalShape1"
        Me.OvalShape65.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI11U
        '
        Me.pnlDI11U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI11U.Controls.Add(Me.ShapeContainer67)
        Me.pnlDI11U.Location = New System.Drawing.Point(334, 231)
        Me.pnlDI11U.Name = "pnlDI11U"
        Me.pnlDI11U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI11U.TabIndex = 194
        '
        'ShapeContainer67
        '
        Me.ShapeContainer67.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer67.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer67.Name = "ShapeContainer67"
        Me.ShapeContainer67.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape66})
        Me.ShapeContainer67.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer67.TabIndex = 0
        Me.ShapeContainer67.TabStop = False
        '
        'OvalShape66
        '
        Me.OvalShape66.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape66.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape66.BorderWidth = 2
        Me.OvalShape66.Enabled = False
        Me.OvalShape66.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape66.Name = "OvalShape1"
        Me.OvalShape66.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI9U
        '
        Me.pnlDI9U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI9U.Controls.Add(Me.ShapeContainer68)
        Me.pnlDI9U.Location = New System.Drawing.Point(334, 104)
        Me.pnlDI9U.Name = "pnlDI9U"
        Me.pnlDI9U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI9U.TabIndex = 193
        '
        'ShapeContainer68
        '
        Me.ShapeContainer68.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer68.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer68.Name = "ShapeContainer68"
        Me.ShapeContainer68.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape67})
        Me.ShapeContainer68.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer68.TabIndex = 0
        Me.ShapeContainer68.TabStop = False
        '
        'OvalShape67
        '
        Me.OvalShape67.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape67.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape67.BorderWidth = 2
        Me.OvalShape67.Enabled = False
        Me.OvalShape67.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape67.Name = "OvalShape1"
        Me.OvalShape67.Size = New System.Drawing.Size(40, 40)
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Silver
        Me.Panel63.Controls.Add(Me.ShapeContainer69)
        Me.Panel63.Location = New System.Drawing.Point(334, 104)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(43, 43)
        Me.Panel63.TabIndex = 198
        '
        'ShapeContainer69
        '
        Me.ShapeContainer69.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer69.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer69.Name = "ShapeContainer69"
        Me.ShapeContainer69.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape68})
        Me.ShapeContainer69.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer69.TabIndex = 0
        Me.ShapeContainer69.TabStop = False
        '
        'OvalShape68
        '
        Me.OvalShape68.BackColor = System.Drawing.Color.Gray
        Me.OvalShape68.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape68.BorderWidth = 2
        Me.OvalShape68.Enabled = False
        Me.OvalShape68.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape68.Name = "OvalShape1"
        Me.OvalShape68.Size = New System.Drawing.Size(40, 40)
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Silver
        Me.Panel64.Controls.Add(Me.ShapeContainer70)
        Me.Panel64.Location = New System.Drawing.Point(334, 231)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(43, 43)
        Me.Panel64.TabIndex = 197
        '
        'ShapeContainer70
        '
        Me.ShapeContainer70.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer70.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer70.Name = "ShapeContainer70"
        Me.ShapeContainer70.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape69})
        Me.ShapeContainer70.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer70.TabIndex = 0
        Me.ShapeContainer70.TabStop = False
        '
        'OvalShape69
        '
        Me.OvalShape69.BackColor = System.Drawing.Color.Gray
        Me.OvalShape69.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape69.BorderWidth = 2
        Me.OvalShape69.Enabled = False
        Me.OvalShape69.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape69.Name = "OvalShape1"
        Me.OvalShape69.Size = New System.Drawing.Size(40, 40)
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.Silver
        Me.Panel65.Controls.Add(Me.ShapeContainer71)
        Me.Panel65.Location = New System.Drawing.Point(334, 296)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(43, 43)
        Me.Panel65.TabIndex = 200
        '
        'ShapeContainer71
        '
        Me.ShapeContainer71.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer71.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer71.Name = "ShapeContainer71"
        Me.ShapeContainer71.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape70})
        Me.ShapeContainer71.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer71.TabIndex = 0
        Me.ShapeContainer71.TabStop = False
        '
        'OvalShape70
        '
        Me.OvalShape70.BackColor = System.Drawing.Color.Gray
        Me.OvalShape70.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape70.BorderWidth = 2
        Me.OvalShape70.Enabled = False
        Me.OvalShape70.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape70.Name = "OvalShape1"
        Me.OvalShape70.Size = New System.Drawing.Size(40, 40)
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.Silver
        Me.Panel66.Controls.Add(Me.ShapeContainer72)
        Me.Panel66.Location = New System.Drawing.Point(334, 168)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(43, 43)
        Me.Panel66.TabIndex = 199
        '
        'ShapeContainer72
        '
        Me.ShapeContainer72.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer72.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer72.Name = "ShapeContainer72"
        Me.ShapeContainer72.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape71})
        Me.ShapeContainer72.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer72.TabIndex = 0
        Me.ShapeContainer72.TabStop = False
        '
        'OvalShape71
        '
        Me.OvalShape71.BackColor = System.Drawing.Color.Gray
        Me.OvalShape71.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape71.BorderWidth = 2
        Me.OvalShape71.Enabled = False
        Me.OvalShape71.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape71.Name = "OvalShape1"
        Me.OvalShape71.Size = New System.Drawing.Size(40, 40)
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.BackColor = System.Drawing.Color.Silver
        Me.Label235.Location = New System.Drawing.Point(333, 279)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(35, 15)
        Me.Label235.TabIndex = 192
        Me.Label235.Text = "DI 12"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.BackColor = System.Drawing.Color.Silver
        Me.Label236.Location = New System.Drawing.Point(333, 216)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(34, 15)
        Me.Label236.TabIndex = 191
        Me.Label236.Text = "DI 11"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.BackColor = System.Drawing.Color.Silver
        Me.Label237.Location = New System.Drawing.Point(333, 151)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(35, 15)
        Me.Label237.TabIndex = 190
        Me.Label237.Text = "DI 10"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.BackColor = System.Drawing.Color.Silver
        Me.Label238.Location = New System.Drawing.Point(333, 89)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(28, 15)
        Me.Label238.TabIndex = 189
        Me.Label238.Text = "DI 9"
        '
        'pnlDO6U
        '
        Me.pnlDO6U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO6U.Controls.Add(Me.ShapeContainer37)
        Me.pnlDO6U.Location = New System.Drawing.Point(528, 253)
        Me.pnlDO6U.Name = "pnlDO6U"
        Me.pnlDO6U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO6U.TabIndex = 161
        '
        'ShapeContainer37
        '
        Me.ShapeContainer37.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer37.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer37.Name = "ShapeContainer37"
        Me.ShapeContainer37.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape36})
        Me.ShapeContainer37.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer37.TabIndex = 0
        Me.ShapeContainer37.TabStop = False
        '
        'OvalShape36
        '
        Me.OvalShape36.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape36.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape36.BorderWidth = 2
        Me.OvalShape36.Enabled = False
        Me.OvalShape36.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape36.Name = "OvalShape1"
        Me.OvalShape36.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDO3U
        '
        Me.pnlDO3U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO3U.Controls.Add(Me.ShapeContainer38)
        Me.pnlDO3U.Location = New System.Drawing.Point(481, 134)
        Me.pnlDO3U.Name = "pnlDO3U"
        Me.pnlDO3U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO3U.TabIndex = 159
        '
        'ShapeContainer38
        '
        Me.ShapeContainer38.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer38.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer38.Name = "ShapeContainer38"
        Me.ShapeContainer38.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape37})
        Me.ShapeContainer38.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer38.TabIndex = 0
        Me.ShapeContainer38.TabStop = False
        '
        'OvalShape37
        '
        Me.OvalShape37.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape37.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape37.BorderWidth = 2
        Me.OvalShape37.Enabled = False
        Me.OvalShape37.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape37.Name = "OvalShape1"
        Me.OvalShape37.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDO4U
        '
        Me.pnlDO4U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO4U.Controls.Add(Me.ShapeContainer39)
        Me.pnlDO4U.Location = New System.Drawing.Point(481, 253)
        Me.pnlDO4U.Name = "pnlDO4U"
        Me.pnlDO4U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO4U.TabIndex = 162
        '
        'ShapeContainer39
        '
        Me.ShapeContainer39.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer39.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer39.Name = "ShapeContainer39"
        Me.ShapeContainer39.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape38})
        Me.ShapeContainer39.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer39.TabIndex = 0
        Me.ShapeContainer39.TabStop = False
        '
        'OvalShape38
        '
        Me.OvalShape38.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape38.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape38.BorderWidth = 2
        Me.OvalShape38.Enabled = False
        Me.OvalShape38.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape38.Name = "OvalShape1"
        Me.OvalShape38.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDO1U
        '
        Me.pnlDO1U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO1U.Controls.Add(Me.ShapeContainer40)
        Me.pnlDO1U.Location = New System.Drawing.Point(434, 134)
        Me.pnlDO1U.Name = "pnlDO1U"
        Me.pnlDO1U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO1U.TabIndex = 158
        '
        'ShapeContainer40
        '
        Me.ShapeContainer40.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer40.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer40.Name = "ShapeContainer40"
        Me.ShapeContainer40.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape39})
        Me.ShapeContainer40.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer40.TabIndex = 0
        Me.ShapeContainer40.TabStop = False
        '
        'OvalShape39
        '
        Me.OvalShape39.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape39.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape39.BorderWidth = 2
        Me.OvalShape39.Enabled = False
        Me.OvalShape39.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape39.Name = "OvalShape1"
        Me.OvalShape39.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDO5U
        '
        Me.pnlDO5U.BackColor = System.Drawing.Color.Silver
        Me.pnlDO5U.Controls.Add(Me.ShapeContainer42)
        Me.pnlDO5U.Location = New System.Drawing.Point(528, 134)
        Me.pnlDO5U.Name = "pnlDO5U"
        Me.pnlDO5U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDO5U.TabIndex = 160
        '
        'ShapeContainer42
        '
        Me.ShapeContainer42.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer42.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer42.Name = "ShapeContainer42"
        Me.ShapeContainer42.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape41})
        Me.ShapeContainer42.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer42.TabIndex = 0
        Me.ShapeContainer42.TabStop = False
        '
        'OvalShape41
        '
        Me.OvalShape41.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape41.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape41.BorderWidth = 2
        Me.OvalShape41.Enabled = False
        Me.OvalShape41.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape41.Name = "OvalShape1"
        Me.OvalShape41.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI8U
        '
        Me.pnlDI8U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI8U.Controls.Add(Me.ShapeContainer43)
        Me.pnlDI8U.Location = New System.Drawing.Point(287, 296)
        Me.pnlDI8U.Name = "pnlDI8U"
        Me.pnlDI8U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI8U.TabIndex = 157
        '
        'ShapeContainer43
        '
        Me.ShapeContainer43.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer43.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer43.Name = "ShapeContainer43"
        Me.ShapeContainer43.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape42})
        Me.ShapeContainer43.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer43.TabIndex = 0
        Me.ShapeContainer43.TabStop = False
        '
        'OvalShape42
        '
        Me.OvalShape42.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape42.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape42.BorderWidth = 2
        Me.OvalShape42.Enabled = False
        Me.OvalShape42.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape42.Name = "OvalShape1"
        Me.OvalShape42.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI6U
        '
        Me.pnlDI6U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI6U.Controls.Add(Me.ShapeContainer44)
        Me.pnlDI6U.Location = New System.Drawing.Point(287, 168)
        Me.pnlDI6U.Name = "pnlDI6U"
        Me.pnlDI6U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI6U.TabIndex = 156
        '
        'ShapeContainer44
        '
        Me.ShapeContainer44.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer44.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer44.Name = "ShapeContainer44"
        Me.ShapeContainer44.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape43})
        Me.ShapeContainer44.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer44.TabIndex = 0
        Me.ShapeContainer44.TabStop = False
        '
        'OvalShape43
        '
        Me.OvalShape43.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape43.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape43.BorderWidth = 2
        Me.OvalShape43.Enabled = False
        Me.OvalShape43.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape43.Name = "OvalShape1"
        Me.OvalShape43.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI4U
        '
        Me.pnlDI4U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI4U.Controls.Add(Me.ShapeContainer45)
        Me.pnlDI4U.Location = New System.Drawing.Point(240, 295)
        Me.pnlDI4U.Name = "pnlDI4U"
        Me.pnlDI4U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI4U.TabIndex = 155
        '
        'ShapeContainer45
        '
        Me.ShapeContainer45.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer45.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer45.Name = "ShapeContainer45"
        Me.ShapeContainer45.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape44})
        Me.ShapeContainer45.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer45.TabIndex = 0
        Me.ShapeContainer45.TabStop = False
        '
        'OvalShape44
        '
        Me.OvalShape44.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape44.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape44.BorderWidth = 2
        Me.OvalShape44.Enabled = False
        Me.OvalShape44.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape44.Name = "OvalShape1"
        Me.OvalShape44.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI2U
        '
        Me.pnlDI2U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI2U.Controls.Add(Me.ShapeContainer46)
        Me.pnlDI2U.Location = New System.Drawing.Point(240, 168)
        Me.pnlDI2U.Name = "pnlDI2U"
        Me.pnlDI2U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI2U.TabIndex = 154
        '
        'ShapeContainer46
        '
        Me.ShapeContainer46.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer46.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer46.Name = "ShapeContainer46"
        Me.ShapeContainer46.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape45})
        Me.ShapeContainer46.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer46.TabIndex = 0
        Me.ShapeContainer46.TabStop = False
        '
        'OvalShape45
        '
        Me.OvalShape45.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape45.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape45.BorderWidth = 2
        Me.OvalShape45.Enabled = False
        Me.OvalShape45.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape45.Name = "OvalShape1"
        Me.OvalShape45.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI7U
        '
        Me.pnlDI7U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI7U.Controls.Add(Me.ShapeContainer47)
        Me.pnlDI7U.Location = New System.Drawing.Point(287, 231)
        Me.pnlDI7U.Name = "pnlDI7U"
        Me.pnlDI7U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI7U.TabIndex = 153
        '
        'ShapeContainer47
        '
        Me.ShapeContainer47.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer47.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer47.Name = "ShapeContainer47"
        Me.ShapeContainer47.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape46})
        Me.ShapeContainer47.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer47.TabIndex = 0
        Me.ShapeContainer47.TabStop = False
        '
        'OvalShape46
        '
        Me.OvalShape46.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape46.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape46.BorderWidth = 2
        Me.OvalShape46.Enabled = False
        Me.OvalShape46.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape46.Name = "OvalShape1"
        Me.OvalShape46.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI5U
        '
        Me.pnlDI5U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI5U.Controls.Add(Me.ShapeContainer48)
        Me.pnlDI5U.Location = New System.Drawing.Point(287, 104)
        Me.pnlDI5U.Name = "pnlDI5U"
        Me.pnlDI5U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI5U.TabIndex = 152
        '
        'ShapeContainer48
        '
        Me.ShapeContainer48.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer48.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer48.Name = "ShapeContainer48"
        Me.ShapeContainer48.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape47})
        Me.ShapeContainer48.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer48.TabIndex = 0
        Me.ShapeContainer48.TabStop = False
        '
        'OvalShape47
        '
        Me.OvalShape47.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape47.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape47.BorderWidth = 2
        Me.OvalShape47.Enabled = False
        Me.OvalShape47.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape47.Name = "OvalShape1"
        Me.OvalShape47.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI3U
        '
        Me.pnlDI3U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI3U.Controls.Add(Me.ShapeContainer49)
        Me.pnlDI3U.Location = New System.Drawing.Point(240, 231)
        Me.pnlDI3U.Name = "pnlDI3U"
        Me.pnlDI3U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI3U.TabIndex = 151
        '
        'ShapeContainer49
        '
        Me.ShapeContainer49.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer49.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer49.Name = "ShapeContainer49"
        Me.ShapeContainer49.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape48})
        Me.ShapeContainer49.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer49.TabIndex = 0
        Me.ShapeContainer49.TabStop = False
        '
        'OvalShape48
        '
        Me.OvalShape48.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape48.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape48.BorderWidth = 2
        Me.OvalShape48.Enabled = False
        Me.OvalShape48.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape48.Name = "OvalShape1"
        Me.OvalShape48.Size = New System.Drawing.Size(40, 40)
        '
        'pnlDI1U
        '
        Me.pnlDI1U.BackColor = System.Drawing.Color.Silver
        Me.pnlDI1U.Controls.Add(Me.ShapeContainer50)
        Me.pnlDI1U.Location = New System.Drawing.Point(240, 104)
        Me.pnlDI1U.Name = "pnlDI1U"
        Me.pnlDI1U.Size = New System.Drawing.Size(43, 43)
        Me.pnlDI1U.TabIndex = 150
        '
        'ShapeContainer50
        '
        Me.ShapeContainer50.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer50.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer50.Name = "ShapeContainer50"
        Me.ShapeContainer50.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape49})
        Me.ShapeContainer50.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer50.TabIndex = 0
        Me.ShapeContainer50.TabStop = False
        '
        'OvalShape49
        '
        Me.OvalShape49.BackColor = System.Drawing.Color.LimeGreen
        Me.OvalShape49.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape49.BorderWidth = 2
        Me.OvalShape49.Enabled = False
        Me.OvalShape49.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape49.Name = "OvalShape1"
        Me.OvalShape49.Size = New System.Drawing.Size(40, 40)
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.Silver
        Me.Panel45.Controls.Add(Me.ShapeContainer51)
        Me.Panel45.Location = New System.Drawing.Point(528, 253)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(43, 43)
        Me.Panel45.TabIndex = 175
        '
        'ShapeContainer51
        '
        Me.ShapeContainer51.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer51.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer51.Name = "ShapeContainer51"
        Me.ShapeContainer51.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape50})
        Me.ShapeContainer51.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer51.TabIndex = 0
        Me.ShapeContainer51.TabStop = False
        '
        'OvalShape50
        '
        Me.OvalShape50.BackColor = System.Drawing.Color.Gray
        Me.OvalShape50.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape50.BorderWidth = 2
        Me.OvalShape50.Enabled = False
        Me.OvalShape50.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape50.Name = "OvalShape1"
        Me.OvalShape50.Size = New System.Drawing.Size(40, 40)
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.Silver
        Me.Panel46.Controls.Add(Me.ShapeContainer52)
        Me.Panel46.Location = New System.Drawing.Point(240, 104)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(43, 43)
        Me.Panel46.TabIndex = 164
        '
        'ShapeContainer52
        '
        Me.ShapeContainer52.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer52.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer52.Name = "ShapeContainer52"
        Me.ShapeContainer52.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape51})
        Me.ShapeContainer52.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer52.TabIndex = 0
        Me.ShapeContainer52.TabStop = False
        '
        'OvalShape51
        '
        Me.OvalShape51.BackColor = System.Drawing.Color.Gray
        Me.OvalShape51.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape51.BorderWidth = 2
        Me.OvalShape51.Enabled = False
        Me.OvalShape51.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape51.Name = "OvalShape1"
        Me.OvalShape51.Size = New System.Drawing.Size(40, 40)
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.Silver
        Me.Panel47.Controls.Add(Me.ShapeContainer53)
        Me.Panel47.Location = New System.Drawing.Point(481, 134)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(43, 43)
        Me.Panel47.TabIndex = 173
        '
        'ShapeContainer53
        '
        Me.ShapeContainer53.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer53.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer53.Name = "ShapeContainer53"
        Me.ShapeContainer53.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape52})
        Me.ShapeContainer53.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer53.TabIndex = 0
        Me.ShapeContainer53.TabStop = False
        '
        'OvalShape52
        '
        Me.OvalShape52.BackColor = System.Drawing.Color.Gray
        Me.OvalShape52.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape52.BorderWidth = 2
        Me.OvalShape52.Enabled = False
        Me.OvalShape52.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape52.Name = "OvalShape1"
        Me.OvalShape52.Size = New System.Drawing.Size(40, 40)
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.Silver
        Me.Panel48.Controls.Add(Me.ShapeContainer54)
        Me.Panel48.Location = New System.Drawing.Point(240, 231)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(43, 43)
        Me.Panel48.TabIndex = 167
        '
        'ShapeContainer54
        '
        Me.ShapeContainer54.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer54.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer54.Name = "ShapeContainer54"
        Me.ShapeContainer54.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape53})
        Me.ShapeContainer54.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer54.TabIndex = 0
        Me.ShapeContainer54.TabStop = False
        '
        'OvalShape53
        '
        Me.OvalShape53.BackColor = System.Drawing.Color.Gray
        Me.OvalShape53.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape53.BorderWidth = 2
        Me.OvalShape53.Enabled = False
        Me.OvalShape53.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape53.Name = "OvalShape1"
        Me.OvalShape53.Size = New System.Drawing.Size(40, 40)
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.Silver
        Me.Panel49.Controls.Add(Me.ShapeContainer55)
        Me.Panel49.Location = New System.Drawing.Point(481, 253)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(43, 43)
        Me.Panel49.TabIndex = 176
        '
        'ShapeContainer55
        '
        Me.ShapeContainer55.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer55.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer55.Name = "ShapeContainer55"
        Me.ShapeContainer55.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape54})
        Me.ShapeContainer55.Size = New System.Drawing.Size(43, 43)
        Me.ShapeContainer55.TabIndex = 0
        Me.ShapeContainer55.TabStop = False
        '
        'OvalShape54
        '
        Me.OvalShape54.BackColor = System.Drawing.Color.Gray
        Me.OvalShape54.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape54.BorderWidth = 2
        Me.OvalShape54.Enabled = False
        Me.OvalShape54.Location = New System.Drawing.Point(1, 1)
        Me.OvalShape54.Name = "OvalShape1"
        Me.OvalShape54.Size = New System.Drawing.Size(40, 40)
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.Silver
        Me.Panel50.Controls.Add(Me.ShapeContainer56)
    End Sub

End Class
