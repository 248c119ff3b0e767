' Turns raw tag values into display text for list view sub-items, and adds helpers for time
' conversion, binary formatting and choosing a write dialog. Each tag handler returns at once
' while programClosing is set. It reads its target sub-items from th.UIObjects, acts only when the
' tag's QualityCode is 192, and sends its output through changeText and changeBackColor. Any
' exception is swallowed, so a bad value leaves the cell unchanged. The hours handler and the
' minutes/seconds handler share one cell of colon-separated parts, and each rewrites only its own
' part. createWriteForm picks the dialog class from the item's bcFunction string.
Imports MBLink

Partial Module Module_UI

    'Tied to each object. Keeps track of every bit coded to the system
    Public Sub TagCodeChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            ' Slot 1 shows the numeric code and slot 0 shows its name. Values above 32768 are
            ' faults with 32768 added, so 32773 shows code 5, the fault name and a pink row.
            ' Exactly 32768 goes to the event branch, and zero or negative values change nothing.
            Dim viFlagCode As bcViewSubItem = th.UIObjects(1)
            Dim viCode As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                If th.tag.Value > 32768 Then
                    Dim val As Integer = th.tag.Value - 32768
                    changeText(viFlagCode.listView, viFlagCode, val)
                    changeText(viCode.listView, viCode, GetFaultName(val))
                    changeBackColor(viCode.listView, viCode, Color.LightPink)

                ElseIf th.tag.Value > 0 Then
                    changeText(viFlagCode.listView, viFlagCode, th.tag.Value)
                    changeText(viCode.listView, viCode, GetEventString(th.tag.Value))
                    ' Only a pink cell is reset to white, so a cell colored some other way keeps
                    ' that color.
                    If viCode.BackColor = Color.LightPink Then changeBackColor(viCode.listView, viCode, Color.White)
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    'Updates fault name and code
    Public Sub tagFaultCodeChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            Dim viFlag As bcViewSubItem = th.UIObjects(1)
            If th.tag.QualityCode = 192 Then
                ' Unlike TagCodeChanged, no 32768 offset is removed; the raw value is looked up as
                ' a fault name.
                changeText(vi.listView, vi, GetFaultName(th.tag.Value))
                changeText(viFlag.listView, viFlag, th.tag.Value)
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Legacy fault log: its row has no Code column, so the Fault column shows name and code
    Public Sub updateFaults(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                ' The name and code share one cell, so a value of 12 shows as the name followed by
                ' " (12)".
                changeText(vi.listView, vi, GetFaultName(th.tag.Value) & " (" & th.tag.Value & ")")
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagSystemStateChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                changeText(vi.listView, vi, GetSystemState(th.tag.Value))
            End If

        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagCurrentChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                changeText(vi.listView, vi, th.tag.Value & " Amps")
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagVoltageChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                changeText(vi.listView, vi, th.tag.Value & " Volts")
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagkWChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                changeText(vi.listView, vi, th.tag.Value & " kW")
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Updates Period
    Public Sub TagPeriodChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                Dim val As Integer
                ' A zero period shows "0 Hz" instead of dividing by zero.
                If th.tag.Value = 0 Then
                    val = 0
                Else
                    Dim tempVal As Double = th.tag.Value
                    ' Treats the value as a period in microseconds and inverts it to hertz.
                    ' Scaling by 100, rounding to an integer and then dividing by 100 keeps two
                    ' decimals. For example, 16667 gives 59.9988, then 5999.88, which rounds to
                    ' 6000 and shows "60 Hz".
                    tempVal = 1 / tempVal * 1000 * 1000
                    tempVal = tempVal * 100
                    val = Convert.ToInt32(Convert.ToDecimal(tempVal))
                End If
                changeText(vi.listView, vi, val / 100 & " Hz")
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagSlipChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                ' The value is in tenths of a percent, so 25 shows "2.5 %".
                changeText(vi.listView, vi, th.tag.Value / 10 & " %")
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Updates time
    Public Sub TagTimeChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                Dim format As String = getDateTimeFormat()
                ' A negative value cannot convert to UInt32, so the catch drops that update.
                Dim val As UInt32 = CType(th.tag.Value, UInt32)
                Dim CurrentDateTime As DateTime = timeCodetoDateAndTime(val)
                changeText(vi.listView, vi, CurrentDateTime.ToString(format))
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Updates Hours
    Public Sub TagHoursChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            ' Seeds an empty cell with three colon parts so the Split below always has indexes 0
            ' to 2 to rewrite.
            If vi.Text = "" Then changeText(vi.listView, vi, "00:00:0.0")
            If th.tag.QualityCode = 192 Then
                Dim hours() As String = Split(th.UIObjects(0).text, ":")
                Dim val As Integer = CInt(th.tag.Value)
                If val > 23 Then
                    ' Whole hours become days plus the remaining hours, so 50 shows "2 days, 2".
                    ' The minute and second parts already in the cell are kept.
                    hours(0) = val \ 24 & " days, " & val Mod 24 & ""
                Else
                    hours(0) = "0" & " days, " & val & ""
                End If
                changeText(vi.listView, vi, hours(0) & ":" & hours(1) & ":" & hours(2))
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Updates minutes and seconds
    Public Sub TagMinuteSecondsChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If vi.Text = "" Then changeText(vi.listView, vi, "00:00:0.0")
            If th.tag.QualityCode = 192 Then
                Dim timeMinutes As Integer
                Dim timeSeconds As Integer
                Dim timeTenths As Integer
                Dim hours() As String = Split(vi.Text, ":")
                ' The value counts tenths of a second. For 754, minutes are Fix(754/600) = 1,
                ' seconds are Fix(154/10) = 15 and tenths are 4, so the last two parts become "1"
                ' and "15.4". The day/hour part is left as it was.
                timeMinutes = Fix(th.tag.Value / 600)
                timeSeconds = Fix((th.tag.Value - (timeMinutes * 600)) / 10)
                timeTenths = th.tag.Value - (timeMinutes * 600) - (timeSeconds * 10)
                hours(1) = "" & timeMinutes & ""
                hours(2) = "" & timeSeconds & "." & timeTenths
                changeText(vi.listView, vi, hours(0) & ":" & hours(1) & ":" & hours(2))
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TagClassChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                changeText(vi.listView, vi, th.tag.Value)
            End If

        Catch ex As Exception

        End Try

    End Sub
    'Updates Ground Fault
    Public Sub tagGroundFaultChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Return
        Try
            Dim vi As bcViewSubItem = th.UIObjects(0)
            If th.tag.QualityCode = 192 Then
                ' The value is in tenths of an amp, so 37 shows "3.7 Amps".
                changeText(vi.listView, vi, (th.tag.Value / 10) & " Amps")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The value is a count of seconds from midnight at the start of startYear. The default of 1970
    ''' gives Unix-style times, and createWriteForm also uses 1972 for its "72" variants.
    ''' </summary>
    Public Function timeCodetoDateAndTime(ByVal value As UInt32, Optional ByVal startYear As Integer = 1970) As DateTime
        Dim ReturnDate As New DateTime(startYear, 1, 1, 0, 0, 0)
        ReturnDate = ReturnDate.AddSeconds(value)
        Return ReturnDate
    End Function

    Private Function getMainForm(ByVal sender As Tag) As Form
        ' Climbs the Parent chain from the tag's list view to the outermost control and returns it
        ' as the form.
        Dim tempcontrol As Control = sender.MyObject.UIObjects(0).listView
        While (Not tempcontrol.Parent Is Nothing)
            tempcontrol = tempcontrol.Parent
        End While
        Return tempcontrol
    End Function

    Public Function createWriteForm(Parameter As bcViewItem, parent As Form, mainForm As FormInterface) As Form
        ' ToUpper makes the match case-insensitive. An empty function name gets the plain write
        ' form, and any unlisted name returns Nothing, so callers must handle a missing form.
        Select Case Parameter.bcFunction.ToUpper()
            Case ""
                Return New FormWrite(Parameter, parent, mainForm)
            Case "BCTIMEONLY", "BCDATEONLY"
                Return New FormWrite_MXDate(Parameter, 1970, parent, mainForm)
            Case "BCTIMEONLY72", "BCDATEONLY72"
                Return New FormWrite_MXDate(Parameter, 1972, parent, mainForm)
            Case "IPADDRESS"
                Return New FormWrite_IP(Parameter, parent, mainForm)
            Case "BCANALOGSCALE"
                Return New FormWrite_AnalogScale(Parameter, parent, mainForm)
            Case Else
                Return Nothing

        End Select

    End Function

    Public Function formatbinary(ByVal raw As String, bits As Integer) As String
        ' Left-pads with zeros up to the requested width, so "101" with 16 bits becomes sixteen
        ' digits ending in 101.
        While raw.Length < bits
            raw = "0" + raw
        End While
        ' For 16 bits, a longer string keeps only its low 16 digits. A 32-bit string longer than
        ' 32 is not trimmed.
        If raw.Length > 16 And bits = 16 Then
            raw = raw.Substring(raw.Length - 16)
        End If
        If bits = 32 Then
            ' Spaces are inserted at descending positions so that each insert leaves the earlier
            ' indexes unshifted. This groups the digits in fours, for example "0000 0000 0000
            ' 0101" for 16 bits.
            raw = raw.Insert(28, " ")
            raw = raw.Insert(24, " ")
            raw = raw.Insert(20, " ")
            raw = raw.Insert(16, " ")
        End If
        raw = raw.Insert(12, " ")
        raw = raw.Insert(8, " ")
        raw = raw.Insert(4, " ")

        Return raw
    End Function

End Module
