Imports System.IO.Ports

Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.TbLockouts.Controls.Add(Me.Label62)
        Me.TbLockouts.Controls.Add(Me.Label61)
        Me.TbLockouts.Controls.Add(Me.Label60)
        Me.TbLockouts.Controls.Add(Me.Label124)
        Me.TbLockouts.Controls.Add(Me.Label123)
        Me.TbLockouts.Controls.Add(Me.Label122)
        Me.TbLockouts.Controls.Add(Me.Label121)
        Me.TbLockouts.Controls.Add(Me.Label120)
        Me.TbLockouts.Controls.Add(Me.Label119)
        Me.TbLockouts.Controls.Add(Me.Label118)
        Me.TbLockouts.Controls.Add(Me.Label117)
        Me.TbLockouts.Controls.Add(Me.Label116)
        Me.TbLockouts.Controls.Add(Me.Label115)
        Me.TbLockouts.Controls.Add(Me.Label114)
        Me.TbLockouts.Controls.Add(Me.Label113)
        Me.TbLockouts.Controls.Add(Me.Label112)
        Me.TbLockouts.Controls.Add(Me.Label111)
        Me.TbLockouts.Controls.Add(Me.Label110)
        Me.TbLockouts.Controls.Add(Me.Label109)
        Me.TbLockouts.Location = New System.Drawing.Point(4, 27)
        Me.TbLockouts.Name = "TbLockouts"
        Me.TbLockouts.Padding = New System.Windows.Forms.Padding(3)
        Me.TbLockouts.Size = New System.Drawing.Size(575, 370)
        Me.TbLockouts.TabIndex = 5
        Me.TbLockouts.Text = "Lockouts"
        'LblLock28
        Me.LblLock28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock28.Location = New System.Drawing.Point(442, 283)
        Me.LblLock28.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock28.Name = "LblLock28"
        Me.LblLock28.Size = New System.Drawing.Size(125, 36)
        Me.LblLock28.TabIndex = 218
        Me.LblLock28.Text = "Sync Plant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Watchdog"
        Me.LblLock28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock29
        Me.LblLock29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock29.Location = New System.Drawing.Point(12, 328)
        Me.LblLock29.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock29.Name = "LblLock29"
        Me.LblLock29.Size = New System.Drawing.Size(125, 36)
        Me.LblLock29.TabIndex = 217
        Me.LblLock29.Text = "Inverter DC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Input Voltage"
        Me.LblLock29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock27
        Me.LblLock27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock27.Location = New System.Drawing.Point(299, 283)
        Me.LblLock27.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock27.Name = "LblLock27"
        Me.LblLock27.Size = New System.Drawing.Size(125, 36)
        Me.LblLock27.TabIndex = 216
        Me.LblLock27.Text = "Modbus Master" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.LblLock27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock26
        Me.LblLock26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock26.Location = New System.Drawing.Point(155, 283)
        Me.LblLock26.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock26.Name = "LblLock26"
        Me.LblLock26.Size = New System.Drawing.Size(125, 36)
        Me.LblLock26.TabIndex = 215
        Me.LblLock26.Text = "Follower PWM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Synced"
        Me.LblLock26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock25
        Me.LblLock25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock25.Location = New System.Drawing.Point(12, 283)
        Me.LblLock25.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock25.Name = "LblLock25"
        Me.LblLock25.Size = New System.Drawing.Size(125, 36)
        Me.LblLock25.TabIndex = 214
        Me.LblLock25.Text = "Logical Address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conflict"
        Me.LblLock25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock24
        Me.LblLock24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock24.Location = New System.Drawing.Point(442, 238)
        Me.LblLock24.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock24.Name = "LblLock24"
        Me.LblLock24.Size = New System.Drawing.Size(125, 36)
        Me.LblLock24.TabIndex = 213
        Me.LblLock24.Text = "Multiple Leader" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inverters"
        Me.LblLock24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock23
        Me.LblLock23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock23.Location = New System.Drawing.Point(299, 238)
        Me.LblLock23.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock23.Name = "LblLock23"
        Me.LblLock23.Size = New System.Drawing.Size(125, 36)
        Me.LblLock23.TabIndex = 212
        Me.LblLock23.Text = "CCI I/O " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.LblLock23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock22
        Me.LblLock22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock22.Location = New System.Drawing.Point(155, 238)
        Me.LblLock22.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock22.Name = "LblLock22"
        Me.LblLock22.Size = New System.Drawing.Size(125, 36)
        Me.LblLock22.TabIndex = 211
        Me.LblLock22.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.LblLock22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock21
        Me.LblLock21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock21.Location = New System.Drawing.Point(12, 238)
        Me.LblLock21.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock21.Name = "LblLock21"
        Me.LblLock21.Size = New System.Drawing.Size(125, 36)
        Me.LblLock21.TabIndex = 210
        Me.LblLock21.Text = "DC Link" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.LblLock21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock20
        Me.LblLock20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock20.Location = New System.Drawing.Point(442, 193)
        Me.LblLock20.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock20.Name = "LblLock20"
        Me.LblLock20.Size = New System.Drawing.Size(125, 36)
        Me.LblLock20.TabIndex = 209
        Me.LblLock20.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disconnect"
        Me.LblLock20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock19
        Me.LblLock19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock19.Location = New System.Drawing.Point(299, 193)
        Me.LblLock19.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock19.Name = "LblLock19"
        Me.LblLock19.Size = New System.Drawing.Size(125, 36)
        Me.LblLock19.TabIndex = 208
        Me.LblLock19.Text = "Input" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disconnect"
        Me.LblLock19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock18
        Me.LblLock18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock18.Location = New System.Drawing.Point(155, 193)
        Me.LblLock18.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock18.Name = "LblLock18"
        Me.LblLock18.Size = New System.Drawing.Size(125, 36)
        Me.LblLock18.TabIndex = 207
        Me.LblLock18.Text = "Fieldbus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.LblLock18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock17
        Me.LblLock17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock17.Location = New System.Drawing.Point(12, 193)
        Me.LblLock17.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock17.Name = "LblLock17"
        Me.LblLock17.Size = New System.Drawing.Size(125, 36)
        Me.LblLock17.TabIndex = 206
        Me.LblLock17.Text = "HMI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.LblLock17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label170
        Me.Label170.BackColor = System.Drawing.Color.Silver
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(442, 283)
        Me.Label170.Margin = New System.Windows.Forms.Padding(0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(125, 36)
        Me.Label170.TabIndex = 204
        Me.Label170.Text = "Sync Plant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Watchdog"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label171
        Me.Label171.BackColor = System.Drawing.Color.Black
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(439, 280)
        Me.Label171.Margin = New System.Windows.Forms.Padding(0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(131, 42)
        Me.Label171.TabIndex = 205
        Me.Label171.Text = "Follower" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Locked Out"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label144
        Me.Label144.BackColor = System.Drawing.Color.Silver
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(12, 328)
        Me.Label144.Margin = New System.Windows.Forms.Padding(0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(125, 36)
        Me.Label144.TabIndex = 201
        Me.Label144.Text = "Inverter DC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Input Voltage"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label152
        Me.Label152.BackColor = System.Drawing.Color.Silver
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(299, 283)
        Me.Label152.Margin = New System.Windows.Forms.Padding(0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(125, 36)
        Me.Label152.TabIndex = 200
        Me.Label152.Text = "Modbus Master" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label153
        Me.Label153.BackColor = System.Drawing.Color.Black
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(9, 325)
        Me.Label153.Margin = New System.Windows.Forms.Padding(0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(131, 42)
        Me.Label153.TabIndex = 203
        Me.Label153.Text = "unimportant"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label154
        Me.Label154.BackColor = System.Drawing.Color.Black
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(296, 280)
        Me.Label154.Margin = New System.Windows.Forms.Padding(0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(131, 42)
        Me.Label154.TabIndex = 202
        Me.Label154.Text = "unimportant"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label155
        Me.Label155.BackColor = System.Drawing.Color.Silver
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(155, 283)
        Me.Label155.Margin = New System.Windows.Forms.Padding(0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(125, 36)
        Me.Label155.TabIndex = 197
        Me.Label155.Text = "Follower PWM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Synced"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label156
        Me.Label156.BackColor = System.Drawing.Color.Silver
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(12, 283)
        Me.Label156.Margin = New System.Windows.Forms.Padding(0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(125, 36)
        Me.Label156.TabIndex = 196
        Me.Label156.Text = "Logical Address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conflict"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label157
        Me.Label157.BackColor = System.Drawing.Color.Black
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(152, 280)
        Me.Label157.Margin = New System.Windows.Forms.Padding(0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(131, 42)
        Me.Label157.TabIndex = 199
        Me.Label157.Text = "unimportant"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label158
        Me.Label158.BackColor = System.Drawing.Color.Black
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(9, 280)
        Me.Label158.Margin = New System.Windows.Forms.Padding(0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(131, 42)
        Me.Label158.TabIndex = 198
        Me.Label158.Text = "unimportant"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label130
        Me.Label130.BackColor = System.Drawing.Color.Silver
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(442, 238)
        Me.Label130.Margin = New System.Windows.Forms.Padding(0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(125, 36)
        Me.Label130.TabIndex = 193
        Me.Label130.Text = "Multiple Leader" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Inverters"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label139
        Me.Label139.BackColor = System.Drawing.Color.Silver
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(299, 238)
        Me.Label139.Margin = New System.Windows.Forms.Padding(0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(125, 36)
        Me.Label139.TabIndex = 192
        Me.Label139.Text = "CCI I/O 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label142
        Me.Label142.BackColor = System.Drawing.Color.Black
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(439, 235)
        Me.Label142.Margin = New System.Windows.Forms.Padding(0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(131, 42)
        Me.Label142.TabIndex = 195
        Me.Label142.Text = "unimportant"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label143
        Me.Label143.BackColor = System.Drawing.Color.Black
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(296, 235)
        Me.Label143.Margin = New System.Windows.Forms.Padding(0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(131, 42)
        Me.Label143.TabIndex = 194
        Me.Label143.Text = "unimportant"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label78
        Me.Label78.BackColor = System.Drawing.Color.Silver
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(155, 238)
        Me.Label78.Margin = New System.Windows.Forms.Padding(0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(125, 36)
        Me.Label78.TabIndex = 189
        Me.Label78.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label127
        Me.Label127.BackColor = System.Drawing.Color.Silver
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(12, 238)
        Me.Label127.Margin = New System.Windows.Forms.Padding(0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(125, 36)
        Me.Label127.TabIndex = 188
        Me.Label127.Text = "DC Link" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reactor"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label128
        Me.Label128.BackColor = System.Drawing.Color.Black
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(152, 235)
        Me.Label128.Margin = New System.Windows.Forms.Padding(0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(131, 42)
        Me.Label128.TabIndex = 191
        Me.Label128.Text = "unimportant"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label129
        Me.Label129.BackColor = System.Drawing.Color.Black
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(9, 235)
        Me.Label129.Margin = New System.Windows.Forms.Padding(0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(131, 42)
        Me.Label129.TabIndex = 190
        Me.Label129.Text = "unimportant"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label55
        Me.Label55.BackColor = System.Drawing.Color.Silver
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(442, 193)
        Me.Label55.Margin = New System.Windows.Forms.Padding(0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(125, 36)
        Me.Label55.TabIndex = 185
        Me.Label55.Text = "Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disconnect"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label58
        Me.Label58.BackColor = System.Drawing.Color.Silver
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(299, 193)
        Me.Label58.Margin = New System.Windows.Forms.Padding(0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(125, 36)
        Me.Label58.TabIndex = 184
        Me.Label58.Text = "Input" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disconnect"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label59
        Me.Label59.BackColor = System.Drawing.Color.Black
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(439, 190)
        Me.Label59.Margin = New System.Windows.Forms.Padding(0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(131, 42)
        Me.Label59.TabIndex = 187
        Me.Label59.Text = "unimportant"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label76
        Me.Label76.BackColor = System.Drawing.Color.Black
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(296, 190)
        Me.Label76.Margin = New System.Windows.Forms.Padding(0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(131, 42)
        Me.Label76.TabIndex = 186
        Me.Label76.Text = "unimportant"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label95
        Me.Label95.BackColor = System.Drawing.Color.Silver
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(155, 193)
        Me.Label95.Margin = New System.Windows.Forms.Padding(0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(125, 36)
        Me.Label95.TabIndex = 181
        Me.Label95.Text = "Fieldbus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label93
        Me.Label93.BackColor = System.Drawing.Color.Silver
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(12, 193)
        Me.Label93.Margin = New System.Windows.Forms.Padding(0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(125, 36)
        Me.Label93.TabIndex = 180
        Me.Label93.Text = "HMI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label126
        Me.Label126.BackColor = System.Drawing.Color.Black
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(152, 190)
        Me.Label126.Margin = New System.Windows.Forms.Padding(0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(131, 42)
        Me.Label126.TabIndex = 183
        Me.Label126.Text = "unimportant"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label125
        Me.Label125.BackColor = System.Drawing.Color.Black
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(9, 190)
        Me.Label125.Margin = New System.Windows.Forms.Padding(0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(131, 42)
        Me.Label125.TabIndex = 182
        Me.Label125.Text = "unimportant"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock16
        Me.LblLock16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock16.Location = New System.Drawing.Point(442, 142)
        Me.LblLock16.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock16.Name = "LblLock16"
        Me.LblLock16.Size = New System.Drawing.Size(125, 36)
        Me.LblLock16.TabIndex = 80
        Me.LblLock16.Text = "Transformer"
        Me.LblLock16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock15
        Me.LblLock15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock15.Location = New System.Drawing.Point(299, 142)
        Me.LblLock15.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock15.Name = "LblLock15"
        Me.LblLock15.Size = New System.Drawing.Size(125, 36)
        Me.LblLock15.TabIndex = 79
        Me.LblLock15.Text = "Phase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Input"
        Me.LblLock15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock12
        Me.LblLock12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock12.Location = New System.Drawing.Point(442, 97)
        Me.LblLock12.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock12.Name = "LblLock12"
        Me.LblLock12.Size = New System.Drawing.Size(125, 36)
        Me.LblLock12.TabIndex = 78
        Me.LblLock12.Text = "Cell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Board Temp"
        Me.LblLock12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock11
        Me.LblLock11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock11.Location = New System.Drawing.Point(299, 97)
        Me.LblLock11.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock11.Name = "LblLock11"
        Me.LblLock11.Size = New System.Drawing.Size(125, 36)
        Me.LblLock11.TabIndex = 77
        Me.LblLock11.Text = "Cell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IGBT Temp"
        Me.LblLock11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock8
        Me.LblLock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock8.Location = New System.Drawing.Point(442, 52)
        Me.LblLock8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock8.Name = "LblLock8"
        Me.LblLock8.Size = New System.Drawing.Size(125, 36)
        Me.LblLock8.TabIndex = 76
        Me.LblLock8.Text = "Card Cage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Power"
        Me.LblLock8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock7
        Me.LblLock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock7.Location = New System.Drawing.Point(299, 52)
        Me.LblLock7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock7.Name = "LblLock7"
        Me.LblLock7.Size = New System.Drawing.Size(125, 36)
        Me.LblLock7.TabIndex = 75
        Me.LblLock7.Text = "Inverter Thermal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Overload"
        Me.LblLock7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock4
        Me.LblLock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock4.Location = New System.Drawing.Point(442, 7)
        Me.LblLock4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock4.Name = "LblLock4"
        Me.LblLock4.Size = New System.Drawing.Size(125, 36)
        Me.LblLock4.TabIndex = 74
        Me.LblLock4.Text = "Inverter I/O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.LblLock4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock3
        Me.LblLock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock3.Location = New System.Drawing.Point(299, 7)
        Me.LblLock3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock3.Name = "LblLock3"
        Me.LblLock3.Size = New System.Drawing.Size(125, 36)
        Me.LblLock3.TabIndex = 73
        Me.LblLock3.Text = "Capacitor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imbalance"
        Me.LblLock3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock14
        Me.LblLock14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock14.Location = New System.Drawing.Point(155, 142)
        Me.LblLock14.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock14.Name = "LblLock14"
        Me.LblLock14.Size = New System.Drawing.Size(125, 36)
        Me.LblLock14.TabIndex = 72
        Me.LblLock14.Text = "Interlock"
        Me.LblLock14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock10
        Me.LblLock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock10.Location = New System.Drawing.Point(155, 97)
        Me.LblLock10.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock10.Name = "LblLock10"
        Me.LblLock10.Size = New System.Drawing.Size(125, 36)
        Me.LblLock10.TabIndex = 71
        Me.LblLock10.Text = "Backspin"
        Me.LblLock10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock6
        Me.LblLock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock6.Location = New System.Drawing.Point(155, 52)
        Me.LblLock6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock6.Name = "LblLock6"
        Me.LblLock6.Size = New System.Drawing.Size(125, 36)
        Me.LblLock6.TabIndex = 70
        Me.LblLock6.Text = "Motor Thermal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Overload"
        Me.LblLock6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock2
        Me.LblLock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock2.Location = New System.Drawing.Point(155, 7)
        Me.LblLock2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock2.Name = "LblLock2"
        Me.LblLock2.Size = New System.Drawing.Size(125, 36)
        Me.LblLock2.TabIndex = 69
        Me.LblLock2.Text = "DSP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Initializing"
        Me.LblLock2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock13
        Me.LblLock13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock13.Location = New System.Drawing.Point(12, 142)
        Me.LblLock13.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock13.Name = "LblLock13"
        Me.LblLock13.Size = New System.Drawing.Size(125, 36)
        Me.LblLock13.TabIndex = 68
        Me.LblLock13.Text = "Drive" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disable"
        Me.LblLock13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock9
        Me.LblLock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock9.Location = New System.Drawing.Point(12, 97)
        Me.LblLock9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock9.Name = "LblLock9"
        Me.LblLock9.Size = New System.Drawing.Size(125, 36)
        Me.LblLock9.TabIndex = 67
        Me.LblLock9.Text = "Run" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disable"
        Me.LblLock9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock5
        Me.LblLock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock5.Location = New System.Drawing.Point(12, 52)
        Me.LblLock5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock5.Name = "LblLock5"
        Me.LblLock5.Size = New System.Drawing.Size(125, 36)
        Me.LblLock5.TabIndex = 66
        Me.LblLock5.Text = "Converter"
        Me.LblLock5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblLock1
        Me.LblLock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLock1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLock1.Location = New System.Drawing.Point(12, 7)
        Me.LblLock1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLock1.Name = "LblLock1"
        Me.LblLock1.Size = New System.Drawing.Size(125, 36)
        Me.LblLock1.TabIndex = 65
        Me.LblLock1.Text = "GPP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Initialization"
        Me.LblLock1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label75
        Me.Label75.BackColor = System.Drawing.Color.Silver
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(442, 142)
        Me.Label75.Margin = New System.Windows.Forms.Padding(0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(125, 36)
        Me.Label75.TabIndex = 64
        Me.Label75.Text = "Transformer"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label74
        Me.Label74.BackColor = System.Drawing.Color.Silver
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(299, 142)
        Me.Label74.Margin = New System.Windows.Forms.Padding(0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(125, 36)
        Me.Label74.TabIndex = 63
        Me.Label74.Text = "Phase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Input"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label73
        Me.Label73.BackColor = System.Drawing.Color.Silver
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(442, 97)
        Me.Label73.Margin = New System.Windows.Forms.Padding(0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 36)
        Me.Label73.TabIndex = 62
        Me.Label73.Text = "Cell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Board Temp"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label72
        Me.Label72.BackColor = System.Drawing.Color.Silver
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(299, 97)
        Me.Label72.Margin = New System.Windows.Forms.Padding(0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(125, 36)
        Me.Label72.TabIndex = 61
        Me.Label72.Text = "Cell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IGBT Temp"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label71
        Me.Label71.BackColor = System.Drawing.Color.Silver
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(442, 52)
        Me.Label71.Margin = New System.Windows.Forms.Padding(0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(125, 36)
        Me.Label71.TabIndex = 60
        Me.Label71.Text = "Card Cage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Power"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label70
        Me.Label70.BackColor = System.Drawing.Color.Silver
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(299, 52)
        Me.Label70.Margin = New System.Windows.Forms.Padding(0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(125, 36)
        Me.Label70.TabIndex = 59
        Me.Label70.Text = "Inverter Thermal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Overload"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label69
        Me.Label69.BackColor = System.Drawing.Color.Silver
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(442, 7)
        Me.Label69.Margin = New System.Windows.Forms.Padding(0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(125, 36)
        Me.Label69.TabIndex = 58
        Me.Label69.Text = "Inverter I/O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm Loss"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label68
        Me.Label68.BackColor = System.Drawing.Color.Silver
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(299, 7)
        Me.Label68.Margin = New System.Windows.Forms.Padding(0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(125, 36)
        Me.Label68.TabIndex = 57
        Me.Label68.Text = "Capacitor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imbalance"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label67
        Me.Label67.BackColor = System.Drawing.Color.Silver
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(155, 142)
        Me.Label67.Margin = New System.Windows.Forms.Padding(0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(125, 36)
        Me.Label67.TabIndex = 56
        Me.Label67.Text = "Interlock"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label66
        Me.Label66.BackColor = System.Drawing.Color.Silver
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(155, 97)
        Me.Label66.Margin = New System.Windows.Forms.Padding(0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(125, 36)
        Me.Label66.TabIndex = 55
        Me.Label66.Text = "Backspin"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label65
        Me.Label65.BackColor = System.Drawing.Color.Silver
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(155, 52)
        Me.Label65.Margin = New System.Windows.Forms.Padding(0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 36)
        Me.Label65.TabIndex = 54
        Me.Label65.Text = "Motor Thermal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Overload"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label64
        Me.Label64.BackColor = System.Drawing.Color.Silver
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(155, 7)
        Me.Label64.Margin = New System.Windows.Forms.Padding(0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(125, 36)
        Me.Label64.TabIndex = 53
        Me.Label64.Text = "DSP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Initializing"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label63
        Me.Label63.BackColor = System.Drawing.Color.Silver
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(12, 142)
        Me.Label63.Margin = New System.Windows.Forms.Padding(0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(125, 36)
        Me.Label63.TabIndex = 16
        Me.Label63.Text = "Drive" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disable"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label62
        Me.Label62.BackColor = System.Drawing.Color.Silver
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(12, 97)
        Me.Label62.Margin = New System.Windows.Forms.Padding(0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(125, 36)
        Me.Label62.TabIndex = 15
        Me.Label62.Text = "Run" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disable"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label61
        Me.Label61.BackColor = System.Drawing.Color.Silver
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 52)
        Me.Label61.Margin = New System.Windows.Forms.Padding(0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(125, 36)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "Converter"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label60
        Me.Label60.BackColor = System.Drawing.Color.Silver
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(12, 7)
        Me.Label60.Margin = New System.Windows.Forms.Padding(0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 36)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "GPP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Initialization"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label124
        Me.Label124.BackColor = System.Drawing.Color.Black
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(9, 139)
        Me.Label124.Margin = New System.Windows.Forms.Padding(0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(131, 42)
        Me.Label124.TabIndex = 109
        Me.Label124.Text = "unimportant"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

End Class
