' Lets the user view and set a date-time parameter that is stored as a count of seconds since 1
' January of a given epoch year. The constructor turns the stored count into six day/month/year
' and hour/minute/second text boxes. Each box's TextChanged handler sets its valid flag, and
' enableWrite only enables OK once all six flags are true. OK or Import converts a date back to
' seconds, checks the lock code, and writes through WriteRegister. After the form is shown, a
' background worker refreshes the parameter and PC clock labels once a second until FormClosed
' clears the open flag.
Option Explicit On
Imports INGEAR.Services.APL
Imports MBLink

Public Class FormWrite_MXDate

    Private par As Tag
    ''' <summary>
    ''' Lock code copied from the view item: "" or "0" means unrestricted, "2" always refuses a
    ''' write, and "1" refuses while the interface form reports a run.
    ''' </summary>
    Private lock As String = ""
    ''' <summary>
    ''' Base year of the stored seconds count. It is used both to read and to write, so both
    ''' directions agree on the same epoch.
    ''' </summary>
    Private epochYear As Integer = 1970
    ''' <summary>
    ''' One flag per text box, set by that box's TextChanged handler and read together by
    ''' enableWrite.
    ''' </summary>
    Private validHour As Boolean = False
    Private validMinute As Boolean = False
    Private validSecond As Boolean = False
    Private validDay As Boolean = False
    Private validMonth As Boolean = False
    Private validYear As Boolean = False
    Private interfaceForm As FormInterface = Nothing
    Private centerForm As Form
    ''' <summary>
    ''' Set at the start of an OK click so that the Deactivate caused by its own message boxes does
    ''' not cancel and close the form.
    ''' </summary>
    Private enterClicked As Boolean = False
    ''' <summary>
    ''' Keeps the clock worker's loop running; it becomes True when the form is shown and False when
    ''' it is closed.
    ''' </summary>
    Private open As Boolean = False

    Public Sub New(ByVal Parameter As bcViewItem, ByVal startYear As Integer, ByVal parent As Form, ByVal mainForm As FormInterface)

        ' This call is required by the designer.
        InitializeComponent()

        'Center to Parent
        centerForm = parent
        interfaceForm = mainForm

        ' Add any initialization after the InitializeComponent() call.
        par = Parameter.Tag
        lock = Parameter.lock
        epochYear = startYear

        Try

            If Not par.Value Is Nothing Then

                ' Example with epochYear 1970: a value of 86400 gives 2 January 1970 00:00:00.
                Dim epochSeconds As UInteger = CType(par.Value, UInteger)
                Dim epoch As New DateTime(epochYear, 1, 1, 0, 0, 0)

                Dim readClock As DateTime = epoch.AddSeconds(epochSeconds)

                ' Setting these texts fires each box's TextChanged handler, so the valid flags are
                ' already set before the form appears.
                TextBox_Day.Text = readClock.Day
                TextBox_Month.Text = readClock.Month
                TextBox_Year.Text = readClock.Year

                TextBox_Hour.Text = readClock.Hour
                TextBox_Minute.Text = readClock.Minute
                TextBox_Second.Text = readClock.Second

                Dim timeFormat As String = getDateTimeFormat()
                Me.Label_ParamTime.Text = readClock.ToString(timeFormat)
                Me.Label_PCTime.Text = Now.ToString(timeFormat)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on Shown, not on Load. OK starts disabled and stays so until enableWrite sees all six
    ''' fields valid, which then happens on the next edit.
    ''' </summary>
    Private Sub form_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.CenterInParent(centerForm, Me)
        _btnOK.Enabled = False
        open = True
        BackgroundWorker_clock.RunWorkerAsync()
    End Sub

    Public Sub CenterInParent(ByVal parent As Form, ByVal child As Form)
        Dim x, y, w, h As Integer
        ' Finds the parent's centre, then subtracts half the child's size. Example: a parent at
        ' (100,50) sized 800x600 has its centre at (500,350), and a 300x200 child then goes to
        ' (350,250).
        x = parent.Location.X + (parent.DesktopBounds.Width / 2)
        y = parent.Location.Y + (parent.DesktopBounds.Height / 2)
        w = child.DesktopBounds.Width / 2
        h = child.DesktopBounds.Height / 2
        x = x - w
        y = y - h
        ' Always moves this form; the child argument only supplies the size.
        Me.Location = New System.Drawing.Point(x, y)
    End Sub

    Private Sub _btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnOK.Click

        ' Set before parsing, because the message box below deactivates this form and would
        ' otherwise trigger the cancel in Form_lostFocus.
        enterClicked = True

        Dim newClockSeconds As UInteger

        Try
            Dim newDay As Integer
            Dim newMonth As Integer
            Dim newYear As Integer
            Dim newHour As Integer
            Dim newMinute As Integer
            Dim newSecond As Integer

            newYear = Integer.Parse(TextBox_Year.Text)
            ' A two-digit year is taken as 20xx, so "25" becomes 2025. This matches the 0–99 range
            ' accepted by the year validator.
            If newYear < 100 Then newYear = newYear + 2000
            newMonth = Integer.Parse(TextBox_Month.Text)
            newDay = Integer.Parse(TextBox_Day.Text)
            newHour = Integer.Parse(TextBox_Hour.Text)
            newMinute = Integer.Parse(TextBox_Minute.Text)
            newSecond = Integer.Parse(TextBox_Second.Text)

            ' Day validation accepts 29 for February in any year. For a non-leap year this
            ' constructor throws, and the click ends with no write and a message.
            Dim newDate As New DateTime(newYear, newMonth, newDay, newHour, newMinute, newSecond)
            Dim epoch As New DateTime(epochYear, 1, 1, 0, 0, 0)

            ' TotalSeconds is a Double, and assigning it to UInteger converts it. A date earlier
            ' than the epoch gives a negative value, which fails the conversion and lands in the
            ' Catch below.
            newClockSeconds = newDate.Subtract(epoch).TotalSeconds

        Catch ex As Exception
            MsgBox("The date entered is not valid.", MsgBoxStyle.Exclamation, "Invalid Date")
            ' Cleared so that later deactivation of the form cancels it again.
            enterClicked = False
            Exit Sub
        End Try

        ' Lock values other than the four tested here fall through and the write goes ahead. For
        ' "1" with no interface form, the run check is skipped.
        If lock = "" Or lock = "0" Then
            'Do Nothing
        ElseIf lock = "2" Then
            MsgBox("This parameter cannot be changed.", MsgBoxStyle.OkOnly, "Internal Use Only")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub

        ElseIf lock = "1" Then
            If Not interfaceForm Is Nothing Then
                If interfaceForm.runningFwd Or interfaceForm.runningRev Then
                    MsgBox("This parameter cannot be changed while running.", MsgBoxStyle.OkOnly, "Locked During Run")
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If

        ' The write only happens after parsing has succeeded and the lock checks have passed.
        WriteRegister(par, newClockSeconds, False)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub

    Private Sub _btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills a combo box with "index: name" entries. A list {"Off","On"} gives "0: Off" and "1:
    ''' On".
    ''' </summary>
    Private Sub PopulateEnumComboBox(ByVal CurrentComboBox As ComboBox, ByVal EnumKey As Integer)

        Dim EnumList() As String = GetEnumList(EnumKey)

        For i As Integer = 0 To (EnumList.Length - 1) Step 1
            CurrentComboBox.Items.Add(i.ToString & ": " & EnumList(i))
        Next

    End Sub

    Private Sub form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form_lostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate

        ' Any loss of focus outside an OK click closes the dialog as Cancel.
        If enterClicked Then
            'Ignore this deactivate because the Enter button was clicked. If allowed, this could lose the value typed into the textbox.
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub TextBox_Hour_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles TextBox_Hour.TextChanged
        Dim currentText As String = sender.Text
        Dim newValue As Integer
        Dim validTime As Boolean = False

        If Not Integer.TryParse(currentText, newValue) Then
            'Not a valid integer number
        Else
            ' Hours 0–23 are valid; any other number or non-integer text turns the box red.
            If newValue >= 0 And newValue <= 23 Then
                validTime = True
            Else
                'Invalid number for an hour
            End If
        End If

        validHour = validTime
        If Not validTime Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    Private Sub TextBox_Minute_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Minute.TextChanged
        Dim currentText As String = sender.text
        Dim newValue As Integer
        Dim validTime As Boolean = False

        If Not Integer.TryParse(currentText, newValue) Then
            'Not a valid integer number
        Else
            If newValue >= 0 And newValue <= 59 Then
                validTime = True
            Else
                'Invalid number for a minute
            End If
        End If

        validMinute = validTime
        If Not validTime Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    Private Sub TextBox_Second_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Second.TextChanged
        Dim currentText As String = sender.text
        Dim newValue As Integer
        Dim validTime As Boolean = False

        If Not Integer.TryParse(currentText, newValue) Then
            'Not a valid integer number
        Else
            If newValue >= 0 And newValue <= 59 Then
                validTime = True
            Else
                'Invalid number for a second
            End If
        End If

        validSecond = validTime
        If Not validTime Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    ''' <summary>
    ''' Handles both Day and Month changes, so changing the month rechecks the day against the new
    ''' month's length.
    ''' </summary>
    Private Sub TextBox_Day_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Day.TextChanged, TextBox_Month.TextChanged

        Dim dayText As String
        Dim currentText As String = TextBox_Month.Text
        Dim newValue As Integer
        Dim validTime As Boolean = False

        If Not Integer.TryParse(currentText, newValue) Then
            'Not a valid integer number
        Else
            If newValue >= 1 And newValue <= 12 Then
                validTime = True
            Else
                'Invalid number for a month
            End If
        End If

        validMonth = validTime
        If Not validTime Then
            TextBox_Month.ForeColor = Color.Red
        Else
            TextBox_Month.ForeColor = Color.Black
        End If

        'validDay
        dayText = TextBox_Day.Text
        validTime = False
        ' The day is only judged once the month is valid; otherwise the day is marked invalid as
        ' well.
        If Not validMonth Then
            'Invalid Month First
        Else
            If Not Integer.TryParse(dayText, newValue) Then
                'Not a valid number
            Else

                Dim daysInMonth As Integer = 31

                ' Chooses the month length from the month text: 30 for April, June, September and
                ' November, 29 for February, and 31 otherwise. Example: month 2 with day 30 turns
                ' the day red.
                Select Case currentText
                    Case 4, 6, 9, 11
                        daysInMonth = 30
                    Case 2
                        daysInMonth = 29
                End Select

                If newValue >= 1 And newValue <= daysInMonth Then
                    validTime = True
                Else
                    'Invalid number for a Day
                End If
            End If
        End If

        validDay = validTime
        If Not validTime Then
            TextBox_Day.ForeColor = Color.Red
        Else
            TextBox_Day.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    Private Sub TextBox_Year_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Year.TextChanged
        Dim currentText As String = sender.text
        Dim newValue As Integer
        Dim validTime As Boolean = False

        If Not Integer.TryParse(currentText, newValue) Then
            'Not a valid integer number
        Else
            ' Accepts 0–99, which OK maps to 2000–2099, or 2000–2099 typed in full. Any other year
            ' is refused.
            If newValue >= 0 And newValue <= 99 Then
                validTime = True
            ElseIf newValue >= 2000 And newValue <= 2099 Then
                validTime = True
            Else
                'Invalid number for a year
            End If
        End If

        validYear = validTime
        If Not validTime Then
            sender.ForeColor = Color.Red
        Else
            sender.ForeColor = Color.Black
        End If

        enableWrite()
    End Sub

    Private Sub enableWrite()
        ' All six flags must be true. The AcceptButton assignment is only made once this is
        ' reached, after which Enter activates OK.
        If validHour And validMinute And validSecond And validMonth And validDay And validYear Then
            _btnOK.Enabled = True
            Me.AcceptButton = _btnOK
        Else
            _btnOK.Enabled = False
        End If
    End Sub

    Private Sub Button_import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_import.Click
        Try
            ' Uses the same lock rules as the OK button before replacing the parameter with the
            ' PC's current time.
            If lock = "" Or lock = "0" Then
                'Do Nothing
            ElseIf lock = "2" Then
                MsgBox("This parameter cannot be changed.", MsgBoxStyle.OkOnly, "Internal Use Only")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub

            ElseIf lock = "1" Then
                If Not interfaceForm Is Nothing Then
                    If interfaceForm.runningFwd Or interfaceForm.runningRev Then
                        MsgBox("This parameter cannot be changed while running.", MsgBoxStyle.OkOnly, "Locked During Run")
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If


            'Write a parameter for time
            Dim newClock As DateTime = Now
            Dim epoch As New DateTime(epochYear, 1, 1, 0, 0, 0)
            ' The same seconds-since-epoch conversion as OK, but using the PC clock instead of the
            ' text boxes.
            Dim newClockSeconds As UInteger = newClock.Subtract(epoch).TotalSeconds
            WriteRegister(par, newClockSeconds, False)
        Catch ex As Exception
            MsgBox("Failed to convert time from computer clock", MsgBoxStyle.Exclamation, "Import Failed")
        End Try

        ' Reached after a successful write and also after the conversion-failure message, so both
        ' paths close with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BackgroundWorker_clock_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_clock.DoWork
        Dim paramTimeString As String = ""
        Dim pcTimeString As String = ""

        'Obtain formatting options
        Dim timeFormat As String = getDateTimeFormat()

        While open
            ' Reads par.Value again on every pass, so the label follows updates made to the
            ' parameter elsewhere. A nonzero ErrorCode or a missing value reports -1 instead.
            If par.ErrorCode = 0 And Not par.Value Is Nothing Then

                'Convert from PLC Time
                Dim epochSeconds As UInteger = CType(par.Value, UInteger)
                Dim epoch As New DateTime(epochYear, 1, 1, 0, 0, 0)

                Dim readClock As DateTime = epoch.AddSeconds(epochSeconds)
                paramTimeString = readClock.ToString(timeFormat)

                'Convert from PC time and format
                Dim pcTime As DateTime = Now
                pcTimeString = pcTime.ToString(timeFormat)

                'Update
                BackgroundWorker_clock.ReportProgress(0, {paramTimeString, pcTimeString})
            Else
                BackgroundWorker_clock.ReportProgress(-1)
            End If

            ' Gives the loop its one-second refresh. Clearing open stops it after at most one more
            ' pass.
            Threading.Thread.Sleep(1000)
        End While
    End Sub

    Private Sub backGroundWorker_clock_Progress(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker_clock.ProgressChanged
        ' A -1 report leaves the labels showing their last values.
        If Not e.ProgressPercentage = -1 Then
            Dim strings As String() = e.UserState
            Me.Label_ParamTime.Text = strings(0)
            Me.Label_PCTime.Text = strings(1)
        End If
    End Sub

    Private Sub backGroundWorker_clock_Complete(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_clock.RunWorkerCompleted
        'Do nothing

    End Sub

    Private Sub form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Ends the clock worker's loop.
        open = False
    End Sub
End Class
