Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'LblLimit9_2
        '
        Me.LblLimit9_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit7_2
        '
        Me.LblLimit7_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit7_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit7_2.Location = New System.Drawing.Point(529, 18)
        Me.LblLimit7_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit7_2.Name = "LblLimit7_2"
        Me.LblLimit7_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit7_2.TabIndex = 209
        Me.LblLimit7_2.Text = "Max"
        Me.LblLimit7_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit5_2
        '
        Me.LblLimit5_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit5_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit5_2.Location = New System.Drawing.Point(386, 18)
        Me.LblLimit5_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit5_2.Name = "LblLimit5_2"
        Me.LblLimit5_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit5_2.TabIndex = 208
        Me.LblLimit5_2.Text = "Max"
        Me.LblLimit5_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit3_2
        '
        Me.LblLimit3_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit3_2.Location = New System.Drawing.Point(243, 18)
        Me.LblLimit3_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit3_2.Name = "LblLimit3_2"
        Me.LblLimit3_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit3_2.TabIndex = 207
        Me.LblLimit3_2.Text = "Max"
        Me.LblLimit3_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit2_2
        '
        Me.LblLimit2_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit2_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit2_2.Location = New System.Drawing.Point(99, 39)
        Me.LblLimit2_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit2_2.Name = "LblLimit2_2"
        Me.LblLimit2_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit2_2.TabIndex = 194
        Me.LblLimit2_2.Text = "Min"
        Me.LblLimit2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit1_2
        '
        Me.LblLimit1_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit1_2.Location = New System.Drawing.Point(99, 18)
        Me.LblLimit1_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit1_2.Name = "LblLimit1_2"
        Me.LblLimit1_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit1_2.TabIndex = 193
        Me.LblLimit1_2.Text = "Max"
        Me.LblLimit1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit14_1
        '
        Me.LblLimit14_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit14_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit14_1.Location = New System.Drawing.Point(299, 80)
        Me.LblLimit14_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit14_1.Name = "LblLimit14_1"
        Me.LblLimit14_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit14_1.TabIndex = 190
        Me.LblLimit14_1.Text = "Flying Start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit14_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit12_1
        '
        Me.LblLimit12_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit12_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit12_1.Location = New System.Drawing.Point(156, 80)
        Me.LblLimit12_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit12_1.Name = "LblLimit12_1"
        Me.LblLimit12_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit12_1.TabIndex = 189
        Me.LblLimit12_1.Text = "DC Brake" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit12_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit10_1
        '
        Me.LblLimit10_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit10_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit10_1.Location = New System.Drawing.Point(12, 80)
        Me.LblLimit10_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit10_1.Name = "LblLimit10_1"
        Me.LblLimit10_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit10_1.TabIndex = 188
        Me.LblLimit10_1.Text = "PLL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit10_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit8_1
        '
        Me.LblLimit8_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit8_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit8_1.Location = New System.Drawing.Point(442, 18)
        Me.LblLimit8_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit8_1.Name = "LblLimit8_1"
        Me.LblLimit8_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit8_1.TabIndex = 187
        Me.LblLimit8_1.Text = "Iq" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit8_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit6_1
        '
        Me.LblLimit6_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit6_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit6_1.Location = New System.Drawing.Point(299, 18)
        Me.LblLimit6_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit6_1.Name = "LblLimit6_1"
        Me.LblLimit6_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit6_1.TabIndex = 186
        Me.LblLimit6_1.Text = "Id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit6_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit4_1
        '
        Me.LblLimit4_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit4_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit4_1.Location = New System.Drawing.Point(156, 18)
        Me.LblLimit4_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit4_1.Name = "LblLimit4_1"
        Me.LblLimit4_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit4_1.TabIndex = 185
        Me.LblLimit4_1.Text = "Flux Controller"
        Me.LblLimit4_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit2_1
        '
        Me.LblLimit2_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit2_1.Location = New System.Drawing.Point(12, 18)
        Me.LblLimit2_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit2_1.Name = "LblLimit2_1"
        Me.LblLimit2_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit2_1.TabIndex = 184
        Me.LblLimit2_1.Text = "Speed Controller"
        Me.LblLimit2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit13_1
        '
        Me.LblLimit13_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit13_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit13_1.Location = New System.Drawing.Point(299, 80)
        Me.LblLimit13_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit13_1.Name = "LblLimit13_1"
        Me.LblLimit13_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit13_1.TabIndex = 173
        Me.LblLimit13_1.Text = "Flying Start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit13_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit11_1
        '
        Me.LblLimit11_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit11_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit11_1.Location = New System.Drawing.Point(156, 80)
        Me.LblLimit11_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit11_1.Name = "LblLimit11_1"
        Me.LblLimit11_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit11_1.TabIndex = 172
        Me.LblLimit11_1.Text = "DC Brake" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit11_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit9_1
        '
        Me.LblLimit9_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit9_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit9_1.Location = New System.Drawing.Point(12, 80)
        Me.LblLimit9_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit9_1.Name = "LblLimit9_1"
        Me.LblLimit9_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit9_1.TabIndex = 171
        Me.LblLimit9_1.Text = "PLL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit9_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit7_1
        '
        Me.LblLimit7_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit7_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit7_1.Location = New System.Drawing.Point(442, 18)
        Me.LblLimit7_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit7_1.Name = "LblLimit7_1"
        Me.LblLimit7_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit7_1.TabIndex = 155
        Me.LblLimit7_1.Text = "Iq" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit7_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit5_1
        '
        Me.LblLimit5_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit5_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit5_1.Location = New System.Drawing.Point(299, 18)
        Me.LblLimit5_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit5_1.Name = "LblLimit5_1"
        Me.LblLimit5_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit5_1.TabIndex = 154
        Me.LblLimit5_1.Text = "Id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit5_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit3_1
        '
        Me.LblLimit3_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit3_1.Location = New System.Drawing.Point(156, 18)
        Me.LblLimit3_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit3_1.Name = "LblLimit3_1"
        Me.LblLimit3_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit3_1.TabIndex = 153
        Me.LblLimit3_1.Text = "Flux" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.LblLimit3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLimit1_1
        '
        Me.LblLimit1_1.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit1_1.Location = New System.Drawing.Point(12, 18)
        Me.LblLimit1_1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit1_1.Name = "LblLimit1_1"
        Me.LblLimit1_1.Size = New System.Drawing.Size(85, 41)
        Me.LblLimit1_1.TabIndex = 152
        Me.LblLimit1_1.Text = "Speed Controller"
        Me.LblLimit1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.Color.Silver
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.Location = New System.Drawing.Point(386, 101)
        Me.Label214.Margin = New System.Windows.Forms.Padding(0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(38, 20)
        Me.Label214.TabIndex = 206
        Me.Label214.Text = "Min"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.Color.Silver
        Me.Label215.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.Location = New System.Drawing.Point(386, 80)
        Me.Label215.Margin = New System.Windows.Forms.Padding(0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(38, 20)
        Me.Label215.TabIndex = 205
        Me.Label215.Text = "Max"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.Color.Silver
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(243, 101)
        Me.Label212.Margin = New System.Windows.Forms.Padding(0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(38, 20)
        Me.Label212.TabIndex = 204
        Me.Label212.Text = "Min"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.Color.Silver
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.Location = New System.Drawing.Point(243, 80)
        Me.Label213.Margin = New System.Windows.Forms.Padding(0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(38, 20)
        Me.Label213.TabIndex = 203
        Me.Label213.Text = "Max"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.Silver
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(99, 101)
        Me.Label210.Margin = New System.Windows.Forms.Padding(0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(38, 20)
        Me.Label210.TabIndex = 202
        Me.Label210.Text = "Min"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.Silver
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(99, 80)
        Me.Label211.Margin = New System.Windows.Forms.Padding(0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(38, 20)
        Me.Label211.TabIndex = 201
        Me.Label211.Text = "Max"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label208
        '
        Me.Label208.BackColor = System.Drawing.Color.Silver
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(529, 39)
        Me.Label208.Margin = New System.Windows.Forms.Padding(0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(38, 20)
        Me.Label208.TabIndex = 200
        Me.Label208.Text = "Min"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.Color.Silver
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(529, 18)
        Me.Label209.Margin = New System.Windows.Forms.Padding(0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(38, 20)
        Me.Label209.TabIndex = 199
        Me.Label209.Text = "Max"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Silver
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(243, 39)
        Me.Label199.Margin = New System.Windows.Forms.Padding(0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(38, 20)
        Me.Label199.TabIndex = 198
        Me.Label199.Text = "Min"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.Silver
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(243, 18)
        Me.Label200.Margin = New System.Windows.Forms.Padding(0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(38, 20)
        Me.Label200.TabIndex = 197
        Me.Label200.Text = "Max"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Silver
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(99, 39)
        Me.Label196.Margin = New System.Windows.Forms.Padding(0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(38, 20)
        Me.Label196.TabIndex = 196
        Me.Label196.Text = "Min"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.Silver
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(99, 18)
        Me.Label198.Margin = New System.Windows.Forms.Padding(0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(38, 20)
        Me.Label198.TabIndex = 195
        Me.Label198.Text = "Max"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.Silver
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(386, 39)
        Me.Label184.Margin = New System.Windows.Forms.Padding(0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(38, 20)
        Me.Label184.TabIndex = 192
        Me.Label184.Text = "Min"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Silver
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(386, 18)
        Me.Label183.Margin = New System.Windows.Forms.Padding(0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(38, 20)
        Me.Label183.TabIndex = 191
        Me.Label183.Text = "Max"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit20
        '
        Me.LblLimit20.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit20.Location = New System.Drawing.Point(439, 142)
        Me.LblLimit20.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit20.Name = "LblLimit20"
        Me.LblLimit20.Size = New System.Drawing.Size(125, 41)
        Me.LblLimit20.TabIndex = 182
        Me.LblLimit20.Text = "DC Bus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Decel Voltage"
        Me.LblLimit20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.BackColor = System.Drawing.Color.Silver
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(439, 142)
        Me.Label188.Margin = New System.Windows.Forms.Padding(0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(125, 41)
        Me.Label188.TabIndex = 183
        Me.Label188.Text = "DC Bus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Decel Voltage"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit19
        '
        Me.LblLimit19.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit19.Location = New System.Drawing.Point(299, 142)
        Me.LblLimit19.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit19.Name = "LblLimit19"
        Me.LblLimit19.Size = New System.Drawing.Size(125, 41)
        Me.LblLimit19.TabIndex = 181
        Me.LblLimit19.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        Me.LblLimit19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.Silver
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(299, 142)
        Me.Label174.Margin = New System.Windows.Forms.Padding(0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(125, 41)
        Me.Label174.TabIndex = 179
        Me.Label174.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Black
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(296, 139)
        Me.Label177.Margin = New System.Windows.Forms.Padding(0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(131, 47)
        Me.Label177.TabIndex = 180
        Me.Label177.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Time" & _
    "out"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit18
        '
        Me.LblLimit18.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit18.Location = New System.Drawing.Point(156, 142)
        Me.LblLimit18.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit18.Name = "LblLimit18"
        Me.LblLimit18.Size = New System.Drawing.Size(125, 41)
        Me.LblLimit18.TabIndex = 178
        Me.LblLimit18.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voltage"
        Me.LblLimit18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Silver
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(156, 142)
        Me.Label179.Margin = New System.Windows.Forms.Padding(0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(125, 41)
        Me.Label179.TabIndex = 176
        Me.Label179.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voltage"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.Color.Black
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(153, 139)
        Me.Label180.Margin = New System.Windows.Forms.Padding(0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(131, 47)
        Me.Label180.TabIndex = 177
        Me.Label180.Text = "Date/Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Loss"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit17
        '
        Me.LblLimit17.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit17.Location = New System.Drawing.Point(12, 142)
        Me.LblLimit17.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit17.Name = "LblLimit17"
        Me.LblLimit17.Size = New System.Drawing.Size(125, 41)
        Me.LblLimit17.TabIndex = 175
        Me.LblLimit17.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modulation"
        Me.LblLimit17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.Silver
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(12, 142)
        Me.Label186.Margin = New System.Windows.Forms.Padding(0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(125, 41)
        Me.Label186.TabIndex = 169
        Me.Label186.Text = "V/Hz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modulation"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.Black
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(9, 139)
        Me.Label187.Margin = New System.Windows.Forms.Padding(0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(131, 47)
        Me.Label187.TabIndex = 170
        Me.Label187.Text = "unimportant"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.Silver
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(299, 80)
        Me.Label189.Margin = New System.Windows.Forms.Padding(0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(85, 41)
        Me.Label189.TabIndex = 163
        Me.Label189.Text = "Flying Start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.Color.Silver
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(156, 80)
        Me.Label190.Margin = New System.Windows.Forms.Padding(0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(85, 41)
        Me.Label190.TabIndex = 162
        Me.Label190.Text = "DC Brake" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.Silver
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(12, 80)
        Me.Label191.Margin = New System.Windows.Forms.Padding(0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(85, 41)
        Me.Label191.TabIndex = 161
        Me.Label191.Text = "PLL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Black
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(296, 77)
        Me.Label193.Margin = New System.Windows.Forms.Padding(0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(131, 47)
        Me.Label193.TabIndex = 167
        Me.Label193.Text = "unimportant"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.Black
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.Location = New System.Drawing.Point(153, 77)
        Me.Label194.Margin = New System.Windows.Forms.Padding(0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(131, 47)
        Me.Label194.TabIndex = 166
        Me.Label194.Text = "unimportant"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Black
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Black
        Me.Label195.Location = New System.Drawing.Point(9, 77)
        Me.Label195.Margin = New System.Windows.Forms.Padding(0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(131, 47)
        Me.Label195.TabIndex = 165
        Me.Label195.Text = "unimportant"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.Silver
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(442, 18)
        Me.Label197.Margin = New System.Windows.Forms.Padding(0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(85, 41)
        Me.Label197.TabIndex = 156
        Me.Label197.Text = "Iq" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.Silver
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(299, 18)
        Me.Label201.Margin = New System.Windows.Forms.Padding(0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(85, 41)
        Me.Label201.TabIndex = 151
        Me.Label201.Text = "Id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.Color.Silver
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(156, 18)
        Me.Label202.Margin = New System.Windows.Forms.Padding(0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(85, 41)
        Me.Label202.TabIndex = 150
        Me.Label202.Text = "Flux" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controller"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.Silver
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(12, 18)
        Me.Label203.Margin = New System.Windows.Forms.Padding(0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(85, 41)
        Me.Label203.TabIndex = 149
        Me.Label203.Text = "Speed Controller"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.Black
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(439, 15)
        Me.Label204.Margin = New System.Windows.Forms.Padding(0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(131, 47)
        Me.Label204.TabIndex = 160
        Me.Label204.Text = "unimportant"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.Black
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.Black
        Me.Label205.Location = New System.Drawing.Point(296, 15)
        Me.Label205.Margin = New System.Windows.Forms.Padding(0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(131, 47)
        Me.Label205.TabIndex = 159
        Me.Label205.Text = "unimportant"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.Black
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Black
        Me.Label206.Location = New System.Drawing.Point(153, 15)
        Me.Label206.Margin = New System.Windows.Forms.Padding(0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(131, 47)
        Me.Label206.TabIndex = 158
        Me.Label206.Text = "unimportant"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.Black
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Black
        Me.Label207.Location = New System.Drawing.Point(9, 15)
        Me.Label207.Margin = New System.Windows.Forms.Padding(0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(131, 47)
        Me.Label207.TabIndex = 157
        Me.Label207.Text = "unimportant"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.Black
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.Black
        Me.Label185.Location = New System.Drawing.Point(436, 139)
        Me.Label185.Margin = New System.Windows.Forms.Padding(0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(131, 47)
        Me.Label185.TabIndex = 219
        Me.Label185.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcLists
        '
        Me.tcLists.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tcLists.Controls.Add(Me.tbParameters)
        Me.tcLists.Controls.Add(Me.tbMeters)
        Me.tcLists.Controls.Add(Me.tbFaultLog)
        Me.tcLists.Controls.Add(Me.tbEventLog)
        Me.tcLists.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcLists.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcLists.ItemSize = New System.Drawing.Size(120, 23)
        Me.tcLists.Location = New System.Drawing.Point(0, 0)
        Me.tcLists.Name = "tcLists"
        Me.tcLists.SelectedIndex = 0
        Me.tcLists.Size = New System.Drawing.Size(563, 401)
        Me.tcLists.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcLists.TabIndex = 32
        '
        'tbParameters
        '
        Me.tbParameters.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.tbParameters.Controls.Add(Me.tcParameters)
        Me.tbParameters.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tbParameters.Location = New System.Drawing.Point(4, 27)
        Me.tbParameters.Name = "tbParameters"
        Me.tbParameters.Size = New System.Drawing.Size(555, 370)
        Me.tbParameters.TabIndex = 0
        Me.tbParameters.Text = "Parameters"
        '
        'tcParameters
        '
        Me.tcParameters.Controls.Add(Me.tb1)
        Me.tcParameters.Controls.Add(Me.tb2)
        Me.tcParameters.Controls.Add(Me.tb3)
        Me.tcParameters.Controls.Add(Me.tb4)
        Me.tcParameters.Controls.Add(Me.tb5)
        Me.tcParameters.Controls.Add(Me.tb6)
        Me.tcParameters.Controls.Add(Me.tb7)
        Me.tcParameters.Controls.Add(Me.tb8)
        Me.tcParameters.Controls.Add(Me.tb9)
        Me.tcParameters.Controls.Add(Me.tb10)
        Me.tcParameters.Controls.Add(Me.tb11)
        Me.tcParameters.Controls.Add(Me.tb12)
        Me.tcParameters.Controls.Add(Me.tb13)
        Me.tcParameters.Controls.Add(Me.tb14)
        Me.tcParameters.Controls.Add(Me.tb15)
        Me.tcParameters.Controls.Add(Me.tb16)
        Me.tcParameters.Controls.Add(Me.tb17)
        Me.tcParameters.Controls.Add(Me.tb18)
        Me.tcParameters.Controls.Add(Me.tb19)
        Me.tcParameters.Controls.Add(Me.tb20)
        Me.tcParameters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcParameters.Location = New System.Drawing.Point(0, 0)
        Me.tcParameters.Name = "tcParameters"
        Me.tcParameters.SelectedIndex = 0
        Me.tcParameters.Size = New System.Drawing.Size(555, 370)
        Me.tcParameters.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcParameters.TabIndex = 0
        '
        'tb1
        '
        Me.tb1.Location = New System.Drawing.Point(4, 24)
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(547, 342)
        Me.tb1.TabIndex = 0
        Me.tb1.Text = "1"
        Me.tb1.UseVisualStyleBackColor = True
        '
        'tb2
        '
        Me.tb2.Location = New System.Drawing.Point(4, 24)
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(547, 342)
        Me.tb2.TabIndex = 1
        Me.tb2.Text = "2"
        Me.tb2.UseVisualStyleBackColor = True
        '
        'tb3
        '
        Me.tb3.Location = New System.Drawing.Point(4, 24)
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(547, 342)
        Me.tb3.TabIndex = 2
        Me.tb3.Text = "3"
        Me.tb3.UseVisualStyleBackColor = True
        '
        'tb4
        '
        Me.tb4.Location = New System.Drawing.Point(4, 24)
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(547, 342)
        Me.tb4.TabIndex = 3
        Me.tb4.Text = "4"
        Me.tb4.UseVisualStyleBackColor = True
        '
        'tb5
        '
        Me.tb5.Location = New System.Drawing.Point(4, 24)
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(547, 342)
        Me.tb5.TabIndex = 4
        Me.tb5.Text = "5"
        Me.tb5.UseVisualStyleBackColor = True
        '
        'tb6
        '
        Me.tb6.Location = New System.Drawing.Point(4, 24)
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(547, 342)
        Me.tb6.TabIndex = 5
        Me.tb6.Text = "6"
        Me.tb6.UseVisualStyleBackColor = True
        '
        'tb7
        '
        Me.tb7.Location = New System.Drawing.Point(4, 24)
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(547, 342)
        Me.tb7.TabIndex = 6
        Me.tb7.Text = "7"
        Me.tb7.UseVisualStyleBackColor = True
        '
        'tb8
        '
        Me.tb8.Location = New System.Drawing.Point(4, 24)
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(547, 342)
        Me.tb8.TabIndex = 7
        Me.tb8.Text = "8"
        Me.tb8.UseVisualStyleBackColor = True
        '
        'tb9
        '
        Me.tb9.Location = New System.Drawing.Point(4, 24)
        Me.tb9.Name = "tb9"
        Me.tb9.Size = New System.Drawing.Size(547, 342)
        Me.tb9.TabIndex = 8
        Me.tb9.Text = "9"
        Me.tb9.UseVisualStyleBackColor = True
        '
        'tb10
        '
        Me.tb10.Location = New System.Drawing.Point(4, 24)
        Me.tb10.Name = "tb10"
        Me.tb10.Size = New System.Drawing.Size(547, 342)
        Me.tb10.TabIndex = 9
        Me.tb10.Text = "10"
        Me.tb10.UseVisualStyleBackColor = True
        '
        'tb11
        '
        Me.tb11.Location = New System.Drawing.Point(4, 24)
        Me.tb11.Name = "tb11"
        Me.tb11.Size = New System.Drawing.Size(547, 342)
        Me.tb11.TabIndex = 10
        Me.tb11.Text = "11"
        Me.tb11.UseVisualStyleBackColor = True
        '
        'tb12
        '
        Me.tb12.Location = New System.Drawing.Point(4, 24)
        Me.tb12.Name = "tb12"
        Me.tb12.Size = New System.Drawing.Size(547, 342)
        Me.tb12.TabIndex = 11
        Me.tb12.Text = "12"
        Me.tb12.UseVisualStyleBackColor = True
        '
        'tb13
        '
        Me.tb13.Location = New System.Drawing.Point(4, 24)
        Me.tb13.Name = "tb13"
        Me.tb13.Size = New System.Drawing.Size(547, 342)
        Me.tb13.TabIndex = 12
        Me.tb13.Text = "13"
        Me.tb13.UseVisualStyleBackColor = True
        '
        'tb14
        '
        Me.tb14.Location = New System.Drawing.Point(4, 24)
        Me.tb14.Name = "tb14"
        Me.tb14.Size = New System.Drawing.Size(547, 342)
        Me.tb14.TabIndex = 13
        Me.tb14.Text = "14"
        Me.tb14.UseVisualStyleBackColor = True
        '
        'tb15
        '
        Me.tb15.Location = New System.Drawing.Point(4, 24)
        Me.tb15.Name = "tb15"
        Me.tb15.Size = New System.Drawing.Size(547, 342)
        Me.tb15.TabIndex = 14
        Me.tb15.Text = "15"
        Me.tb15.UseVisualStyleBackColor = True
        '
        'tb16
        '
        Me.tb16.Location = New System.Drawing.Point(4, 24)
        Me.tb16.Name = "tb16"
        Me.tb16.Size = New System.Drawing.Size(547, 342)
        Me.tb16.TabIndex = 15
        Me.tb16.Text = "16"
        Me.tb16.UseVisualStyleBackColor = True
        '
        'tb17
        '
        Me.tb17.Location = New System.Drawing.Point(4, 24)
        Me.tb17.Name = "tb17"
        Me.tb17.Size = New System.Drawing.Size(547, 342)
        Me.tb17.TabIndex = 16
        Me.tb17.Text = "17"
        Me.tb17.UseVisualStyleBackColor = True
        '
        'tb18
        '
        Me.tb18.Location = New System.Drawing.Point(4, 24)
        Me.tb18.Name = "tb18"
        Me.tb18.Size = New System.Drawing.Size(547, 342)
        Me.tb18.TabIndex = 17
        Me.tb18.Text = "18"
        Me.tb18.UseVisualStyleBackColor = True
        '
        'tb19
        '
        Me.tb19.Location = New System.Drawing.Point(4, 24)
        Me.tb19.Name = "tb19"
        Me.tb19.Size = New System.Drawing.Size(547, 342)
        Me.tb19.TabIndex = 18
        Me.tb19.Text = "19"
        Me.tb19.UseVisualStyleBackColor = True
        '
        'tb20
        '
        Me.tb20.Location = New System.Drawing.Point(4, 24)
        Me.tb20.Name = "tb20"
        Me.tb20.Size = New System.Drawing.Size(547, 342)
        Me.tb20.TabIndex = 19
        Me.tb20.Text = "20"
        Me.tb20.UseVisualStyleBackColor = True
        '
        'tbMeters
        '
        Me.tbMeters.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.tbMeters.Controls.Add(Me.tcMeters)
        Me.tbMeters.Location = New System.Drawing.Point(4, 27)
        Me.tbMeters.Name = "tbMeters"
        Me.tbMeters.Size = New System.Drawing.Size(555, 370)
        Me.tbMeters.TabIndex = 1
        Me.tbMeters.Text = "Meters"
        '
        'tcMeters
        '
        Me.tcMeters.Controls.Add(Me.tb21)
        Me.tcMeters.Controls.Add(Me.tb22)
        Me.tcMeters.Controls.Add(Me.tb23)
        Me.tcMeters.Controls.Add(Me.tb24)
        Me.tcMeters.Controls.Add(Me.tb25)
        Me.tcMeters.Controls.Add(Me.tb26)
        Me.tcMeters.Controls.Add(Me.tb27)
        Me.tcMeters.Controls.Add(Me.tb28)
        Me.tcMeters.Controls.Add(Me.tb29)
        Me.tcMeters.Controls.Add(Me.tb30)
        Me.tcMeters.Controls.Add(Me.tb31)
    End Sub

End Class
