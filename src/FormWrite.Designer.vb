<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWrite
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
        Me._btnCancel = New System.Windows.Forms.Button()
        Me._btnOK = New System.Windows.Forms.Button()
        Me.TextBox_value = New System.Windows.Forms.TextBox()
        Me.ComboBox_value = New System.Windows.Forms.ComboBox()
        Me._unit = New System.Windows.Forms.Label()
        Me._range = New System.Windows.Forms.Label()
        Me._current = New System.Windows.Forms.Label()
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
        Me._btnCancel.Location = New System.Drawing.Point(187, 132)
        Me._btnCancel.Name = "_btnCancel"
        Me._btnCancel.Size = New System.Drawing.Size(88, 32)
        Me._btnCancel.TabIndex = 3
        Me._btnCancel.Text = "Cancel"
        Me._btnCancel.UseVisualStyleBackColor = False
        '
        '_btnOK
        '
        Me._btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._btnOK.BackColor = System.Drawing.SystemColors.Control
        Me._btnOK.Enabled = False
        Me._btnOK.Location = New System.Drawing.Point(70, 132)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(88, 32)
        Me._btnOK.TabIndex = 2
        Me._btnOK.Text = "Enter"
        Me._btnOK.UseVisualStyleBackColor = False
        '
        'TextBox_value
        '
        Me.TextBox_value.Location = New System.Drawing.Point(70, 101)
        Me.TextBox_value.Name = "TextBox_value"
        Me.TextBox_value.Size = New System.Drawing.Size(150, 20)
        Me.TextBox_value.TabIndex = 0
        '
        'ComboBox_value
        '
        Me.ComboBox_value.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_value.Location = New System.Drawing.Point(70, 101)
        Me.ComboBox_value.Name = "ComboBox_value"
        Me.ComboBox_value.Size = New System.Drawing.Size(225, 21)
        Me.ComboBox_value.TabIndex = 1
        Me.ComboBox_value.Visible = False
        '
        '_unit
        '
        Me._unit.Location = New System.Drawing.Point(226, 104)
        Me._unit.Name = "_unit"
        Me._unit.Size = New System.Drawing.Size(69, 16)
        Me._unit.TabIndex = 30
        '
        '_range
        '
        Me._range.Location = New System.Drawing.Point(14, 82)
        Me._range.Name = "_range"
        Me._range.Size = New System.Drawing.Size(290, 14)
        Me._range.TabIndex = 28
        Me._range.Text = "Range:"
        '
        '_current
        '
        Me._current.Location = New System.Drawing.Point(14, 66)
        Me._current.Name = "_current"
        Me._current.Size = New System.Drawing.Size(290, 14)
        Me._current.TabIndex = 31
        Me._current.Text = "Current:"
        '
        '_register
        '
        Me._register.Location = New System.Drawing.Point(14, 50)
        Me._register.Name = "_register"
        Me._register.Size = New System.Drawing.Size(290, 16)
        Me._register.TabIndex = 27
        Me._register.Text = "Register:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Value:"
        '
        '_description
        '
        Me._description.AutoEllipsis = True
        Me._description.Location = New System.Drawing.Point(14, 8)
        Me._description.Name = "_description"
        Me._description.Size = New System.Drawing.Size(290, 40)
        Me._description.TabIndex = 29
        Me._description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormWrite
        '
        Me.AcceptButton = Me._btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnCancel
        Me.ClientSize = New System.Drawing.Size(319, 172)
        Me.Controls.Add(Me._description)
        Me.Controls.Add(Me._register)
        Me.Controls.Add(Me._current)
        Me.Controls.Add(Me._range)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_value)
        Me.Controls.Add(Me.ComboBox_value)
        Me.Controls.Add(Me._unit)
        Me.Controls.Add(Me._btnOK)
        Me.Controls.Add(Me._btnCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWrite"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Write Parameter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
    Friend WithEvents _btnOK As System.Windows.Forms.Button
    Friend WithEvents TextBox_value As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_value As System.Windows.Forms.ComboBox
    Friend WithEvents _unit As System.Windows.Forms.Label
    Friend WithEvents _range As System.Windows.Forms.Label
    Friend WithEvents _current As System.Windows.Forms.Label
    Friend WithEvents _register As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _description As System.Windows.Forms.Label
End Class
