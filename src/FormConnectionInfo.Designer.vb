<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConnectionInfo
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
        Me.LblCaptions = New System.Windows.Forms.Label()
        Me.LblValues = New System.Windows.Forms.Label()
        Me._btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblCaptions
        '
        Me.LblCaptions.Location = New System.Drawing.Point(12, 12)
        Me.LblCaptions.Name = "LblCaptions"
        Me.LblCaptions.Size = New System.Drawing.Size(100, 110)
        Me.LblCaptions.TabIndex = 0
        Me.LblCaptions.Text = "Connection:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Node:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Device version:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Profile version:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versions match:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scan rate:"
        Me.LblCaptions.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblValues
        '
        Me.LblValues.Location = New System.Drawing.Point(115, 12)
        Me.LblValues.Name = "LblValues"
        Me.LblValues.Size = New System.Drawing.Size(420, 110)
        Me.LblValues.TabIndex = 1
        Me.LblValues.Text = "-"
        '
        '_btnOK
        '
        Me._btnOK.Location = New System.Drawing.Point(447, 128)
        Me._btnOK.Name = "_btnOK"
        Me._btnOK.Size = New System.Drawing.Size(88, 32)
        Me._btnOK.TabIndex = 2
        Me._btnOK.Text = "OK"
        Me._btnOK.UseVisualStyleBackColor = True
        '
        'FormConnectionInfo
        '
        Me.AcceptButton = Me._btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me._btnOK
        Me.ClientSize = New System.Drawing.Size(547, 170)
        Me.Controls.Add(Me._btnOK)
        Me.Controls.Add(Me.LblValues)
        Me.Controls.Add(Me.LblCaptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConnectionInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Connection Info"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblCaptions As System.Windows.Forms.Label
    Friend WithEvents LblValues As System.Windows.Forms.Label
    Friend WithEvents _btnOK As System.Windows.Forms.Button
End Class
