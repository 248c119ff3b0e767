' Edits a two-point analog scaling held in four consecutive registers of a tag: a first
' percent/value pair and a second percent/value pair, each stored as an integer in tenths. The
' constructor loads the tag's values into four text boxes. When the tag does not hold exactly four
' values, it opens the general write form instead and marks this one to close on load. Each text
' box's change handler range-checks its entry, records a validity flag and recolors the box, then
' checkValues enables OK and redraws the point and slope labels. OK converts the entries back to
' tenths and writes them only if they differ from the tag's current values.
Imports MBLink
Imports System.Math

Public Class FormWrite_AnalogScale
    ' classwide variables
    Dim par As Tag
    Dim lock As String = ""
    ''' <summary>
    ''' Unit suffix appended to the point and slope labels.
    ''' </summary>
    Dim unit As String = ""
    ''' <summary>
    ''' One flag per text box, set by its TextChanged handler; checkValues enables OK only when all
    ''' four are true.
    ''' </summary>
    Dim valid1 As Boolean = False
    Dim valid2 As Boolean = False
    Dim valid3 As Boolean = False
    Dim valid4 As Boolean = False
    Dim value1 As Double
    Dim value2 As Double
    Dim value3 As Double
    Dim value4 As Double


    Dim interfaceForm As FormInterface = Nothing
    Dim centerForm As Form
    ''' <summary>
    ''' Set when OK is pressed so the Deactivate handler does not turn the close into a Cancel;
    ''' cleared again if the entries fail to convert.
    ''' </summary>
    Dim enterClicked As Boolean = False
    ''' <summary>
    ''' True until the form is first shown, so text set in the constructor does not trigger
    ''' checkValues from the first three handlers.
    ''' </summary>
    Dim opening As Boolean = True
    ''' <summary>
    ''' Set when the tag does not have four values and the general write form was opened instead;
    ''' the Load handler then closes this form.
    ''' </summary>
    Dim closeOnLoad As Boolean = False

    ''' <summary>
    ''' Accepted ranges, inclusive: percent entries between processMin and processMax, signal
    ''' entries between valueMin and valueMax, matching the range caption.
    ''' </summary>
    Dim processMin As Double = -100.0
    Dim processMax As Double = 100.0
    Dim valueMin As Double = -10.0
    Dim valueMax As Double = 20.0

    Sub New(ByVal Parameter As bcViewItem, ByVal parent As Form, ByVal mainForm As FormInterface)
        InitializeComponent()
        centerForm = parent
        interfaceForm = mainForm
        par = Parameter.Tag
        lock = Parameter.lock
        unit = Parameter.unit

        ' The tag name is parsed as the first register number, so a name of 100 shows Registers:
        ' 100 – 103; a non-numeric name throws here, outside the Try.
        Dim registerStart As Integer = Integer.Parse(par.Name)
        _register.Text = "Registers: " & registerStart & " – " & (registerStart + 3)

        If Parameter.SubItems.Count > 1 Then
            _description.Text = Parameter.SubItems(1).Text
        Else
            _description.Text = ""
        End If

        _range.Text = "Range: ±100.0% ,   -10.0 – 20.0 V or mA"

        Try
            ' Registers hold tenths, so a raw 1000 displays as 100.0 and a raw -25 as -2.5.
            If par.Length() = 4 Then
                TextBox_percent1.Text = FormatNumber(par.Value(0) / 10, 1)
                TextBox_value1.Text = FormatNumber(par.Value(1) / 10, 1)
                TextBox_percent2.Text = FormatNumber(par.Value(2) / 10, 1)
                TextBox_value2.Text = FormatNumber(par.Value(3) / 10, 1)
            Else
                Dim Scale As New FormWrite(Parameter, parent, mainForm)
                Scale.Show()
                closeOnLoad = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on Shown, which follows Load, so the form is placed over its parent and the first
    ''' percent box focused before checkValues is switched on for later edits.
    ''' </summary>
    Private Sub form_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles MyBase.Shown
        CenterInParent(centerForm, Me)
        TextBox_percent1.Focus()
        TextBox_percent1.SelectAll()
        opening = False
    End Sub

    Public Sub CenterInParent(ByVal parent As Form, ByVal child As Form)

        ' Parent centre is its location plus half its size; subtracting half this form's size
        ' centres it, with the Double results of / rounded into Integer.
        Dim x As Integer = parent.Location.X + (parent.DesktopBounds.Width / 2)
        Dim y As Integer = parent.Location.Y + (parent.DesktopBounds.Height / 2)
        Dim childX As Integer = child.DesktopBounds.Width / 2
        Dim childY As Integer = child.DesktopBounds.Height / 2

        Me.Location = New System.Drawing.Point(x - childX, y - childY)

    End Sub

    Private Sub _btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnOK.Click
        Dim registers() As Integer
        enterClicked = True

        Try


            Dim inputArray(3) As Integer
            ' Each entry is multiplied by 10 back into tenths, so 12.5 becomes 125; an entry with
            ' more than one decimal gives a fraction that Integer.Parse rejects, landing in the
            ' Catch and leaving the form open.
            inputArray(0) = Integer.Parse(TextBox_percent1.Text * 10)
            inputArray(1) = Integer.Parse(TextBox_value1.Text * 10)
            inputArray(2) = Integer.Parse(TextBox_percent2.Text * 10)
            inputArray(3) = Integer.Parse(TextBox_value2.Text * 10)
            registers = inputArray

            ' The write is skipped when all four match the tag's current values, but the dialog
            ' still closes with OK.
            If par.Value(0) = registers(0) And par.Value(1) = registers(1) And par.Value(2) = registers(2) And par.Value(3) = registers(3) Then

            Else
                WriteRegister(par, registers, False)
            End If


            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Clearing the flag lets a later loss of focus cancel the dialog as usual.
            enterClicked = False
        End Try

    End Sub

    Private Sub _btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills a combo box with the strings for an enum key, each prefixed with its zero-based index,
    ''' so the first string appears after 0: and the next after 1:.
    ''' </summary>
    Private Sub PopulateEnumComboBox(ByVal CurrentComboBox As ComboBox, ByVal EnumKey As Integer)

        Dim list() As String = GetEnumList(EnumKey)


        For i = 0 To list.Length - 1
            CurrentComboBox.Items.Add(i & ": " & list(i))

        Next

    End Sub

    ''' <summary>
    ''' Load fires before the form is displayed, so a form replaced by the general write form closes
    ''' without being seen.
    ''' </summary>
    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If closeOnLoad Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Any loss of focus counts as Cancel unless OK was pressed, so clicking elsewhere closes the
    ''' dialog.
    ''' </summary>
    Private Sub Form_lostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If enterClicked Then

        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub TextBox_1_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles TextBox_percent1.TextChanged
        Dim enteredText As String = sender.Text
        Dim isValid As Boolean = False
        ' An empty box is invalid, as is a number outside processMin to processMax; both are shown
        ' in red.
        If enteredText = "" Then

        ElseIf IsNumeric(enteredText) Then
            Dim doubleValue As Double = Double.Parse(enteredText)
            If doubleValue >= processMin And doubleValue <= processMax Then
                isValid = True

            Else
            End If
        End If

        valid1 = isValid

        If isValid = False Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        If Not opening Then
            checkValues()
        End If

    End Sub

    ''' <summary>
    ''' Same checks as the first box, but against the signal range valueMin to valueMax, stored in
    ''' valid2.
    ''' </summary>
    Private Sub TextBox_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_value1.TextChanged
        Dim enteredText As String = sender.Text
        Dim isValid As Boolean = False
        If enteredText = "" Then

        ElseIf IsNumeric(enteredText) Then
            Dim doubleValue As Double = Double.Parse(enteredText)
            If doubleValue >= valueMin And doubleValue <= valueMax Then
                isValid = True

            Else
            End If
        End If
        valid2 = isValid

        If isValid = False Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        If Not opening Then
            checkValues()
        End If

    End Sub

    ''' <summary>
    ''' Second percent entry, checked against the percent range and stored in valid3.
    ''' </summary>
    Private Sub TextBox_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_percent2.TextChanged
        Dim enteredText As String = sender.Text
        Dim isValid As Boolean = False
        If enteredText = "" Then

        ElseIf IsNumeric(enteredText) Then
            Dim doubleValue As Double = Double.Parse(enteredText)
            If doubleValue >= processMin And doubleValue <= processMax Then
                isValid = True

            Else
            End If
        End If
        valid3 = isValid

        If isValid = False Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        If Not opening Then
            checkValues()
        End If

    End Sub

    Private Sub TextBox_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_value2.TextChanged
        Dim enteredText As String = sender.Text
        Dim isValid As Boolean = False
        If enteredText = "" Then

        ElseIf IsNumeric(enteredText) Then
            Dim doubleValue As Double = Double.Parse(enteredText)
            If doubleValue >= valueMin And doubleValue <= valueMax Then
                isValid = True

            Else
            End If
        End If
        valid4 = isValid

        If isValid = False Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If


        ' Unlike the other three handlers, this one calls checkValues even while opening; the
        ' constructor fills this box last, so the labels and OK button are set once all four flags
        ' are known.
        checkValues()
    End Sub

    ''' <summary>
    ''' Enables OK only when all four entries are valid, then refreshes whichever point labels and
    ''' slope text the valid entries allow.
    ''' </summary>
    Private Sub checkValues()

        If valid1 And valid2 And valid3 And valid4 Then
            _btnOK.Enabled = True
        Else
            _btnOK.Enabled = False
        End If

        Dim p1present As Boolean
        Dim p2present As Boolean
        Dim sameY As Boolean
        Dim sameX As Boolean
        ' Locals stay 0 for any invalid entry; each is only compared below when its matching flags
        ' are set.
        Dim value1 As Double
        Dim value2 As Double
        Dim value3 As Double
        Dim value4 As Double

        If valid1 Then
            value1 = Double.Parse(TextBox_percent1.Text)
        End If

        If valid2 Then
            value2 = Double.Parse(TextBox_value1.Text)
        End If


        If valid3 Then
            value3 = Double.Parse(TextBox_percent2.Text)
        End If

        If valid4 Then
            value4 = Double.Parse(TextBox_value2.Text)
        End If

        p1present = (valid1 And valid2)
        p2present = (valid3 And valid4)
        sameX = (valid1 And valid3)
        sameY = (valid2 And valid4)

        Dim percentDifference As Double
        Dim valueDifference As Double

        If p1present Then
            lblPoint1.Text = value1 & "% at " & value2 & unit
        End If

        If p2present Then
            lblPoint2.Text = value3 & "% at " & value4 & unit
        End If

        ' Equal signal values would divide by zero, so the slope is reported as undefined; equal
        ' percents give a flat line shown as a constant percent.
        If sameY And value2 = value4 Then
            lblSlope.Text = "Undefined Slope"
        ElseIf sameX And value1 = value3 Then
            lblSlope.Text = "Always " & value1 & "%"
        ElseIf sameY And sameX Then
            percentDifference = value3 - value1
            valueDifference = value4 - value2
            Dim slope As Double = percentDifference / valueDifference
            lblSlope.Text = slope & " % per " & unit
        End If


    End Sub

End Class
