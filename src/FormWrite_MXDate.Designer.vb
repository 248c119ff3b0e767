<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWrite_MXDate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWrite_MXDate))
        Me._btnCancel = New System.Windows.Forms.Button()
        Me._btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_Hour = New System.Windows.Forms.TextBox()
        Me.TextBox_Minute = New System.Windows.Forms.TextBox()
        Me.TextBox_Second = New System.Windows.Forms.TextBox()
        Me.TextBox_Day = New System.Windows.Forms.TextBox()
        Me.TextBox_Month = New System.Windows.Forms.TextBox()
        Me.TextBox_Year = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label_ParamTime = New System.Windows.Forms.Label()
        Me.Label_PCTime = New System.Windows.Forms.Label()
        Me.Button_import = New System.Windows.Forms.Button()
        Me.GroupBox_Manual = New System.Windows.Forms.GroupBox()
        Me.BackgroundWorker_clock = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox_Manual.SuspendLayout()
        Me.SuspendLayout()
        '
        '_btnCancel
        '
        Me._btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me._btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnCancel.Location = New System.Drawing.Point(237, 212)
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
        Me._btnOK.Location = New System.Drawing.Point(182, 100)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(126, 23)
        Me._btnOK.TabIndex = 24
        Me._btnOK.Text = "Enter"
        Me._btnOK.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Hour (0-23):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Minute:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Second:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(179, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Day:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(179, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Month:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(179, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Year:"
        '
        'TextBox_Hour
        '
        Me.TextBox_Hour.Location = New System.Drawing.Point(69, 22)
        Me.TextBox_Hour.Name = "TextBox_Hour"
        Me.TextBox_Hour.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Hour.TabIndex = 18
        '
        'TextBox_Minute
        '
        Me.TextBox_Minute.Location = New System.Drawing.Point(69, 48)
        Me.TextBox_Minute.Name = "TextBox_Minute"
        Me.TextBox_Minute.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Minute.TabIndex = 19
        '
        'TextBox_Second
        '
        Me.TextBox_Second.Location = New System.Drawing.Point(69, 74)
        Me.TextBox_Second.Name = "TextBox_Second"
        Me.TextBox_Second.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Second.TabIndex = 20
        '
        'TextBox_Day
        '
        Me.TextBox_Day.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Day.Location = New System.Drawing.Point(229, 48)
        Me.TextBox_Day.Name = "TextBox_Day"
        Me.TextBox_Day.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Day.TabIndex = 22
        '
        'TextBox_Month
        '
        Me.TextBox_Month.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Month.Location = New System.Drawing.Point(229, 22)
        Me.TextBox_Month.Name = "TextBox_Month"
        Me.TextBox_Month.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Month.TabIndex = 21
        '
        'TextBox_Year
        '
        Me.TextBox_Year.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Year.Location = New System.Drawing.Point(229, 74)
        Me.TextBox_Year.Name = "TextBox_Year"
        Me.TextBox_Year.Size = New System.Drawing.Size(79, 20)
        Me.TextBox_Year.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Parameter Value:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Computer Time:"
        '
        'Label_ParamTime
        '
        Me.Label_ParamTime.AutoSize = True
        Me.Label_ParamTime.Location = New System.Drawing.Point(106, 9)
        Me.Label_ParamTime.Name = "Label_ParamTime"
        Me.Label_ParamTime.Size = New System.Drawing.Size(10, 13)
        Me.Label_ParamTime.TabIndex = 26
        Me.Label_ParamTime.Text = "-"
        '
        'Label_PCTime
        '
        Me.Label_PCTime.AutoSize = True
        Me.Label_PCTime.Location = New System.Drawing.Point(106, 32)
        Me.Label_PCTime.Name = "Label_PCTime"
        Me.Label_PCTime.Size = New System.Drawing.Size(10, 13)
        Me.Label_PCTime.TabIndex = 27
        Me.Label_PCTime.Text = "-"
        '
        'Button_import
        '
        Me.Button_import.Location = New System.Drawing.Point(143, 53)
        Me.Button_import.Name = "Button_import"
        Me.Button_import.Size = New System.Drawing.Size(182, 23)
        Me.Button_import.TabIndex = 29
        Me.Button_import.Text = "Write Computer Time to Device"
        Me.Button_import.UseVisualStyleBackColor = True
        '
        'GroupBox_Manual
        '
        Me.GroupBox_Manual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox_Manual.Controls.Add(Me.Label1)
        Me.GroupBox_Manual.Controls.Add(Me._btnOK)
        Me.GroupBox_Manual.Controls.Add(Me.Label2)
        Me.GroupBox_Manual.Controls.Add(Me.Label3)
        Me.GroupBox_Manual.Controls.Add(Me.Label4)
        Me.GroupBox_Manual.Controls.Add(Me.Label5)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Year)
        Me.GroupBox_Manual.Controls.Add(Me.Label6)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Month)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Hour)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Day)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Minute)
        Me.GroupBox_Manual.Controls.Add(Me.TextBox_Second)
        Me.GroupBox_Manual.Location = New System.Drawing.Point(11, 79)
        Me.GroupBox_Manual.Name = "GroupBox_Manual"
        Me.GroupBox_Manual.Size = New System.Drawing.Size(314, 130)
        Me.GroupBox_Manual.TabIndex = 30
        Me.GroupBox_Manual.TabStop = False
        '
        'BackgroundWorker_clock
        '
        Me.BackgroundWorker_clock.WorkerReportsProgress = True
        '
        'FormWrite_MXDate
        '
        Me.AcceptButton = Me._btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnCancel
        Me.ClientSize = New System.Drawing.Size(328, 247)
        Me.Controls.Add(Me.GroupBox_Manual)
        Me.Controls.Add(Me.Button_import)
        Me.Controls.Add(Me.Label_PCTime)
        Me.Controls.Add(Me.Label_ParamTime)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me._btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWrite_MXDate"
        Me.Text = "Write Date and Time"
        Me.GroupBox_Manual.ResumeLayout(False)
        Me.GroupBox_Manual.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
    Friend WithEvents _btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Hour As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Minute As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Second As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Day As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Month As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Year As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label_ParamTime As System.Windows.Forms.Label
    Friend WithEvents Label_PCTime As System.Windows.Forms.Label
    Friend WithEvents Button_import As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Manual As System.Windows.Forms.GroupBox
    Friend WithEvents BackgroundWorker_clock As System.ComponentModel.BackgroundWorker
End Class
