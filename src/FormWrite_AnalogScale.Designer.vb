<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWrite_AnalogScale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWrite_AnalogScale))
        Me._btnCancel = New System.Windows.Forms.Button()
        Me._btnOK = New System.Windows.Forms.Button()
        Me.TextBox_percent1 = New System.Windows.Forms.TextBox()
        Me.TextBox_value1 = New System.Windows.Forms.TextBox()
        Me.TextBox_percent2 = New System.Windows.Forms.TextBox()
        Me.TextBox_value2 = New System.Windows.Forms.TextBox()
        Me._range = New System.Windows.Forms.Label()
        Me._register = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._description = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPoint1 = New System.Windows.Forms.Label()
        Me.lblPoint2 = New System.Windows.Forms.Label()
        Me.lblSlope = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_btnCancel
        '
        Me._btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me._btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnCancel.Location = New System.Drawing.Point(187, 214)
        Me._btnCancel.Name = "_btnCancel"
        Me._btnCancel.Size = New System.Drawing.Size(88, 32)
        Me._btnCancel.TabIndex = 25
        Me._btnCancel.Text = "Cancel"
        Me._btnCancel.UseVisualStyleBackColor = False
        '
        '_btnOK
        '
        Me._btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._btnOK.BackColor = System.Drawing.SystemColors.Control
        Me._btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnOK.Location = New System.Drawing.Point(70, 214)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(88, 32)
        Me._btnOK.TabIndex = 24
        Me._btnOK.Text = "Enter"
        Me._btnOK.UseVisualStyleBackColor = False
        '
        'TextBox_percent1
        '
        Me.TextBox_percent1.Location = New System.Drawing.Point(57, 96)
        Me.TextBox_percent1.Name = "TextBox_percent1"
        Me.TextBox_percent1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_percent1.TabIndex = 18
        '
        'TextBox_value1
        '
        Me.TextBox_value1.Location = New System.Drawing.Point(118, 96)
        Me.TextBox_value1.Name = "TextBox_value1"
        Me.TextBox_value1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_value1.TabIndex = 19
        '
        'TextBox_percent2
        '
        Me.TextBox_percent2.Location = New System.Drawing.Point(57, 128)
        Me.TextBox_percent2.Name = "TextBox_percent2"
        Me.TextBox_percent2.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_percent2.TabIndex = 20
        '
        'TextBox_value2
        '
        Me.TextBox_value2.Location = New System.Drawing.Point(118, 128)
        Me.TextBox_value2.Name = "TextBox_value2"
        Me.TextBox_value2.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_value2.TabIndex = 21
        '
        '_range
        '
        Me._range.Location = New System.Drawing.Point(15, 69)
        Me._range.Name = "_range"
        Me._range.Size = New System.Drawing.Size(248, 14)
        Me._range.TabIndex = 28
        Me._range.Text = "Range:"
        '
        '_register
        '
        Me._register.Location = New System.Drawing.Point(14, 53)
        Me._register.Name = "_register"
        Me._register.Size = New System.Drawing.Size(248, 16)
        Me._register.TabIndex = 27
        Me._register.Text = "Register:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Point 1:"
        '
        '_description
        '
        Me._description.AutoEllipsis = True
        Me._description.Location = New System.Drawing.Point(52, 8)
        Me._description.Name = "_description"
        Me._description.Size = New System.Drawing.Size(248, 43)
        Me._description.TabIndex = 29
        Me._description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Point 2:"
        '
        'lblPoint1
        '
        Me.lblPoint1.Location = New System.Drawing.Point(194, 94)
        Me.lblPoint1.Name = "lblPoint1"
        Me.lblPoint1.Size = New System.Drawing.Size(113, 16)
        Me.lblPoint1.TabIndex = 31
        Me.lblPoint1.Text = "-"
        '
        'lblPoint2
        '
        Me.lblPoint2.Location = New System.Drawing.Point(194, 131)
        Me.lblPoint2.Name = "lblPoint2"
        Me.lblPoint2.Size = New System.Drawing.Size(113, 16)
        Me.lblPoint2.TabIndex = 32
        Me.lblPoint2.Text = "-"
        '
        'lblSlope
        '
        Me.lblSlope.AutoSize = True
        Me.lblSlope.Location = New System.Drawing.Point(194, 170)
        Me.lblSlope.Name = "lblSlope"
        Me.lblSlope.Size = New System.Drawing.Size(10, 13)
        Me.lblSlope.TabIndex = 33
        Me.lblSlope.Text = "-"
        '
        'FormWrite_AnalogScale
        '
        Me.AcceptButton = Me._btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnCancel
        Me.ClientSize = New System.Drawing.Size(319, 254)
        Me.Controls.Add(Me.lblSlope)
        Me.Controls.Add(Me.lblPoint2)
        Me.Controls.Add(Me.lblPoint1)
        Me.Controls.Add(Me._description)
        Me.Controls.Add(Me._range)
        Me.Controls.Add(Me._register)
        Me.Controls.Add(Me._btnOK)
        Me.Controls.Add(Me._btnCancel)
        Me.Controls.Add(Me.TextBox_percent1)
        Me.Controls.Add(Me.TextBox_value1)
        Me.Controls.Add(Me.TextBox_percent2)
        Me.Controls.Add(Me.TextBox_value2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWrite_AnalogScale"
        Me.Text = "Change Analog I/O Scaling"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
    Friend WithEvents _btnOK As System.Windows.Forms.Button
    Friend WithEvents TextBox_percent1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_value1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_percent2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_value2 As System.Windows.Forms.TextBox
    Friend WithEvents _range As System.Windows.Forms.Label
    Friend WithEvents _register As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _description As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPoint1 As System.Windows.Forms.Label
    Friend WithEvents lblPoint2 As System.Windows.Forms.Label
    Friend WithEvents lblSlope As System.Windows.Forms.Label
End Class
