Imports MBLink

''' <summary>
''' General write dialog for one parameter: an enum choice or a number within min and max. The
''' number is typed in display units and written as value * scale, so 12.34 at scale 100 is 1234.
''' </summary>
Public Class FormWrite

    Dim par As Tag
    Dim lock As String = ""
    Dim valueScale As Double = 1
    Dim min As String = ""
    Dim max As String = ""
    Dim interfaceForm As FormInterface = Nothing
    Dim centerForm As Form

    Dim enterClicked As Boolean = False

    Public Sub New(ByVal Parameter As bcViewItem, ByVal parent As Form, ByVal mainForm As FormInterface)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        centerForm = parent
        interfaceForm = mainForm
        par = Parameter.Tag
        lock = Parameter.lock
        ' getValue scales only by a scale above 0, so anything else shows and writes unscaled.
        If IsNumeric(Parameter.scale) AndAlso Parameter.scale > 0 Then valueScale = Parameter.scale
        min = Parameter.min
        max = Parameter.max

        _register.Text = "Register: " & Parameter.getRegister()
        If Parameter.SubItems.Count > 1 Then
            _description.Text = Parameter.SubItems(1).Text
        End If
        _current.Text = "Current: " & getValue(Parameter)
        _unit.Text = Parameter.unit

        If IsNumeric(Parameter.enumKey) AndAlso Parameter.enumKey > 0 Then
            ' The list index is the value, as in the enum text "3: Name" that getValue shows. An
            ' enum missing from the profile leaves the list empty, so Enter stays disabled.
            Try
                PopulateEnumComboBox(ComboBox_value, Parameter.enumKey)
                Dim current As String = getValue(Parameter, "", False).Split(":")(0)
                If IsNumeric(current) AndAlso current < ComboBox_value.Items.Count Then ComboBox_value.SelectedIndex = current
            Catch ex As Exception
            End Try
            ComboBox_value.Visible = True
            TextBox_value.Visible = False
            _range.Text = ""
        Else
            TextBox_value.Text = getValue(Parameter, "", False)
            _range.Text = "Range: " & min & " – " & max & " " & Parameter.unit
        End If
    End Sub

    ''' <summary>
    ''' Used for the speed reference. The value is already in display units; min and max are the
    ''' display-unit limits.
    ''' </summary>
    Public Sub New(ByVal title As String, ByVal value As Double, ByVal tag As Tag, ByVal min As String, ByVal max As String, ByVal scale As Integer, ByVal parent As Form)
        InitializeComponent()

        centerForm = parent
        par = tag
        Me.min = min
        Me.max = max
        If scale > 0 Then valueScale = scale

        Me.Text = title
        _description.Text = title
        _register.Text = "Register: " & tag.Name
        ' Shown with as many decimals as the scale has zeros, like the list values: 60 at 100 is
        ' 60.00.
        TextBox_value.Text = FormatNumber(value, CStr(valueScale).Length - 1, TriState.True, TriState.False, TriState.False)
        _current.Text = "Current: " & TextBox_value.Text
        _range.Text = "Range: " & min & " – " & max
    End Sub

    ''' <summary>
    ''' Centring and focus happen on Shown, after the dialog has its final size. Without a parent
    ''' the designer's CenterScreen applies.
    ''' </summary>
    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Not centerForm Is Nothing Then CenterInParent(centerForm, Me)
        If TextBox_value.Visible Then
            TextBox_value.Focus()
            TextBox_value.SelectAll()
        Else
            ComboBox_value.Focus()
        End If
    End Sub

    Public Sub CenterInParent(ByVal parent As Form, ByVal child As Form)
        Dim x As Integer = parent.Location.X + (parent.DesktopBounds.Width / 2)
        Dim y As Integer = parent.Location.Y + (parent.DesktopBounds.Height / 2)
        Me.Location = New System.Drawing.Point(x - child.DesktopBounds.Width / 2, y - child.DesktopBounds.Height / 2)
    End Sub

    Private Sub _btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnOK.Click
        ' Set first, so the Deactivate raised by a message box does not cancel and close the
        ' dialog.
        enterClicked = True

        ' The same lock rules as FormWrite_MXDate: "2" always refuses, "1" refuses while running.
        If lock = "2" Then
            MsgBox("This parameter cannot be changed.", MsgBoxStyle.OkOnly, "Internal Use Only")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        ElseIf lock = "1" AndAlso Not interfaceForm Is Nothing Then
            If interfaceForm.runningFwd Or interfaceForm.runningRev Then
                MsgBox("This parameter cannot be changed while running.", MsgBoxStyle.OkOnly, "Locked During Run")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
        End If

        Try
            Dim newValue As Object
            If ComboBox_value.Visible Then
                newValue = ComboBox_value.SelectedIndex
            Else
                newValue = CInt(Math.Round(Double.Parse(TextBox_value.Text) * valueScale))
            End If
            ' A "register.bit" tag reads and writes a Boolean, and the library sets that bit of
            ' the register; no word tag is at hand for writeBit here.
            If par.Name.Contains(".") Then newValue = (newValue <> 0)

            ' Only a changed value is written, as in the sibling dialogs.
            If par.Value Is Nothing OrElse par.Value <> newValue Then
                WriteRegister(par, newValue, False)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' After a failed parse or write, losing focus closes the dialog again.
            enterClicked = False
        End Try
    End Sub

    Private Sub _btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PopulateEnumComboBox(ByVal CurrentComboBox As ComboBox, ByVal EnumKey As Integer)
        Dim EnumList() As String = GetEnumList(EnumKey)

        For Index As Integer = 0 To EnumList.Length - 1
            CurrentComboBox.Items.Add(CStr(Index) & ": " & EnumList(Index))
        Next Index
    End Sub

    ''' <summary>
    ''' Clicking outside the dialog cancels it unless Enter is being processed.
    ''' </summary>
    Private Sub Form_lostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If (Not enterClicked) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is enabled only for a number within min and max; an empty or non-numeric limit does
    ''' not bound.
    ''' </summary>
    Private Sub TextBox_value_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_value.TextChanged
        Dim text As String = TextBox_value.Text
        Dim valid As Boolean = IsNumeric(text)
        If valid AndAlso IsNumeric(min) Then valid = (CDbl(text) >= CDbl(min))
        If valid AndAlso IsNumeric(max) Then valid = (CDbl(text) <= CDbl(max))

        If Not valid Then
            TextBox_value.ForeColor = Color.Red
        Else
            TextBox_value.ForeColor = Color.Black
        End If
        _btnOK.Enabled = valid
    End Sub

    Private Sub ComboBox_value_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_value.SelectedIndexChanged
        _btnOK.Enabled = (ComboBox_value.SelectedIndex >= 0)
    End Sub
End Class
