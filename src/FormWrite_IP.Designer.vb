<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWrite_IP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWrite_IP))
        Me._btnCancel = New System.Windows.Forms.Button()
        Me._btnOK = New System.Windows.Forms.Button()
        Me.TextBox_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_4 = New System.Windows.Forms.TextBox()
        Me._range = New System.Windows.Forms.Label()
        Me._register = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._description = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_btnCancel
        '
        Me._btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me._btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnCancel.Location = New System.Drawing.Point(187, 116)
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
        Me._btnOK.Location = New System.Drawing.Point(70, 116)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(88, 32)
        Me._btnOK.TabIndex = 24
        Me._btnOK.Text = "Enter"
        Me._btnOK.UseVisualStyleBackColor = False
        '
        'TextBox_1
        '
        Me.TextBox_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_1.Location = New System.Drawing.Point(57, 87)
        Me.TextBox_1.Name = "TextBox_1"
        Me.TextBox_1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_1.TabIndex = 18
        '
        'TextBox_2
        '
        Me.TextBox_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_2.Location = New System.Drawing.Point(118, 87)
        Me.TextBox_2.Name = "TextBox_2"
        Me.TextBox_2.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_2.TabIndex = 19
        '
        'TextBox_3
        '
        Me.TextBox_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_3.Location = New System.Drawing.Point(179, 87)
        Me.TextBox_3.Name = "TextBox_3"
        Me.TextBox_3.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_3.TabIndex = 20
        '
        'TextBox_4
        '
        Me.TextBox_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_4.Location = New System.Drawing.Point(240, 87)
        Me.TextBox_4.Name = "TextBox_4"
        Me.TextBox_4.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_4.TabIndex = 21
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
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(14, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Value:"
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
        'FormWrite_IP
        '
        Me.AcceptButton = Me._btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnCancel
        Me.ClientSize = New System.Drawing.Size(319, 156)
        Me.Controls.Add(Me._description)
        Me.Controls.Add(Me._range)
        Me.Controls.Add(Me._register)
        Me.Controls.Add(Me._btnOK)
        Me.Controls.Add(Me._btnCancel)
        Me.Controls.Add(Me.TextBox_1)
        Me.Controls.Add(Me.TextBox_2)
        Me.Controls.Add(Me.TextBox_3)
        Me.Controls.Add(Me.TextBox_4)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWrite_IP"
        Me.Text = "Write IP Address"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
    Friend WithEvents _btnOK As System.Windows.Forms.Button
    Friend WithEvents TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents _range As System.Windows.Forms.Label
    Friend WithEvents _register As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _description As System.Windows.Forms.Label
End Class
