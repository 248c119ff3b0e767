<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDeviceType = New System.Windows.Forms.ComboBox()
        Me.RadioTCP = New System.Windows.Forms.RadioButton()
        Me.RadioSERIAL = New System.Windows.Forms.RadioButton()
        Me.GroupTCP = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboIP = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_port = New System.Windows.Forms.TextBox()
        Me.GroupSerial = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboBaud = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboProtocol = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboDataBits = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboStopBits = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numNode = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboProfile = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numCellCount = New System.Windows.Forms.NumericUpDown()
        Me._btnOK = New System.Windows.Forms.Button()
        Me._btnCancel = New System.Windows.Forms.Button()
        Me.GroupTCP.SuspendLayout()
        Me.GroupSerial.SuspendLayout()
        CType(Me.numNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCellCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device:"
        '
        'cboDeviceType
        '
        Me.cboDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviceType.Items.AddRange(New Object() {"MV Drive", "MX2", "MX3", "SG Drive"})
        Me.cboDeviceType.Location = New System.Drawing.Point(100, 12)
        Me.cboDeviceType.Name = "cboDeviceType"
        Me.cboDeviceType.Size = New System.Drawing.Size(240, 21)
        Me.cboDeviceType.TabIndex = 1
        '
        'RadioTCP
        '
        Me.RadioTCP.AutoSize = True
        Me.RadioTCP.Location = New System.Drawing.Point(100, 42)
        Me.RadioTCP.Name = "RadioTCP"
        Me.RadioTCP.Size = New System.Drawing.Size(98, 17)
        Me.RadioTCP.TabIndex = 2
        Me.RadioTCP.Text = "TCP (ethernet)"
        Me.RadioTCP.UseVisualStyleBackColor = True
        '
        'RadioSERIAL
        '
        Me.RadioSERIAL.AutoSize = True
        Me.RadioSERIAL.Location = New System.Drawing.Point(220, 42)
        Me.RadioSERIAL.Name = "RadioSERIAL"
        Me.RadioSERIAL.Size = New System.Drawing.Size(51, 17)
        Me.RadioSERIAL.TabIndex = 3
        Me.RadioSERIAL.Text = "Serial"
        Me.RadioSERIAL.UseVisualStyleBackColor = True
        '
        'GroupTCP
        '
        Me.GroupTCP.Controls.Add(Me.Label2)
        Me.GroupTCP.Controls.Add(Me.cboIP)
        Me.GroupTCP.Controls.Add(Me.Label3)
        Me.GroupTCP.Controls.Add(Me.TextBox_port)
        Me.GroupTCP.Location = New System.Drawing.Point(12, 68)
        Me.GroupTCP.Name = "GroupTCP"
        Me.GroupTCP.Size = New System.Drawing.Size(330, 76)
        Me.GroupTCP.TabIndex = 4
        Me.GroupTCP.Text = "TCP"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "IP address:"
        '
        'cboIP
        '
        Me.cboIP.Location = New System.Drawing.Point(88, 19)
        Me.cboIP.Name = "cboIP"
        Me.cboIP.Size = New System.Drawing.Size(150, 21)
        Me.cboIP.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Port:"
        '
        'TextBox_port
        '
        Me.TextBox_port.Location = New System.Drawing.Point(88, 46)
        Me.TextBox_port.Name = "TextBox_port"
        Me.TextBox_port.Size = New System.Drawing.Size(60, 20)
        Me.TextBox_port.TabIndex = 8
        '
        'GroupSerial
        '
        Me.GroupSerial.Controls.Add(Me.Label4)
        Me.GroupSerial.Controls.Add(Me.cboCom)
        Me.GroupSerial.Controls.Add(Me.Label5)
        Me.GroupSerial.Controls.Add(Me.cboBaud)
        Me.GroupSerial.Controls.Add(Me.Label6)
        Me.GroupSerial.Controls.Add(Me.cboProtocol)
        Me.GroupSerial.Controls.Add(Me.Label7)
        Me.GroupSerial.Controls.Add(Me.cboDataBits)
        Me.GroupSerial.Controls.Add(Me.Label8)
        Me.GroupSerial.Controls.Add(Me.cboStopBits)
        Me.GroupSerial.Controls.Add(Me.Label9)
        Me.GroupSerial.Controls.Add(Me.cboParity)
        Me.GroupSerial.Location = New System.Drawing.Point(12, 152)
        Me.GroupSerial.Name = "GroupSerial"
        Me.GroupSerial.Size = New System.Drawing.Size(330, 104)
        Me.GroupSerial.TabIndex = 9
        Me.GroupSerial.Text = "Serial"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "COM port:"
        '
        'cboCom
        '
        Me.cboCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom.Location = New System.Drawing.Point(70, 19)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(95, 21)
        Me.cboCom.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Baud rate:"
        '
        'cboBaud
        '
        Me.cboBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaud.Location = New System.Drawing.Point(70, 46)
        Me.cboBaud.Name = "cboBaud"
        Me.cboBaud.Size = New System.Drawing.Size(95, 21)
        Me.cboBaud.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Protocol:"
        '
        'cboProtocol
        '
        Me.cboProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProtocol.Location = New System.Drawing.Point(70, 73)
        Me.cboProtocol.Name = "cboProtocol"
        Me.cboProtocol.Size = New System.Drawing.Size(95, 21)
        Me.cboProtocol.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(172, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Data bits:"
        '
        'cboDataBits
        '
        Me.cboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataBits.Location = New System.Drawing.Point(232, 19)
        Me.cboDataBits.Name = "cboDataBits"
        Me.cboDataBits.Size = New System.Drawing.Size(90, 21)
        Me.cboDataBits.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(172, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Stop bits:"
        '
        'cboStopBits
        '
        Me.cboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStopBits.Location = New System.Drawing.Point(232, 46)
        Me.cboStopBits.Name = "cboStopBits"
        Me.cboStopBits.Size = New System.Drawing.Size(90, 21)
        Me.cboStopBits.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(172, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Parity:"
        '
        'cboParity
        '
        Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParity.Location = New System.Drawing.Point(232, 73)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(90, 21)
        Me.cboParity.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Node:"
        '
        'numNode
        '
        Me.numNode.Location = New System.Drawing.Point(100, 264)
        Me.numNode.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.numNode.Name = "numNode"
        Me.numNode.Size = New System.Drawing.Size(60, 20)
        Me.numNode.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 295)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Profile:"
        '
        'cboProfile
        '
        Me.cboProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProfile.Items.AddRange(New Object() {"customer", "test", "config"})
        Me.cboProfile.Location = New System.Drawing.Point(100, 292)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.Size = New System.Drawing.Size(120, 21)
        Me.cboProfile.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Cell count:"
        '
        'numCellCount
        '
        Me.numCellCount.Location = New System.Drawing.Point(100, 320)
        Me.numCellCount.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numCellCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCellCount.Name = "numCellCount"
        Me.numCellCount.Size = New System.Drawing.Size(60, 20)
        Me.numCellCount.TabIndex = 27
        Me.numCellCount.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        '_btnOK
        '
        Me._btnOK.Location = New System.Drawing.Point(160, 354)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(88, 32)
        Me._btnOK.TabIndex = 28
        Me._btnOK.Text = "Save"
        Me._btnOK.UseVisualStyleBackColor = True
        '
        '_btnCancel
        '
        Me._btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnCancel.Location = New System.Drawing.Point(254, 354)
        Me._btnCancel.Name = "_btnCancel"
        Me._btnCancel.Size = New System.Drawing.Size(88, 32)
        Me._btnCancel.TabIndex = 29
        Me._btnCancel.Text = "Cancel"
        Me._btnCancel.UseVisualStyleBackColor = True
        '
        'FormSettings
        '
        Me.AcceptButton = Me._btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnCancel
        Me.ClientSize = New System.Drawing.Size(354, 396)
        Me.Controls.Add(Me._btnCancel)
        Me.Controls.Add(Me._btnOK)
        Me.Controls.Add(Me.numCellCount)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cboProfile)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.numNode)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupSerial)
        Me.Controls.Add(Me.GroupTCP)
        Me.Controls.Add(Me.RadioSERIAL)
        Me.Controls.Add(Me.RadioTCP)
        Me.Controls.Add(Me.cboDeviceType)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connection Settings"
        Me.GroupTCP.ResumeLayout(False)
        Me.GroupTCP.PerformLayout()
        Me.GroupSerial.ResumeLayout(False)
        CType(Me.numNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCellCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDeviceType As System.Windows.Forms.ComboBox
    Friend WithEvents RadioTCP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSERIAL As System.Windows.Forms.RadioButton
    Friend WithEvents GroupTCP As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboIP As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_port As System.Windows.Forms.TextBox
    Friend WithEvents GroupSerial As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numNode As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboProfile As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numCellCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents _btnOK As System.Windows.Forms.Button
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
End Class
