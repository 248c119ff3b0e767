Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Black
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(152, 139)
        Me.Label123.Margin = New System.Windows.Forms.Padding(0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(131, 42)
        Me.Label123.TabIndex = 108
        Me.Label123.Text = "unimportant"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Black
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(296, 139)
        Me.Label122.Margin = New System.Windows.Forms.Padding(0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(131, 42)
        Me.Label122.TabIndex = 107
        Me.Label122.Text = "unimportant"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Black
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(439, 139)
        Me.Label121.Margin = New System.Windows.Forms.Padding(0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(131, 42)
        Me.Label121.TabIndex = 106
        Me.Label121.Text = "unimportant"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Black
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(439, 94)
        Me.Label120.Margin = New System.Windows.Forms.Padding(0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(131, 42)
        Me.Label120.TabIndex = 105
        Me.Label120.Text = "unimportant"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Black
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(296, 94)
        Me.Label119.Margin = New System.Windows.Forms.Padding(0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(131, 42)
        Me.Label119.TabIndex = 104
        Me.Label119.Text = "unimportant"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Black
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(152, 94)
        Me.Label118.Margin = New System.Windows.Forms.Padding(0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(131, 42)
        Me.Label118.TabIndex = 103
        Me.Label118.Text = "unimportant"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Black
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(9, 94)
        Me.Label117.Margin = New System.Windows.Forms.Padding(0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(131, 42)
        Me.Label117.TabIndex = 102
        Me.Label117.Text = "unimportant"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Black
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(439, 49)
        Me.Label116.Margin = New System.Windows.Forms.Padding(0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(131, 42)
        Me.Label116.TabIndex = 101
        Me.Label116.Text = "unimportant"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Black
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(296, 49)
        Me.Label115.Margin = New System.Windows.Forms.Padding(0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(131, 42)
        Me.Label115.TabIndex = 100
        Me.Label115.Text = "unimportant"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Black
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(152, 49)
        Me.Label114.Margin = New System.Windows.Forms.Padding(0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(131, 42)
        Me.Label114.TabIndex = 99
        Me.Label114.Text = "unimportant"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Black
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(9, 49)
        Me.Label113.Margin = New System.Windows.Forms.Padding(0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(131, 42)
        Me.Label113.TabIndex = 98
        Me.Label113.Text = "unimportant"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Black
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(439, 4)
        Me.Label112.Margin = New System.Windows.Forms.Padding(0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(131, 42)
        Me.Label112.TabIndex = 97
        Me.Label112.Text = "unimportant"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Black
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(296, 4)
        Me.Label111.Margin = New System.Windows.Forms.Padding(0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(131, 42)
        Me.Label111.TabIndex = 96
        Me.Label111.Text = "unimportant"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Black
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(152, 4)
        Me.Label110.Margin = New System.Windows.Forms.Padding(0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(131, 42)
        Me.Label110.TabIndex = 95
        Me.Label110.Text = "unimportant"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Black
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(9, 4)
        Me.Label109.Margin = New System.Windows.Forms.Padding(0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(131, 42)
        Me.Label109.TabIndex = 94
        Me.Label109.Text = "unimportant"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbWarnings
        '
        Me.TbWarnings.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbWarnings.Controls.Add(Me.lblWarn12)
        Me.TbWarnings.Controls.Add(Me.Label246)
        Me.TbWarnings.Controls.Add(Me.Label247)
        Me.TbWarnings.Controls.Add(Me.LblWarn11)
        Me.TbWarnings.Controls.Add(Me.Label175)
        Me.TbWarnings.Controls.Add(Me.Label176)
        Me.TbWarnings.Controls.Add(Me.lblWarn10)
        Me.TbWarnings.Controls.Add(Me.Label172)
        Me.TbWarnings.Controls.Add(Me.Label173)
        Me.TbWarnings.Controls.Add(Me.LblWarn9)
        Me.TbWarnings.Controls.Add(Me.LblWarn8)
        Me.TbWarnings.Controls.Add(Me.LblWarn7)
        Me.TbWarnings.Controls.Add(Me.LblWarn6)
        Me.TbWarnings.Controls.Add(Me.LblWarn5)
        Me.TbWarnings.Controls.Add(Me.Label167)
        Me.TbWarnings.Controls.Add(Me.Label168)
        Me.TbWarnings.Controls.Add(Me.Label159)
        Me.TbWarnings.Controls.Add(Me.Label160)
        Me.TbWarnings.Controls.Add(Me.Label161)
        Me.TbWarnings.Controls.Add(Me.Label162)
        Me.TbWarnings.Controls.Add(Me.Label163)
        Me.TbWarnings.Controls.Add(Me.Label164)
        Me.TbWarnings.Controls.Add(Me.Label165)
        Me.TbWarnings.Controls.Add(Me.Label166)
        Me.TbWarnings.Controls.Add(Me.LblWarn4)
        Me.TbWarnings.Controls.Add(Me.Label141)
        Me.TbWarnings.Controls.Add(Me.LblWarn3)
        Me.TbWarnings.Controls.Add(Me.LblWarn2)
        Me.TbWarnings.Controls.Add(Me.LblWarn1)
        Me.TbWarnings.Controls.Add(Me.Label145)
        Me.TbWarnings.Controls.Add(Me.Label146)
        Me.TbWarnings.Controls.Add(Me.Label147)
        Me.TbWarnings.Controls.Add(Me.Label148)
        Me.TbWarnings.Controls.Add(Me.Label149)
        Me.TbWarnings.Controls.Add(Me.Label150)
        Me.TbWarnings.Controls.Add(Me.Label151)
        Me.TbWarnings.Location = New System.Drawing.Point(4, 27)
        Me.TbWarnings.Name = "TbWarnings"
        Me.TbWarnings.Size = New System.Drawing.Size(575, 370)
        Me.TbWarnings.TabIndex = 6
        Me.TbWarnings.Text = "Warnings"
        '
        'lblWarn12
        '
        Me.lblWarn12.BackColor = System.Drawing.Color.Yellow
        Me.lblWarn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarn12.Location = New System.Drawing.Point(442, 142)
        Me.lblWarn12.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWarn12.Name = "lblWarn12"
        Me.lblWarn12.Size = New System.Drawing.Size(125, 41)
        Me.lblWarn12.TabIndex = 151
        Me.lblWarn12.Text = "Fiber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Error Rate"
        Me.lblWarn12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Me.Label246.BackColor = System.Drawing.Color.Silver
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.Location = New System.Drawing.Point(442, 142)
        Me.Label246.Margin = New System.Windows.Forms.Padding(0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(125, 41)
        Me.Label246.TabIndex = 149
        Me.Label246.Text = "Fiber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Error Rate"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Me.Label247.BackColor = System.Drawing.Color.Black
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.ForeColor = System.Drawing.Color.Black
        Me.Label247.Location = New System.Drawing.Point(439, 139)
        Me.Label247.Margin = New System.Windows.Forms.Padding(0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(131, 47)
        Me.Label247.TabIndex = 150
        Me.Label247.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn11
        '
        Me.LblWarn11.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn11.Location = New System.Drawing.Point(299, 142)
        Me.LblWarn11.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn11.Name = "LblWarn11"
        Me.LblWarn11.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn11.TabIndex = 148
        Me.LblWarn11.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.LblWarn11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Silver
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(299, 142)
        Me.Label175.Margin = New System.Windows.Forms.Padding(0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(125, 41)
        Me.Label175.TabIndex = 146
        Me.Label175.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.Black
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.Location = New System.Drawing.Point(296, 139)
        Me.Label176.Margin = New System.Windows.Forms.Padding(0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(131, 47)
        Me.Label176.TabIndex = 147
        Me.Label176.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarn10
        '
        Me.lblWarn10.BackColor = System.Drawing.Color.Yellow
        Me.lblWarn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarn10.Location = New System.Drawing.Point(156, 142)
        Me.lblWarn10.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWarn10.Name = "lblWarn10"
        Me.lblWarn10.Size = New System.Drawing.Size(125, 41)
        Me.lblWarn10.TabIndex = 145
        Me.lblWarn10.Text = "Date/Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Loss"
        Me.lblWarn10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Silver
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(156, 142)
        Me.Label172.Margin = New System.Windows.Forms.Padding(0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(125, 41)
        Me.Label172.TabIndex = 143
        Me.Label172.Text = "Date/Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Loss"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Black
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(153, 139)
        Me.Label173.Margin = New System.Windows.Forms.Padding(0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(131, 47)
        Me.Label173.TabIndex = 144
        Me.Label173.Text = "Date/Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Loss"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn9
        '
        Me.LblWarn9.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn9.Location = New System.Drawing.Point(12, 142)
        Me.LblWarn9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn9.Name = "LblWarn9"
        Me.LblWarn9.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn9.TabIndex = 142
        Me.LblWarn9.Text = "Redundant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inverter Offline"
        Me.LblWarn9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn8
        '
        Me.LblWarn8.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn8.Location = New System.Drawing.Point(442, 80)
        Me.LblWarn8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn8.Name = "LblWarn8"
        Me.LblWarn8.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn8.TabIndex = 141
        Me.LblWarn8.Text = "Software Mismatch"
        Me.LblWarn8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn7
        '
        Me.LblWarn7.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn7.Location = New System.Drawing.Point(299, 80)
        Me.LblWarn7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn7.Name = "LblWarn7"
        Me.LblWarn7.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn7.TabIndex = 140
        Me.LblWarn7.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mismatch"
        Me.LblWarn7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn6
        '
        Me.LblWarn6.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn6.Location = New System.Drawing.Point(156, 80)
        Me.LblWarn6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn6.Name = "LblWarn6"
        Me.LblWarn6.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn6.TabIndex = 139
        Me.LblWarn6.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.LblWarn6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn5
        '
        Me.LblWarn5.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn5.Location = New System.Drawing.Point(12, 80)
        Me.LblWarn5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn5.Name = "LblWarn5"
        Me.LblWarn5.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn5.TabIndex = 138
        Me.LblWarn5.Text = "DC Link" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.LblWarn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Silver
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(12, 142)
        Me.Label167.Margin = New System.Windows.Forms.Padding(0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(125, 41)
        Me.Label167.TabIndex = 136
        Me.Label167.Text = "Redundant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inverter Offline"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Black
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(9, 139)
        Me.Label168.Margin = New System.Windows.Forms.Padding(0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(131, 47)
        Me.Label168.TabIndex = 137
        Me.Label168.Text = "unimportant"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Silver
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(442, 80)
        Me.Label159.Margin = New System.Windows.Forms.Padding(0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(125, 41)
        Me.Label159.TabIndex = 131
        Me.Label159.Text = "Software Mismatch"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Silver
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(299, 80)
        Me.Label160.Margin = New System.Windows.Forms.Padding(0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(125, 41)
        Me.Label160.TabIndex = 130
        Me.Label160.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mismatch"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Silver
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(156, 80)
        Me.Label161.Margin = New System.Windows.Forms.Padding(0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(125, 41)
        Me.Label161.TabIndex = 129
        Me.Label161.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Silver
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(12, 80)
        Me.Label162.Margin = New System.Windows.Forms.Padding(0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(125, 41)
        Me.Label162.TabIndex = 128
        Me.Label162.Text = "DC Link" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Black
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(439, 77)
        Me.Label163.Margin = New System.Windows.Forms.Padding(0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(131, 47)
        Me.Label163.TabIndex = 135
        Me.Label163.Text = "unimportant"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Black
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(296, 77)
        Me.Label164.Margin = New System.Windows.Forms.Padding(0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(131, 47)
        Me.Label164.TabIndex = 134
        Me.Label164.Text = "unimportant"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.Black
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(153, 77)
        Me.Label165.Margin = New System.Windows.Forms.Padding(0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(131, 47)
        Me.Label165.TabIndex = 133
        Me.Label165.Text = "unimportant"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Black
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(9, 77)
        Me.Label166.Margin = New System.Windows.Forms.Padding(0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(131, 47)
        Me.Label166.TabIndex = 132
        Me.Label166.Text = "unimportant"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn4
        '
        Me.LblWarn4.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn4.Location = New System.Drawing.Point(442, 18)
        Me.LblWarn4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn4.Name = "LblWarn4"
        Me.LblWarn4.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn4.TabIndex = 122
        Me.LblWarn4.Text = "Transformer"
        Me.LblWarn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Silver
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(442, 18)
        Me.Label141.Margin = New System.Windows.Forms.Padding(0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(125, 41)
        Me.Label141.TabIndex = 123
        Me.Label141.Text = "Transformer"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn3
        '
        Me.LblWarn3.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn3.Location = New System.Drawing.Point(299, 18)
        Me.LblWarn3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn3.Name = "LblWarn3"
        Me.LblWarn3.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn3.TabIndex = 121
        Me.LblWarn3.Text = "Cell Board Temp"
        Me.LblWarn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn2
        '
        Me.LblWarn2.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn2.Location = New System.Drawing.Point(156, 18)
        Me.LblWarn2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn2.Name = "LblWarn2"
        Me.LblWarn2.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn2.TabIndex = 120
        Me.LblWarn2.Text = "Cell IGBT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temp"
        Me.LblWarn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWarn1
        '
        Me.LblWarn1.BackColor = System.Drawing.Color.Yellow
        Me.LblWarn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarn1.Location = New System.Drawing.Point(12, 18)
        Me.LblWarn1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblWarn1.Name = "LblWarn1"
        Me.LblWarn1.Size = New System.Drawing.Size(125, 41)
        Me.LblWarn1.TabIndex = 119
        Me.LblWarn1.Text = "Converter"
        Me.LblWarn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Silver
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(299, 18)
        Me.Label145.Margin = New System.Windows.Forms.Padding(0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(125, 41)
        Me.Label145.TabIndex = 118
        Me.Label145.Text = "Cell Board Temp"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Silver
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(156, 18)
        Me.Label146.Margin = New System.Windows.Forms.Padding(0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(125, 41)
        Me.Label146.TabIndex = 117
        Me.Label146.Text = "Cell IGBT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temp"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Silver
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(12, 18)
        Me.Label147.Margin = New System.Windows.Forms.Padding(0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(125, 41)
        Me.Label147.TabIndex = 116
        Me.Label147.Text = "Converter"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Black
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(439, 15)
        Me.Label148.Margin = New System.Windows.Forms.Padding(0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(131, 47)
        Me.Label148.TabIndex = 127
        Me.Label148.Text = "unimportant"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Black
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(296, 15)
        Me.Label149.Margin = New System.Windows.Forms.Padding(0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(131, 47)
        Me.Label149.TabIndex = 126
        Me.Label149.Text = "unimportant"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Black
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(153, 15)
        Me.Label150.Margin = New System.Windows.Forms.Padding(0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(131, 47)
        Me.Label150.TabIndex = 125
        Me.Label150.Text = "unimportant"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Black
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(9, 15)
        Me.Label151.Margin = New System.Windows.Forms.Padding(0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(131, 47)
        Me.Label151.TabIndex = 124
        Me.Label151.Text = "unimportant"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbLimits
        '
        Me.TbLimits.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TbLimits.Controls.Add(Me.LblLimit21)
        Me.TbLimits.Controls.Add(Me.Label169)
        Me.TbLimits.Controls.Add(Me.Label178)
        Me.TbLimits.Controls.Add(Me.LblLimit14_2)
        Me.TbLimits.Controls.Add(Me.LblLimit12_2)
        Me.TbLimits.Controls.Add(Me.LblLimit10_2)
        Me.TbLimits.Controls.Add(Me.LblLimit8_2)
        Me.TbLimits.Controls.Add(Me.LblLimit6_2)
        Me.TbLimits.Controls.Add(Me.LblLimit4_2)
        Me.TbLimits.Controls.Add(Me.LblLimit13_2)
        Me.TbLimits.Controls.Add(Me.LblLimit11_2)
        Me.TbLimits.Controls.Add(Me.LblLimit9_2)
        Me.TbLimits.Controls.Add(Me.LblLimit7_2)
        Me.TbLimits.Controls.Add(Me.LblLimit5_2)
        Me.TbLimits.Controls.Add(Me.LblLimit3_2)
        Me.TbLimits.Controls.Add(Me.LblLimit2_2)
        Me.TbLimits.Controls.Add(Me.LblLimit1_2)
        Me.TbLimits.Controls.Add(Me.LblLimit14_1)
        Me.TbLimits.Controls.Add(Me.LblLimit12_1)
        Me.TbLimits.Controls.Add(Me.LblLimit10_1)
        Me.TbLimits.Controls.Add(Me.LblLimit8_1)
        Me.TbLimits.Controls.Add(Me.LblLimit6_1)
        Me.TbLimits.Controls.Add(Me.LblLimit4_1)
        Me.TbLimits.Controls.Add(Me.LblLimit2_1)
        Me.TbLimits.Controls.Add(Me.LblLimit13_1)
        Me.TbLimits.Controls.Add(Me.LblLimit11_1)
        Me.TbLimits.Controls.Add(Me.LblLimit9_1)
        Me.TbLimits.Controls.Add(Me.LblLimit7_1)
        Me.TbLimits.Controls.Add(Me.LblLimit5_1)
        Me.TbLimits.Controls.Add(Me.LblLimit3_1)
        Me.TbLimits.Controls.Add(Me.LblLimit1_1)
        Me.TbLimits.Controls.Add(Me.Label214)
        Me.TbLimits.Controls.Add(Me.Label215)
        Me.TbLimits.Controls.Add(Me.Label212)
        Me.TbLimits.Controls.Add(Me.Label213)
        Me.TbLimits.Controls.Add(Me.Label210)
        Me.TbLimits.Controls.Add(Me.Label211)
        Me.TbLimits.Controls.Add(Me.Label208)
        Me.TbLimits.Controls.Add(Me.Label209)
        Me.TbLimits.Controls.Add(Me.Label199)
        Me.TbLimits.Controls.Add(Me.Label200)
        Me.TbLimits.Controls.Add(Me.Label196)
        Me.TbLimits.Controls.Add(Me.Label198)
        Me.TbLimits.Controls.Add(Me.Label184)
        Me.TbLimits.Controls.Add(Me.Label183)
        Me.TbLimits.Controls.Add(Me.LblLimit20)
        Me.TbLimits.Controls.Add(Me.Label188)
        Me.TbLimits.Controls.Add(Me.LblLimit19)
        Me.TbLimits.Controls.Add(Me.Label174)
        Me.TbLimits.Controls.Add(Me.Label177)
        Me.TbLimits.Controls.Add(Me.LblLimit18)
        Me.TbLimits.Controls.Add(Me.Label179)
        Me.TbLimits.Controls.Add(Me.Label180)
        Me.TbLimits.Controls.Add(Me.LblLimit17)
        Me.TbLimits.Controls.Add(Me.Label186)
        Me.TbLimits.Controls.Add(Me.Label187)
        Me.TbLimits.Controls.Add(Me.Label189)
        Me.TbLimits.Controls.Add(Me.Label190)
        Me.TbLimits.Controls.Add(Me.Label191)
        Me.TbLimits.Controls.Add(Me.Label193)
        Me.TbLimits.Controls.Add(Me.Label194)
        Me.TbLimits.Controls.Add(Me.Label195)
        Me.TbLimits.Controls.Add(Me.Label197)
        Me.TbLimits.Controls.Add(Me.Label201)
        Me.TbLimits.Controls.Add(Me.Label202)
        Me.TbLimits.Controls.Add(Me.Label203)
        Me.TbLimits.Controls.Add(Me.Label204)
        Me.TbLimits.Controls.Add(Me.Label205)
        Me.TbLimits.Controls.Add(Me.Label206)
        Me.TbLimits.Controls.Add(Me.Label207)
        Me.TbLimits.Controls.Add(Me.Label185)
        Me.TbLimits.ForeColor = System.Drawing.Color.Black
        Me.TbLimits.Location = New System.Drawing.Point(4, 27)
        Me.TbLimits.Name = "TbLimits"
        Me.TbLimits.Size = New System.Drawing.Size(575, 370)
        Me.TbLimits.TabIndex = 7
        Me.TbLimits.Text = "Limits"
        '
        'LblLimit21
        '
        Me.LblLimit21.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit21.Location = New System.Drawing.Point(12, 204)
        Me.LblLimit21.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit21.Name = "LblLimit21"
        Me.LblLimit21.Size = New System.Drawing.Size(125, 41)
        Me.LblLimit21.TabIndex = 222
        Me.LblLimit21.Text = "DC Bus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        Me.LblLimit21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Silver
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(12, 204)
        Me.Label169.Margin = New System.Windows.Forms.Padding(0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(125, 41)
        Me.Label169.TabIndex = 220
        Me.Label169.Text = "DC Bus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.Black
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(9, 201)
        Me.Label178.Margin = New System.Windows.Forms.Padding(0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(131, 47)
        Me.Label178.TabIndex = 221
        Me.Label178.Text = "Parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sync Timeout"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit14_2
        '
        Me.LblLimit14_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit14_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit14_2.Location = New System.Drawing.Point(386, 101)
        Me.LblLimit14_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit14_2.Name = "LblLimit14_2"
        Me.LblLimit14_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit14_2.TabIndex = 218
        Me.LblLimit14_2.Text = "Min"
        Me.LblLimit14_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit12_2
        '
        Me.LblLimit12_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit12_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit12_2.Location = New System.Drawing.Point(243, 101)
        Me.LblLimit12_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit12_2.Name = "LblLimit12_2"
        Me.LblLimit12_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit12_2.TabIndex = 217
        Me.LblLimit12_2.Text = "Min"
        Me.LblLimit12_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit10_2
        '
        Me.LblLimit10_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit10_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit10_2.Location = New System.Drawing.Point(99, 101)
        Me.LblLimit10_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit10_2.Name = "LblLimit10_2"
        Me.LblLimit10_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit10_2.TabIndex = 216
        Me.LblLimit10_2.Text = "Min"
        Me.LblLimit10_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit8_2
        '
        Me.LblLimit8_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit8_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit8_2.Location = New System.Drawing.Point(529, 39)
        Me.LblLimit8_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit8_2.Name = "LblLimit8_2"
        Me.LblLimit8_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit8_2.TabIndex = 215
        Me.LblLimit8_2.Text = "Min"
        Me.LblLimit8_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit6_2
        '
        Me.LblLimit6_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit6_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit6_2.Location = New System.Drawing.Point(386, 39)
        Me.LblLimit6_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit6_2.Name = "LblLimit6_2"
        Me.LblLimit6_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit6_2.TabIndex = 214
        Me.LblLimit6_2.Text = "Min"
        Me.LblLimit6_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit4_2
        '
        Me.LblLimit4_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit4_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit4_2.Location = New System.Drawing.Point(243, 39)
        Me.LblLimit4_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit4_2.Name = "LblLimit4_2"
        Me.LblLimit4_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit4_2.TabIndex = 213
        Me.LblLimit4_2.Text = "Min"
        Me.LblLimit4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit13_2
        '
        Me.LblLimit13_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit13_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit13_2.Location = New System.Drawing.Point(386, 80)
        Me.LblLimit13_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit13_2.Name = "LblLimit13_2"
        Me.LblLimit13_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit13_2.TabIndex = 212
        Me.LblLimit13_2.Text = "Max"
        Me.LblLimit13_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit11_2
        '
        Me.LblLimit11_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit11_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit11_2.Location = New System.Drawing.Point(243, 80)
        Me.LblLimit11_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit11_2.Name = "LblLimit11_2"
        Me.LblLimit11_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit11_2.TabIndex = 211
        Me.LblLimit11_2.Text = "Max"
        Me.LblLimit11_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLimit9_2
        '
        Me.LblLimit9_2.BackColor = System.Drawing.Color.Yellow
        Me.LblLimit9_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimit9_2.Location = New System.Drawing.Point(99, 80)
        Me.LblLimit9_2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLimit9_2.Name = "LblLimit9_2"
        Me.LblLimit9_2.Size = New System.Drawing.Size(38, 20)
        Me.LblLimit9_2.TabIndex = 210
        Me.LblLimit9_2.Text = "Max"
    End Sub

End Class
