' Turns a view item's tag reading, or a supplied test string, into display text. getValue first
' settles a raw string from the tag: an integer, a single bit, or the scalar value. It then takes
' the first formatting path that applies. An enum key is looked up in the loaded XML document. A
' named function decodes the raw value or the tag's word array. Otherwise the value is divided by
' the scale and the unit is appended. Any exception thrown along the way yields an empty string.
Imports System.Text
Imports System.Xml

Imports MBLink
Imports System.Threading.Thread
Imports System.Data.DataTableExtensions


Partial Module Module_xml

    Public Function getValue(ByVal item As bcViewItem, Optional ByVal value As String = "", Optional ByVal useUnit As Boolean = True) As String
        Dim result As String = ""
        Dim t As MBLink.Tag = Nothing
        Try
            ' A non-empty value argument is treated as a test reading: the tag is not read at all
            ' and the value string is formatted directly.
            Dim isTest As Boolean = (value <> "")

            If isTest Then
                value = value
            Else
                If item.Tag Is Nothing Then Return ""

                t = item.Tag
                ' A null value, or an array tag whose first element is null, counts as no reading
                ' yet and gives an empty result.
                If t.Value Is Nothing Or (t.Length > 1 AndAlso t.Value(0) Is Nothing) Then Return ""

                If t.DataType = MBLink.Tag.ATOMIC.DEFAULT Then
                    value = Convert.ToInt32(t.Value)
                Else
                    ' A bit index of -1 means the whole value is shown. Any other index selects
                    ' one bit, counted from the right of the binary string. For example, with a
                    ' value of 5 the string is "101"; bit 1 gives "0", and bit 5 is past the
                    ' string's end, so it also gives "0".
                    If item.bit <> -1 Then
                        Dim val As String = Convert.ToString(t.Value, 2)
                        If val.Length - 1 < item.bit Then value = "0" Else value = val.Chars(val.Length - 1 - item.bit)
                    ElseIf t.Length <= 1 Then
                        value = CStr(t.Value)
                    End If
                End If
            End If

            ' Enum lookups return early, so the scale and unit are never applied to them. A failed
            ' query or a missing node falls through to the catch and returns the number with a
            ' fixed label.
            If item.enumKey > 0 Then
                Try
                    If legacyUsed Then
                        ' In the legacy layout, the matching Enum node's fourth child holds a
                        ' string-definition key. The text is then taken from the second child of
                        ' the Strings node with that key.
                        Dim enumStrDefKey As String = xml.SelectSingleNode("//Enum[EnumKey=" & item.enumKey & " and val=" & value & "]").ChildNodes(3).InnerText
                        Return value & ": " & xml.SelectSingleNode("//Strings[StrDefKey=" & enumStrDefKey & "]").ChildNodes(1).InnerText
                    End If
                    ' The newer layout uses one element name per enum, the word Enum followed by
                    ' the key, and reads the String child of the first node whose val matches.
                    Return value & ": " & xml.SelectNodes("//Enum" & item.enumKey & "[val=" & value & "]")(0)("String").InnerText
                Catch ex As Exception
                    Return value & ": Unkown"
                End Try
            End If

            ' Every function case returns result as built, with no scale and no unit appended;
            ' BCANALOGSCALE adds the unit itself.
            If item.bcFunction <> "" Then
                Select Case item.bcFunction.ToUpper
                    Case "BCSTRING"
                        ' Each 16-bit word adds two characters, high byte first, and zero bytes
                        ' are skipped. For example, 16706 (0x4142) gives "AB".
                        If t.Length > 1 Then
                            For Each o As Object In t.Value
                                Dim number As Integer = Integer.Parse(CStr(o))
                                If BitConverter.GetBytes(number)(1) > 0 Then result &= Chr(BitConverter.GetBytes(number)(1))
                                If BitConverter.GetBytes(number)(0) > 0 Then result &= Chr(BitConverter.GetBytes(number)(0))
                            Next
                        Else
                            Dim some As List(Of Tag) = t.MyObject.tags
                            For Each i As Tag In some
                                If BitConverter.GetBytes(i.Value)(1) > 0 Then result &= Chr(BitConverter.GetBytes(i.Value)(1))
                                If BitConverter.GetBytes(i.Value)(0) > 0 Then result &= Chr(BitConverter.GetBytes(i.Value)(0))
                            Next
                        End If
                    Case "BCNUMBERBASEVARREV"
                        Dim vers As Long
                        Dim month, day As String

                        If t.Length > 1 Then
                            ' The first two words form one 32-bit number, high word first, and
                            ' month and day are zero-padded. For example, the words 1, 2, 3, 4
                            ' give "65538-03-04".
                            vers = t.Value(0) * 65536 + t.Value(1)
                            month = t.Value(2)
                            day = t.Value(3)
                        Else
                            Dim some As List(Of Tag) = t.MyObject.tags
                            vers = some(0).Value * 65536 + some(1).Value
                            month = some(2).Value
                            day = some(3).Value
                        End If

                        If month.Length < 2 Then month = "0" & month
                        If day.Length < 2 Then day = "0" & day
                        result = vers & "-" & month & "-" & day
                    Case "BCLOWERUPPER16"
                        If t.Length > 1 Then
                            ' The array form treats element 1 as the high word, so {5, 2} gives
                            ' 2*65536+5 = 131077. The tag-holder form uses element 0 as the high
                            ' word.
                            result = t.Value(1) * 65536 + t.Value(0)
                        Else
                            Dim some As List(Of Tag) = t.MyObject.tags
                            result = some(0).Value * 65536 + some(1).Value
                        End If
                    Case "BCBIGNUMBER10000"
                        If value = 0 Then Return "0"

                        ' Keeps only four significant digits and zero-fills the rest, so "1234567"
                        ' becomes "1234000".
                        If value.Length > 4 Then
                            Dim str As String = value.Substring(0, 4)
                            Do Until str.Length >= value.Length
                                str &= "0"
                            Loop
                            value = str
                        End If

                        Dim num As Double = Integer.Parse(value)
                        Dim mag As String = "k"

                        ' The scaled number starts in k units. For example, 1234000 falls in the
                        ' third band, becomes 12.34 and is shown as "12.34 G". An input of 50
                        ' becomes 500 and is shown as "500.0 k".
                        If num < 100 Then
                            num *= 10
                        ElseIf num < 100000 Then
                            num /= 100
                            mag = "M"
                        Else
                            If num < 100000000 Then
                                num /= 100000
                                mag = "G"
                            Else
                                num /= 100000000
                                mag = "T"
                            End If
                        End If
                        value = num.ToString
                        ' Values of 1000 or more lose their fraction. Smaller values are padded
                        ' with a point and zeros to at least five characters.
                        If num >= 1000 Then
                            If value.Contains(".") Then value = value.Split(".")(0)
                        Else
                            If Not value.Contains(".") Then value &= "."
                            Do Until value.Length >= 5
                                value &= "0"
                            Loop
                        End If
                        result = value & " " & mag

                    Case "HOURSMINUTES"
                        Dim hours, minutes As Integer

                        If t.Length > 1 Then
                            hours = t.Value(0)
                            minutes = t.Value(1)
                        Else
                            Dim some As bcTagHolder
                            some = t.MyObject
                            hours = some.tags(0).Value
                            minutes = some.tags(1).Value

                        End If

                        ' Whole days are split off the hour count, so 50 hours and 7 minutes gives
                        ' "2 Days, 02:07".
                        Dim days As Integer = hours \ 24
                        hours = hours Mod 24
                        If days > 0 Then result = days & " Days, "
                        If hours < 10 Then result &= "0"
                        result &= hours & ":"
                        If minutes < 10 Then result &= "0"
                        result &= minutes
                    Case "MXFAULT"
                        Try
                            ' If the fault-name lookup throws, the bare fault number is shown
                            ' instead.
                            Dim faultName As String = GetFaultName(value)
                            result = value & ": " & faultName
                        Catch ex As Exception
                            result = value
                        End Try
                    Case "BCDATETIME"
                        Dim dateTimeFormat As String = getDateTimeFormat()
                        Dim value1 As ULong
                        ' Only this date case reads the tag's raw value directly. It and the "72"
                        ' variants below pass 1972 as the base year, while BCTIMEONLY and
                        ' BCDATEONLY pass 1970.
                        If isTest Then value1 = value Else value1 = t.Value
                        Dim date1 As DateTime = timeCodetoDateAndTime(value1, 1972)

                        result = date1.ToString(dateTimeFormat)
                    Case "HEX"
                        result = Hex(Integer.Parse(value))
                    Case "SEPPOWERFACTOR"
                        ' Readings are hundredths. Values under 1 are negated and values over 1
                        ' are mirrored around 1, so 95 gives -0.95, 105 gives 0.95 and 100 gives
                        ' 1.
                        Dim num As Double = Integer.Parse(value) / 100
                        If num < 1 Then
                            num *= -1
                        ElseIf num > 1 Then
                            num = 2 - num
                        End If
                        result = num
                    Case "BCTIMEONLY"
                        Dim timeFormat As String = getTimeFormat

                        Dim value1 As ULong
                        value1 = value
                        Dim date1 As DateTime = timeCodetoDateAndTime(value1, 1970)

                        result = date1.ToString(timeFormat)
                    Case "BCDATEONLY"
                        Dim dateFormat As String = getDateFormat

                        Dim value1 As ULong
                        value1 = value
                        Dim date1 As DateTime = timeCodetoDateAndTime(value1, 1970)

                        result = date1.ToString(dateFormat)
                    Case "BCTIMEONLY72"
                        Dim timeFormat As String = getTimeFormat

                        Dim value1 As ULong
                        value1 = value
                        Dim date1 As DateTime = timeCodetoDateAndTime(value1, 1972)

                        result = date1.ToString(timeFormat)
                    Case "BCDATEONLY72"
                        Dim dateFormat As String = getDateFormat

                        Dim value1 As ULong
                        value1 = value
                        Dim date1 As DateTime = timeCodetoDateAndTime(value1, 1972)

                        result = date1.ToString(dateFormat)
                    Case "IPADDRESS"
                        If isTest Then Return value
                        ' Tags whose length is not four leave result empty.
                        If t.Length = 4 Then
                            result = t.Value(0) & "." & t.Value(1) & "." & t.Value(2) & "." & t.Value(3)
                        End If
                    Case "BCANALOGSCALE"
                        If isTest Then
                            ' A test value must hold exactly four comma-separated numbers,
                            ' otherwise the result is empty. The output pattern is "a% b unit, c%
                            ' d unit".
                            Dim spl As String() = value.Split(",")
                            If spl.Length <> 4 Then Return ""

                            ' The number of decimal places is the scale's length minus one, so a
                            ' scale of "100" shows two decimals.
                            spl(0) = FormatNumber(spl(0) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(1) = FormatNumber(spl(1) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(2) = FormatNumber(spl(2) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(3) = FormatNumber(spl(3) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)

                            Return spl(0) & "% " & spl(1) & item.unit & ", " & spl(2) & "% " & spl(3) & item.unit
                        End If

                        ' Reads the four tag words and formats them in the same pattern as the
                        ' test branch. Tags of any other length fall through and return an empty
                        ' result.
                        If t.Length = 4 Then
                            Dim spl(4) As String
                            spl(0) = FormatNumber(t.Value(0) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(1) = FormatNumber(t.Value(1) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(2) = FormatNumber(t.Value(2) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            spl(3) = FormatNumber(t.Value(3) / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
                            Return spl(0) & "% " & spl(1) & item.unit & ", " & spl(2) & "% " & spl(3) & item.unit
                        End If

                End Select
                Return result
            End If

            ' Values that already contain a point are left unscaled. For example, a scale of "100"
            ' turns "1234" into "12.34". FormatNumber keeps a leading zero and uses no parentheses
            ' and no digit grouping.
            If item.scale > 0 AndAlso Not value.Contains(".") Then
                result = FormatNumber(value / item.scale, item.scale.Length - 1, TriState.True, TriState.False, TriState.False)
            Else
                result = value
            End If

            ' The unit is appended only on the plain scaled path, and only when the caller allows
            ' it.
            If useUnit AndAlso Not item.unit.Equals("") Then
                Return (result & " " & item.unit)
            Else
                Return result
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
