<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLaunch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLaunch))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.cboDevice = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioTCP = New System.Windows.Forms.RadioButton()
        Me.RadioSerial = New System.Windows.Forms.RadioButton()
        Me.lblInfoType = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.RadioView_full = New System.Windows.Forms.RadioButton()
        Me.GroupView = New System.Windows.Forms.GroupBox()
        Me.RadioView_list = New System.Windows.Forms.RadioButton()
        Me.RadioView_graphics = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupView.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 24)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Device:"
        '
        'btnConnect
        '
        Me.btnConnect.Enabled = False
        Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Location = New System.Drawing.Point(311, 259)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(77, 29)
        Me.btnConnect.TabIndex = 8
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'cboDevice
        '
        Me.cboDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDevice.FormattingEnabled = True
        Me.cboDevice.Items.AddRange(New Object() {"MV Drive", "MX2", "MX3", "SG Drive"})
        Me.cboDevice.Location = New System.Drawing.Point(89, 135)
        Me.cboDevice.Name = "cboDevice"
        Me.cboDevice.Size = New System.Drawing.Size(295, 28)
        Me.cboDevice.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gray
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Connection:"
        '
        'RadioTCP
        '
        Me.RadioTCP.AutoSize = True
        Me.RadioTCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioTCP.Location = New System.Drawing.Point(139, 177)
        Me.RadioTCP.Name = "RadioTCP"
        Me.RadioTCP.Size = New System.Drawing.Size(120, 21)
        Me.RadioTCP.TabIndex = 2
        Me.RadioTCP.TabStop = True
        Me.RadioTCP.Text = "TCP (ethernet)"
        Me.RadioTCP.UseVisualStyleBackColor = True
        '
        'RadioSerial
        '
        Me.RadioSerial.AutoSize = True
        Me.RadioSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioSerial.Location = New System.Drawing.Point(265, 177)
        Me.RadioSerial.Name = "RadioSerial"
        Me.RadioSerial.Size = New System.Drawing.Size(62, 21)
        Me.RadioSerial.TabIndex = 3
        Me.RadioSerial.Text = "Serial"
        Me.RadioSerial.UseVisualStyleBackColor = True
        '
        'lblInfoType
        '
        Me.lblInfoType.AutoSize = True
        Me.lblInfoType.BackColor = System.Drawing.Color.Gray
        Me.lblInfoType.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoType.Location = New System.Drawing.Point(21, 208)
        Me.lblInfoType.MinimumSize = New System.Drawing.Size(100, 0)
        Me.lblInfoType.Name = "lblInfoType"
        Me.lblInfoType.Size = New System.Drawing.Size(100, 24)
        Me.lblInfoType.TabIndex = 8
        Me.lblInfoType.Text = "Info:"
        Me.lblInfoType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Gray
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(124, 208)
        Me.lblInfo.MinimumSize = New System.Drawing.Size(250, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(263, 24)
        Me.lblInfo.TabIndex = 9
        Me.lblInfo.Text = "Connection setting information"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnSettings
        '
        Me.BtnSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSettings.Location = New System.Drawing.Point(228, 259)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(77, 29)
        Me.BtnSettings.TabIndex = 7
        Me.BtnSettings.Text = "Settings"
        Me.BtnSettings.UseVisualStyleBackColor = True
        '
        'RadioView_full
        '
        Me.RadioView_full.AutoSize = True
        Me.RadioView_full.Checked = True
        Me.RadioView_full.Location = New System.Drawing.Point(12, 13)
        Me.RadioView_full.Name = "RadioView_full"
        Me.RadioView_full.Size = New System.Drawing.Size(41, 17)
        Me.RadioView_full.TabIndex = 5
        Me.RadioView_full.TabStop = True
        Me.RadioView_full.Text = "Full"
        Me.RadioView_full.UseVisualStyleBackColor = True
        '
        'GroupView
        '
        Me.GroupView.Controls.Add(Me.RadioView_list)
        Me.GroupView.Controls.Add(Me.RadioView_graphics)
        Me.GroupView.Controls.Add(Me.RadioView_full)
        Me.GroupView.Location = New System.Drawing.Point(13, 253)
        Me.GroupView.Name = "GroupView"
        Me.GroupView.Size = New System.Drawing.Size(193, 36)
        Me.GroupView.TabIndex = 4
        Me.GroupView.TabStop = False
        Me.GroupView.Text = "View"
        '
        'RadioView_list
        '
        Me.RadioView_list.AutoSize = True
        Me.RadioView_list.Location = New System.Drawing.Point(141, 13)
        Me.RadioView_list.Name = "RadioView_list"
        Me.RadioView_list.Size = New System.Drawing.Size(41, 17)
        Me.RadioView_list.TabIndex = 6
        Me.RadioView_list.Text = "List"
        Me.RadioView_list.UseVisualStyleBackColor = True
        '
        'RadioView_graphics
        '
        Me.RadioView_graphics.AutoSize = True
        Me.RadioView_graphics.Location = New System.Drawing.Point(62, 13)
        Me.RadioView_graphics.Name = "RadioView_graphics"
        Me.RadioView_graphics.Size = New System.Drawing.Size(67, 17)
        Me.RadioView_graphics.TabIndex = 5
        Me.RadioView_graphics.Text = "Graphics"
        Me.RadioView_graphics.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.gray_logo
        Me.PictureBox1.Location = New System.Drawing.Point(21, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(353, 125)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'FormLaunch
        '
        Me.AcceptButton = Me.btnConnect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(398, 298)
        Me.Controls.Add(Me.GroupView)
        Me.Controls.Add(Me.BtnSettings)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblInfoType)
        Me.Controls.Add(Me.RadioSerial)
        Me.Controls.Add(Me.RadioTCP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboDevice)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLaunch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Device"
        Me.GroupView.ResumeLayout(False)
        Me.GroupView.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents cboDevice As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioTCP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSerial As System.Windows.Forms.RadioButton
    Friend WithEvents lblInfoType As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents BtnSettings As System.Windows.Forms.Button
    Friend WithEvents RadioView_full As System.Windows.Forms.RadioButton
    Friend WithEvents GroupView As System.Windows.Forms.GroupBox
    Friend WithEvents RadioView_list As System.Windows.Forms.RadioButton
    Friend WithEvents RadioView_graphics As System.Windows.Forms.RadioButton
End Class
