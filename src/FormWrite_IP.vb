' Shows a dialog for editing a value that spans four consecutive registers, shown as four boxes of
' 0–255 each, in the style of an IPv4 address. The constructor fills the boxes from the tag's four
' values. If the tag does not have length 4, it opens the general FormWrite instead and flags this
' form to close itself during Load. Each box's TextChanged handler checks only its own box, sets a
' flag and text colour, and enableWrite turns on OK only when all four flags hold. OK writes the
' four values only if one differs from the tag's current values, and deactivating the form before
' OK cancels it.
Imports MBLink

Public Class FormWrite_IP

    Dim par As MBLink.Tag
    Dim lock As String = ""
    ''' <summary>
    ''' One flag per box, true only while that box holds a whole number from 0 to 255; enableWrite
    ''' reads all four together.
    ''' </summary>
    Dim valid1 As Boolean = False
    Dim valid2 As Boolean = False
    Dim valid3 As Boolean = False
    Dim valid4 As Boolean = False
    Dim interfaceForm As FormInterface = Nothing
    Dim centerForm As Form

    ''' <summary>
    ''' Set when OK is pressed so that a Deactivate raised during the write does not cancel the
    ''' dialog; reset if parsing fails.
    ''' </summary>
    Dim enterClicked As Boolean = False
    ''' <summary>
    ''' The constructor cannot close the form itself, so it sets this flag and the Load handler
    ''' closes the form.
    ''' </summary>
    Dim closeOnLoad As Boolean = False

    Public Sub New(ByVal Parameter As bcViewItem, ByVal parent As Form, ByVal mainForm As FormInterface)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        centerForm = parent
        interfaceForm = mainForm

        par = Parameter.Tag
        Me.lock = Parameter.lock

        ' The tag's name must parse as an integer, because this Parse sits outside the Try. For
        ' example, the name "100" shows "Register: 100-103".
        Dim registerAddress As Integer = Integer.Parse(par.Name)

        _register.Text = "Register: " & registerAddress & "-" & registerAddress + 3
        If Parameter.SubItems.Count > 1 Then
            _description.Text = Parameter.SubItems(1).Text
        Else
            _description.Text = ""
        End If
        _range.Text = "Range: 0 – 255"

        ' Any exception while reading the values is swallowed, leaving the remaining boxes
        ' unfilled and their flags false.
        Try
            If par.Length = 4 Then

                TextBox_1.Text = par.Value(0)
                TextBox_2.Text = par.Value(1)
                TextBox_3.Text = par.Value(2)
                TextBox_4.Text = par.Value(3)
            Else
                ' FormWrite is shown modelessly and takes over the edit, so this form only needs
                ' to close.
                Dim theFormWrite As FormWrite = New FormWrite(Parameter, parent, mainForm)
                theFormWrite.Show()
                closeOnLoad = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Shown, which runs after Load, so the size and location used
    ''' for centring are final.
    ''' </summary>
    Private Sub form_Load(ByVal sender As Form, ByVal e As System.EventArgs) Handles MyBase.Shown
        CenterInParent(centerForm, Me)
        TextBox_1.Focus()
        TextBox_1.SelectAll()
    End Sub

    Public Sub CenterInParent(ByVal parent As Form, ByVal child As Form)
        Dim Parent_X As Integer
        Dim Parent_Y As Integer
        Dim Child_X As Integer
        Dim Child_Y As Integer

        ' The halves are Double and are rounded when stored as Integer. For example, a parent at
        ' X=100 with width 800 and a child with width 300 gives 100+400-150 = 350.
        Parent_X = parent.Location.X + parent.DesktopBounds.Width / 2
        Parent_Y = parent.Location.Y + parent.DesktopBounds.Height / 2
        Child_X = child.DesktopBounds.Width / 2
        Child_Y = child.DesktopBounds.Height / 2

        Parent_X -= Child_X
        Parent_Y -= Child_Y
        ' This positions Me rather than child, so child supplies only its size.
        Me.Location = New System.Drawing.Point(Parent_X, Parent_Y)

    End Sub
    Private Sub _btnOK_Click(sender As System.Object, e As System.EventArgs) Handles _btnOK.Click
        enterClicked = True
        Try
            Dim submittedValues() As Integer

            ' Parse throws if a box has changed since OK was enabled; the Catch clears
            ' enterClicked and leaves the dialog open.
            submittedValues = {Integer.Parse(TextBox_1.Text), Integer.Parse(TextBox_2.Text), Integer.Parse(TextBox_3.Text), Integer.Parse(TextBox_4.Text)}

            ' And does not short-circuit, so all four pairs are compared. When nothing changed, no
            ' write happens, but the result is still OK.
            If par.Value(0) = submittedValues(0) And par.Value(1) = submittedValues(1) And par.Value(2) = submittedValues(2) _
                    And par.Value(3) = submittedValues(3) Then
            Else
                WriteRegister(par, submittedValues, False)
            End If
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            enterClicked = False
        End Try


    End Sub
    Private Sub _btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles _btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each entry is prefixed with its zero-based position, so the second entry appears as "1: "
    ''' followed by its text.
    ''' </summary>
    Private Sub PopulateEnumComboBox(ByVal CurrentComboBox As ComboBox, ByVal EnumKey As Integer)
        Dim EnumList() As String = GetEnumList(EnumKey)

        For Index As Integer = 0 To EnumList.Length - 1
            CurrentComboBox.Items.Add(CStr(Index) & ": " & EnumList(Index))
        Next Index

    End Sub

    ''' <summary>
    ''' Load runs before Shown, so the redirected case closes before any centring or focus happens.
    ''' </summary>
    Private Sub form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If closeOnLoad Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clicking away from the dialog counts as Cancel unless OK is already being processed.
    ''' </summary>
    Private Sub Form_lostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If (Not enterClicked) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub TextBox_1_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles TextBox_1.TextChanged
        Dim value As String
        Dim temp As Integer
        value = sender.Text
        valid1 = False

        ' Non-numeric text falls through with the flag false. IsNumeric accepts a trailing dot, so
        ' "192." reaches the next branch, which strips the dot and writes "192" back. Writing it
        ' back fires this handler again, and the box is checked as a plain number before focus
        ' moves to the next box.
        If Not IsNumeric(value) Then
        ElseIf value.Contains(".") Then
            value = value.Replace(".", "")
            If Integer.TryParse(value, temp) Then
                ' A value out of range, such as "300.", keeps its dot and stays red, and focus
                ' does not move.
                If (temp >= 0 And temp <= 255) Then
                    valid1 = True
                    sender.Text = value
                    TextBox_2.Focus()
                    TextBox_2.SelectAll()
                End If
            End If
        ElseIf Integer.TryParse(value, temp) Then
            If (temp >= 0 And temp <= 255) Then
                valid1 = True
            End If
        End If

        If Not valid1 Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If
        enableWrite()
    End Sub

    ''' <summary>
    ''' Follows the same rules as box 1, except that a typed dot moves focus to box 3.
    ''' </summary>
    Private Sub TextBox_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_2.TextChanged
        Dim value As String
        Dim temp As Integer
        value = sender.Text
        valid2 = False

        If Not IsNumeric(value) Then
        ElseIf value.Contains(".") Then
            value = value.Replace(".", "")
            If Integer.TryParse(value, temp) Then
                If (temp >= 0 And temp <= 255) Then
                    valid2 = True
                    sender.Text = value
                    TextBox_3.Focus()
                    TextBox_3.SelectAll()
                End If
            End If
        ElseIf Integer.TryParse(value, temp) Then
            If (temp >= 0 And temp <= 255) Then
                valid2 = True
            End If
        End If

        If Not valid2 Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If


        enableWrite()
    End Sub

    ''' <summary>
    ''' Follows the same rules as box 1, except that a typed dot moves focus to box 4.
    ''' </summary>
    Private Sub TextBox_3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_3.TextChanged
        Dim value As String
        Dim temp As Integer
        value = sender.Text
        valid3 = False

        If Not IsNumeric(value) Then
        ElseIf value.Contains(".") Then
            value = value.Replace(".", "")
            If Integer.TryParse(value, temp) Then
                If (temp >= 0 And temp <= 255) Then
                    valid3 = True
                    sender.Text = value
                    TextBox_4.Focus()
                    TextBox_4.SelectAll()
                End If
            End If
        ElseIf Integer.TryParse(value, temp) Then
            If (temp >= 0 And temp <= 255) Then
                valid3 = True
            End If
        End If

        If Not valid3 Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    Private Sub TextBox_4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_4.TextChanged
        Dim value As String
        Dim temp As Integer
        value = sender.Text
        valid4 = False

        ' The last box has no dot branch, so "10." fails TryParse and stays red.
        If Not IsNumeric(value) Then
        ElseIf Integer.TryParse(value, temp) Then
            If (temp >= 0 And temp <= 255) Then
                valid4 = True
            End If
        End If
        If Not valid4 Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    ''' <summary>
    ''' OK is enabled only while all four boxes are valid.
    ''' </summary>
    Private Sub enableWrite()
        If valid1 And valid2 And valid3 And valid4 Then
            _btnOK.Enabled = True
        Else
            _btnOK.Enabled = False
        End If

    End Sub
End Class
