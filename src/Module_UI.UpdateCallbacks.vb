' Turns tag values into screen updates and works out two status answers. Each update routine takes
' a bcTagHolder and an optional EventArgs, reads the holder's tag value, and writes the result to
' the holder's UIObjects through changeText, changeVisible or changeBackColor. Some routines
' instead read module-level holders such as cmdFwd, cmdRev, mxSrcLocal and mxSrcRemote.
' MxControlSourceLocal decides local or remote control from the digital-input tags, and
' mxControlSourcePc turns that decision into a string. CheckControllerIP compares this machine's
' address with the configured one and stores a match in MyIP.
Imports System.Net

Partial Module Module_UI

    ''' <summary>
    ''' Matches the cell name exactly and case-sensitively, so "a1" or "D1" returns 0. Within each
    ''' letter, rows 1-8 and rows 9-16 each step by 72. For example, A1 is 42062 and A2 is 42062 +
    ''' 72 = 42134, while A9 starts a new run at 45200.
    ''' </summary>
    Private Function GetStartAddress(cell As String) As Integer
        Select Case cell
            Case "A1"
                Return 42062
            Case "A2"
                Return 42134
            Case "A3"
                Return 42206
            Case "A4"
                Return 42278
            Case "A5"
                Return 42350
            Case "A6"
                Return 42422
            Case "A7"
                Return 42494
            Case "A8"
                Return 42566
            Case "A9"
                Return 45200
            Case "A10"
                Return 45272
            Case "A11"
                Return 45344
            Case "A12"
                Return 45416
            Case "A13"
                Return 45488
            Case "A14"
                Return 45560
            Case "A15"
                Return 45632
            Case "A16"
                Return 45704
            Case "B1"
                Return 42638
            Case "B2"
                Return 42710
            Case "B3"
                Return 42782
            Case "B4"
                Return 42854
            Case "B5"
                Return 42926
            Case "B6"
                Return 42998
            Case "B7"
                Return 43070
            Case "B8"
                Return 43142
            Case "B9"
                Return 45776
            Case "B10"
                Return 45848
            Case "B11"
                Return 45920
            Case "B12"
                Return 45992
            Case "B13"
                Return 46064
            Case "B14"
                Return 46136
            Case "B15"
                Return 46208
            Case "B16"
                Return 46280
            Case "C1"
                Return 43214
            Case "C2"
                Return 43286
            Case "C3"
                Return 43358
            Case "C4"
                Return 43430
            Case "C5"
                Return 43502
            Case "C6"
                Return 43574
            Case "C7"
                Return 43646
            Case "C8"
                Return 43718
            Case "C9"
                Return 46352
            Case "C10"
                Return 46424
            Case "C11"
                Return 46496
            Case "C12"
                Return 46568
            Case "C13"
                Return 46640
            Case "C14"
                Return 46712
            Case "C15"
                Return 46784
            Case "C16"
                Return 46856
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Returns True only when a local address shares its first three parts with the configured IP
    ''' and all four Octet tags equal that address's four parts.
    ''' </summary>
    Public Function CheckControllerIP() As Boolean
        Try
            ' Passing an empty host name returns the addresses of the local machine.
            Dim properIP As IPAddress() = Dns.GetHostAddresses("")
            For i = 0 To (properIP.Length - 1)
                ' IPv6 link-local addresses are skipped, and any other address with no dots fails
                ' the four-part check below.
                If properIP(i).IsIPv6LinkLocal = False Then
                    Dim myiptemp As String = properIP(i).ToString
                    Dim separators As String() = myiptemp.Split(New Char() {"."c})

                    ' The configured IP is re-read for every address. If it has fewer than three
                    ' dot parts, the indexing throws and the catch returns False.
                    Dim settingsIP As String = getTCPSettings()(0)
                    Dim separators2 As String() = settingsIP.Split(New Char() {"."c})
                    Dim hasValidIP As Boolean = separators.Length = 4 AndAlso
                       (separators(0) = separators2(0) And
                       separators(1) = separators2(1) And
                       separators(2) = separators2(2))
                    ' The first address that passes ends the loop, so later addresses are never
                    ' compared with the Octet tags.
                    If hasValidIP Then
                        ' MyIP is set even when the Octet comparison then returns False.
                        MyIP = myiptemp
                        If Octet1.tag.Value = separators(0) And Octet2.tag.Value = separators(1) And Octet3.tag.Value = separators(2) And Octet4.tag.Value = separators(3) Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                End If
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Any digital input whose setting is 9 and whose status is off makes the source local at once.
    ''' If inputs are configured but all are on, the source is remote. Only when no input is
    ''' configured does mxCmdLocalRemote decide.
    ''' </summary>
    Private Function MxControlSourceLocal() As Boolean
        ' Only the part before the first "-" is compared, so "810023-x" counts as "810023". This
        ' call sits outside the Try, so an exception here reaches the caller.
        Dim trunkVersion As String = getTrunkVersion()
        Dim separators As String() = trunkVersion.Split(New Char() {"-"c})
        Dim trunkVersionInt As String = separators(0)

        Dim hasLocalDigitalInput As Boolean = False
        Try
            If mxDI1Setting.tag.Value = 9 Then 'Has digital input
                hasLocalDigitalInput = True
                If Not mxDI1Status.tag.Value Then 'Digital Input Off 
                    Return True
                End If
            End If
            If mxDI2Setting.tag.Value = 9 Then 'Has digital input
                hasLocalDigitalInput = True
                If Not mxDI2Status.tag.Value Then 'Digital Input Off 
                    Return True
                End If
            End If
            If mxDI3Setting.tag.Value = 9 Then 'Has digital input
                hasLocalDigitalInput = True
                If Not mxDI3Status.tag.Value Then 'Digital Input Off 
                    Return True
                End If
            End If
            ' Inputs 4 to 8 are checked only for trunk version 810023 on a device other than 1.
            ' Otherwise only inputs 1 to 3 count.
            If (trunkVersionInt.Equals("810023") And Not getDevice() = 1) Then
                If mxDI4Setting.tag.Value = 9 Then 'Has digital input
                    hasLocalDigitalInput = True
                    If Not mxDI4Status.tag.Value Then 'Digital Input Off 
                        Return True
                    End If
                End If
                If mxDI5Setting.tag.Value = 9 Then 'Has digital input
                    hasLocalDigitalInput = True
                    If Not mxDI5Status.tag.Value Then 'Digital Input Off 
                        Return True
                    End If
                End If
                If mxDI6Setting.tag.Value = 9 Then 'Has digital input
                    hasLocalDigitalInput = True
                    If Not mxDI6Status.tag.Value Then 'Digital Input Off 
                        Return True
                    End If
                End If
                If mxDI7Setting.tag.Value = 9 Then 'Has digital input
                    hasLocalDigitalInput = True
                    If Not mxDI7Status.tag.Value Then 'Digital Input Off 
                        Return True
                    End If
                End If
                If mxDI8Setting.tag.Value = 9 Then 'Has digital input
                    hasLocalDigitalInput = True
                    If Not mxDI8Status.tag.Value Then 'Digital Input Off 
                        Return True
                    End If
                End If
            End If
            If hasLocalDigitalInput Then
                Return False
            Else
                ' No local input is configured, so the command tag decides. A True value gives
                ' remote, and the negation returns False.
                Return Not mxCmdLocalRemote.tag.Value 'if true=control source is remote
            End If
        Catch ex As Exception
            ' Any failure while reading the tags is treated as local control.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Calls MxControlSourceLocal once and picks the matching holder. It returns "true" when that
    ''' holder's value is 2, and "Local" or "Remote" otherwise.
    ''' </summary>
    Public Function mxControlSourcePc() As String
        Dim lbl As bcTagHolder
        Dim txt As String = ""
        If MxControlSourceLocal() Then
            lbl = mxSrcLocal
            txt = "Local"
        Else
            lbl = mxSrcRemote
            txt = "Remote"
        End If
        If Not IsNothing(lbl.tag.Value) Then
            If lbl.tag.Value = 2 Then
                Return "true"
            End If
        End If
        Return txt
    End Function
    ''' <summary>
    ''' Every attached control takes the tag value converted with CBool. A conversion failure stops
    ''' the loop and is swallowed, so controls not yet reached keep their old state.
    ''' </summary>
    Private Sub updateVisible(th As bcTagHolder, Optional e As EventArgs = Nothing)
        Try
            For Each c As Control In th.UIObjects
                changeVisible(c, CBool(th.tag.Value))
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub updateText(th As bcTagHolder, Optional e As EventArgs = Nothing)
        Try
            Dim newTxt As String = ""
            ' The scale sets both the divisor and the number of decimals, which is its digit count
            ' minus one. With scale 10, a raw 235 shows as "23.5". With scale 100, a raw 235 shows
            ' as "2.35". With scale 1, no decimals are shown.
            If Not th.scale = 0 Then
                ' Keeps a leading zero, shows negatives with a minus sign rather than parentheses,
                ' and does not group digits.
                newTxt = FormatNumber(th.tag.Value / th.scale, th.scale.ToString.Length - 1, TriState.True, TriState.False, TriState.False)
            Else
                ' A scale of 0 means no division, so the raw value is shown as text.
                newTxt = th.tag.Value.ToString
            End If
            ' The unit is added after one space, for example "23.5 V".
            If Not th.unit = "" Then newTxt = newTxt & " " & th.unit
            For Each c As Control In th.UIObjects
                changeText(c, newTxt)
            Next
        Catch ex As Exception

        End Try


    End Sub
    Private Sub updateTimeText(th As bcTagHolder, Optional e As EventArgs = Nothing)
        Try
            Dim newTxt As String
            newTxt = th.tag.Value.ToString
            ' Pads a single character to two, so 5 shows as "05". Longer values, including "-5",
            ' are left as they are.
            If newTxt.Length < 2 Then newTxt = "0" & newTxt
            For Each c As Control In th.UIObjects
                changeText(c, newTxt)
            Next

        Catch ex As Exception
        End Try
    End Sub
    Private Sub updateBackColor(th As bcTagHolder, Optional e As EventArgs = Nothing)
        Dim newColor As Color
        Try
            newColor = th.onColor
            ' Any value that is not True, such as 0 or False, selects offColor.
            If Not th.tag.Value Then newColor = th.offColor
            For Each c As Control In th.UIObjects
                changeBackColor(c, newColor)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the first UI object is updated, and it must be a Label or the cast throws. A
    ''' non-numeric value leaves the label unchanged.
    ''' </summary>
    Private Sub updateAnalog20mA(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If IsNumeric(th.tag.Value) Then
            Dim lbl As Label = CType(th.UIObjects(0), Label)
            Dim LabelTextValue As Double
            LabelTextValue = CDbl(th.tag.Value)
            ' A raw 0 shows as 4.00 and a raw 32767 shows as 32767 / 2047.9375 + 4 = 20.00.
            LabelTextValue = (LabelTextValue / 2047.9375) + 4
            Dim LabelText As String = LabelTextValue.ToString("N2")
            changeText(lbl, LabelText)
        Else
        End If
    End Sub
    Private Sub updateAnalog10V(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If IsNumeric(th.tag.Value) Then
            Dim lbl As Label = CType(th.UIObjects(0), Label)
            Dim LabelTextValue As Double
            LabelTextValue = CDbl(th.tag.Value)
            ' A raw 32767 shows as 10.00 and a raw 0 as 0.00. Negative raw values give negative
            ' readings.
            LabelTextValue = (LabelTextValue / 3276.7)
            Dim LabelText As String = LabelTextValue.ToString("N2")
            changeText(lbl, LabelText)
        Else
        End If
    End Sub
    ''' <summary>
    ''' The first UI object is shown only when the value equals 8. Any other number, or a
    ''' non-numeric value, hides it.
    ''' </summary>
    Private Sub updateState(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If IsNumeric(th.tag.Value) Then
            If th.tag.Value = 8 Then
                changeVisible(CType(th.UIObjects(0), Control), True)
            Else
                changeVisible(CType(th.UIObjects(0), Control), False)
            End If
        Else
            changeVisible(CType(th.UIObjects(0), Control), False)
        End If

    End Sub
    ''' <summary>
    ''' The holder is used only to find the form. The button states come from the module-level
    ''' cmdFwd and cmdRev tags.
    ''' </summary>
    Private Sub updateCommand(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        Try
            Dim UIobj As Form = CType(th.UIObjects(0), Form)
            ' When called from another thread, the routine runs itself again on the form's thread
            ' with the same arguments and then returns, because the buttons may only be changed
            ' there.
            If UIobj.InvokeRequired Then
                UIobj.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCommand), th, e)
                Exit Sub
            End If
            ' The panels are found anywhere on the form (they sit in pnlMvDrive), each button
            ' directly in its panel. If one is missing, indexing throws, the catch swallows it
            ' and no button changes.
            Dim PnlStartStop As Panel = CType(UIobj.Controls.Find("PnlStartStop", True)(0), Panel)
            Dim pnlFwdRev As Panel = CType(UIobj.Controls.Find("pnlFwdRev", True)(0), Panel)
            Dim BtnStart As Button = CType(PnlStartStop.Controls.Find("BtnStart", False)(0), Button)
            Dim BtnStop As Button = CType(PnlStartStop.Controls.Find("btnStop", False)(0), Button)
            Dim BtnFwd As Button = CType(pnlFwdRev.Controls.Find("BtnFwd", False)(0), Button)
            Dim BtnRev As Button = CType(pnlFwdRev.Controls.Find("BtnRev", False)(0), Button)
            Dim BtnStop2 As Button = CType(pnlFwdRev.Controls.Find("BtnStop2", False)(0), Button)
            ' Until both command tags have values, every button stays disabled, so no command can
            ' be sent.
            If IsNothing(cmdFwd.tag.Value) Or IsNothing(cmdRev.tag.Value) Then
                BtnStart.Enabled = False
                BtnFwd.Enabled = False
                BtnRev.Enabled = False
                BtnStop.Enabled = False
                BtnStop2.Enabled = False
            Else
                ' Both tags at 0 means stopped: the start and direction buttons become enabled and
                ' green, and both stop buttons disabled and silver. Any non-zero value reverses
                ' this, with the stop buttons shown in red.
                If cmdFwd.tag.Value = 0 And cmdRev.tag.Value = 0 Then 'Not Running off
                    BtnStart.Enabled = True
                    BtnFwd.Enabled = True
                    BtnRev.Enabled = True
                    BtnStop.Enabled = False
                    BtnStop2.Enabled = False
                    BtnStart.BackColor = Color.LimeGreen
                    BtnFwd.BackColor = Color.LimeGreen
                    BtnRev.BackColor = Color.LimeGreen
                    BtnStop.BackColor = Color.Silver
                    BtnStop2.BackColor = Color.Silver
                Else
                    BtnStart.Enabled = False
                    BtnFwd.Enabled = False
                    BtnRev.Enabled = False
                    BtnStop.Enabled = True
                    BtnStop2.Enabled = True
                    BtnStart.BackColor = Color.Silver
                    BtnFwd.BackColor = Color.Silver
                    BtnRev.BackColor = Color.Silver
                    BtnStop.BackColor = Color.Red
                    BtnStop2.BackColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Ignores its argument and always reads both source holders, so either holder can use it as
    ''' its callback.
    ''' </summary>
    Private Sub updateMXControlSource(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If IsNothing(mxSrcRemote.tag.Value) Or IsNothing(mxSrcLocal.tag.Value) Then Exit Sub 'tags not initialised
        Try
            ' Both labels are shown together when either value is 2 and hidden together otherwise.
            ' A holder without a UI object throws, and the error is swallowed.
            If mxSrcLocal.tag.Value = 2 Or mxSrcRemote.tag.Value = 2 Then
                changeVisible(mxSrcLocal.UIObjects(0), True)
                changeVisible(mxSrcRemote.UIObjects(0), True)
            Else
                changeVisible(mxSrcLocal.UIObjects(0), False)
                changeVisible(mxSrcRemote.UIObjects(0), False)
            End If
        Catch ex As Exception
        End Try

    End Sub

End Module
