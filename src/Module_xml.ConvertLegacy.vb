' Converts a legacy device description XML into the newer device layout, and resolves conditional
' defaults and units for a view item from the module's xml document. convertLegacyXml loads the
' legacy file into memory and numbers, in order, every parameter and meter that a group list
' references. It tags each legacy node with its number so later passes can find the node again. It
' then streams tabs, per-key register data, unlisted extras and enumerations through one
' XmlTextWriter, closes it, reloads the result for whitespace formatting and saves it.
' getConditionalDefault and getConditionalUnit share one enum-or-range lookup against numbered
' condition nodes and fall back to the item's plain value on any miss or error.
Imports System.Threading
Imports INGEAR.NET.MBLINK
Imports System.Xml
Imports System.IO
Imports System.Text.RegularExpressions


Partial Module Module_xml

    ''' <summary>
    ''' Picks a replacement default for the given raw value using the condition node named "default"
    ''' plus the number in param.defFormat. The first enum entry whose key matches wins, or the
    ''' first range that contains the value. A matching entry whose val is the literal "default"
    ''' keeps param.def. Any failure returns param.def unchanged, such as a non-numeric defFormat, a
    ''' missing type child or an unknown type.
    ''' </summary>
    Public Function getConditionalDefault(value As String, param As bcViewItem) As String
        Dim defVal As String = param.def
        Try

            Dim conditionNum As Integer = CInt(param.defFormat)
            Dim conditionNode As XmlNode = xml.SelectSingleNode("//default" & conditionNum)
            If (conditionNode Is Nothing) Then
                Return defVal
            End If

            ' conditionNode("type") is Nothing when the child is absent, so reading InnerText
            ' throws and the outer Catch returns param.def.
            Dim formatType As String = conditionNode("type").InnerText

            If (formatType = "enum") Then
                'enumerator based

                For Each node As XmlNode In conditionNode.SelectNodes("enum")
                    ' Keys compare as exact strings, so "5" and "05" do not match.
                    If (node("key").InnerText = value) Then
                        If (node("val").InnerText = "default") Then

                        Else
                            defVal = node("val").InnerText

                        End If
                        Exit For
                    End If
                Next

            ElseIf (formatType = "range") Then
                'range based


                For Each node As XmlNode In conditionNode.SelectNodes("range")
                    Try
                        ' Bounds are inclusive: with min 0 and max 10, value "10" matches. A
                        ' non-numeric value or bound makes the parse throw, and the inner Catch
                        ' skips only this range node, so a non-numeric value ends up with
                        ' param.def.
                        Dim min As Integer = CInt(node("min").InnerText)
                        Dim max As Integer = CInt(node("max").InnerText)
                        Dim myVal As Integer = Integer.Parse(value)

                        If (myVal >= min AndAlso myVal <= max) Then
                            If (node("val").InnerText = "default") Then

                            Else
                                defVal = node("val").InnerText

                            End If
                            Exit For
                        End If

                    Catch ex As Exception

                    End Try
                Next


            End If

        Catch ex As Exception

        End Try

        Return defVal
    End Function

    ''' <summary>
    ''' Uses the same matching rules as getConditionalDefault, but looks up the condition node named
    ''' "unit" plus param.unitFormat and falls back to param.unit.
    ''' </summary>
    Public Function getConditionalUnit(value As String, param As bcViewItem) As String
        Dim unitVal As String = param.unit
        Try

            Dim conditionNum As Integer = CInt(param.unitFormat)
            Dim conditionNode As XmlNode = xml.SelectSingleNode("//unit" & conditionNum)
            If (conditionNode Is Nothing) Then
                Return unitVal
            End If

            Dim formatType As String = conditionNode("type").InnerText

            If (formatType = "enum") Then
                'enumerator based

                For Each node As XmlNode In conditionNode.SelectNodes("enum")
                    If (node("key").InnerText = value) Then
                        If (node("val").InnerText = "default") Then

                        Else
                            unitVal = node("val").InnerText

                        End If
                        Exit For
                    End If
                Next

            ElseIf (formatType = "range") Then
                'range based


                For Each node As XmlNode In conditionNode.SelectNodes("range")
                    Try
                        Dim min As Integer = CInt(node("min").InnerText)
                        Dim max As Integer = CInt(node("max").InnerText)
                        Dim myVal As Integer = Integer.Parse(value)

                        If (myVal >= min AndAlso myVal <= max) Then
                            If (node("val").InnerText = "default") Then

                            Else
                                unitVal = node("val").InnerText

                            End If
                            Exit For
                        End If

                    Catch ex As Exception

                    End Try
                Next


            End If

        Catch ex As Exception

        End Try

        Return unitVal
    End Function

    Public Sub convertLegacyXml(legacyPath As String, savePath As String)
        'this function will take all encryption values out of a legacy style xml file and create a new XML file for the RalraNo
        'ensure savePath exists!
        Dim legacyDoc As New XmlDocument
        ' Load does not fetch DTDs or external entities that the legacy file references.
        legacyDoc.XmlResolver = Nothing
        legacyDoc.PreserveWhitespace = True
        legacyDoc.Load(legacyPath)
        Dim newParamNum As Integer = 0
        Dim writer As New XmlTextWriter(savePath, System.Text.Encoding.UTF8)
        Try

        ' True writes standalone="yes" into the declaration. device is the root, and test holds
        ' every partab and mettab element until it is closed after the meter groups.
        writer.WriteStartDocument(True)
        writer.WriteStartElement("device")

        writer.WriteStartElement("test")


        For Each group As XmlNode In legacyDoc.SelectNodes("//Groups")
            writer.WriteStartElement("partab")
            ' The tab title is the EnglishString of the Strings entry whose StrDefKey equals the
            ' group's. If no entry matches, SelectSingleNode returns Nothing and the indexer
            ' throws, which aborts the conversion.
            Dim tabName As String = legacyDoc.SelectSingleNode("//Strings[StrDefKey=" & group("StrDefKey").InnerText & "]")("EnglishString").InnerText
            Dim groupHeader As String = ""
            If (Not group("name") Is Nothing) Then groupHeader = group("name").InnerText
            writer.WriteStartElement("name")
            writer.WriteString(tabName)
            writer.WriteEndElement() 'end name


            ' ParameterList rows tie the group's ParamGroupKey to parameter definitions, and their
            ' order here fixes the key numbers.
            Dim groupList As XmlNodeList = legacyDoc.SelectNodes("//ParameterList[ParamListKey=" & group("ParamGroupKey").InnerText & "]")

            For Each listnode As XmlNode In groupList
                Dim newpardef As String = listnode("ParamDefKey").InnerText
                ' newParamNum is shared by the parameter and meter groups, so keys run from 1 to N
                ' without gaps across both sections. For example, 3 parameters followed by 2
                ' meters get keys 1 to 5.
                newParamNum += 1
                Dim f As XmlNode = legacyDoc.SelectSingleNode("//Parameters[ParamDefKey=" & newpardef & "]")
                ' Setting InnerXml reparses the node's content with the appended newKey child.
                ' Only the in-memory legacyDoc changes, never the file at legacyPath. The modbus
                ' pass and the extras query both depend on this tag. A parameter listed in two
                ' groups gets two newKey children and so produces one data entry per key.
                f.InnerXml = f.InnerXml & "<newKey>" & newParamNum & "</newKey>"

                If (Not groupHeader.Equals("")) Then
                    ' The header is escaped before it is inserted as markup, so it parses as XML
                    ' content.
                    f.InnerXml = f.InnerXml & "<groupName>" & System.Security.SecurityElement.Escape(groupHeader) & "</groupName>"
                End If

                ' Each par records only the key and the raw modbus register, without the bit
                ' suffix used in the modbus section.
                writer.WriteStartElement("par")
                writer.WriteStartElement("key")
                writer.WriteString(newParamNum)
                writer.WriteEndElement() 'end key.
                writer.WriteStartElement("reg")
                writer.WriteString(f("modbus").InnerText)
                writer.WriteEndElement()
                writer.WriteEndElement() 'end par
            Next

            writer.WriteEndElement()
        Next



        For Each meterGroup As XmlNode In legacyDoc.SelectNodes("//MeterGroups")
            writer.WriteStartElement("mettab")
            Dim tabName As String = legacyDoc.SelectSingleNode("//Strings[StrDefKey=" & meterGroup("StrDefKey").InnerText & "]")("EnglishString").InnerText
            Dim groupHeader As String = ""
            If (Not meterGroup("name") Is Nothing) Then groupHeader = meterGroup("name").InnerText
            writer.WriteStartElement("name")
            writer.WriteString(tabName)
            writer.WriteEndElement() 'end name


            Dim groupList As XmlNodeList = legacyDoc.SelectNodes("//MeterList[ParamListKey=" & meterGroup("ParamGroupKey").InnerText & "]")

            For Each listnode As XmlNode In groupList
                Dim newpardef As String = listnode("ParamDefKey").InnerText
                newParamNum += 1
                Dim f As XmlNode = legacyDoc.SelectSingleNode("//Meters[ParamDefKey=" & newpardef & "]")
                f.InnerXml = f.InnerXml & "<newKey>" & newParamNum & "</newKey>"
                Dim minNode As XmlNode = f("min")
                Dim maxNode As XmlNode = f("max")
                ' Listed meters have min and max blanked, so their data entries below get empty
                ' min and max. Meters outside any MeterList keep their values.
                If (Not minNode.InnerText = "") Then minNode.InnerText = ""
                If (Not maxNode.InnerText = "") Then maxNode.InnerText = ""

                If (Not groupHeader.Equals("")) Then
                    f.InnerXml = f.InnerXml & "<groupName>" & System.Security.SecurityElement.Escape(groupHeader) & "</groupName>"
                End If


                writer.WriteStartElement("par")
                writer.WriteStartElement("key")
                writer.WriteString(newParamNum)
                writer.WriteEndElement() 'end key.
                writer.WriteStartElement("reg")
                writer.WriteString(f("modbus").InnerText)
                writer.WriteEndElement()
                writer.WriteEndElement() 'end par
            Next

            writer.WriteEndElement()
        Next
        writer.WriteEndElement()


        writer.WriteStartElement("modbus")
        Dim cur As Integer = 0
        For cur = 1 To newParamNum
            ' Every key from 1 to newParamNum was attached to a Parameters or Meters node during
            ' the tab passes, so this union finds a node. A node carrying several keys is found
            ' once for each of them.
            Dim node As XmlNode = legacyDoc.SelectSingleNode("//Parameters[newKey=" & cur & "] | //Meters[newKey=" & cur & "]")
            Dim bcFunNode As XmlNode = node("bcFunction")

            ' Only an exact, case-sensitive "bcBool" turns the entry into a bit write; a missing
            ' bcFunction counts as no function.
            Dim makeBitWrite As Boolean = (Not bcFunNode Is Nothing AndAlso bcFunNode.InnerText.Equals("bcBool"))
            writer.WriteStartElement("data")
            writer.WriteStartElement("key")
            writer.WriteString(cur)
            writer.WriteEndElement() 'end key
            writer.WriteStartElement("register")
            If (makeBitWrite) Then
                Dim register As String = node("modbus").InnerText
                ' bcFunctionValue is taken as zero-based and written one-based after the register,
                ' so register "100" with value "2" gives "100.3". A non-integer value throws and
                ' aborts the conversion.
                Dim bitIndex As Integer = Integer.Parse(node("bcFunctionValue").InnerText)
                bitIndex += 1
                writer.WriteString(register & "." & bitIndex)
            Else
                writer.WriteString(node("modbus").InnerText)
            End If
            writer.WriteEndElement() 'end register

            writer.WriteStartElement("group")
            ' node("groupName") returns the first such child, so a parameter listed under several
            ' headed groups takes the first header.
            Dim groupNode As XmlNode = node("groupName")
            If (groupNode Is Nothing) Then
                writer.WriteString("")
            Else
                writer.WriteString(groupNode.InnerText)
            End If
            writer.WriteEndElement() 'end group

            writer.WriteStartElement("name")
            writer.WriteString(legacyDoc.SelectSingleNode("//Strings[StrDefKey=" & node("StrDefKey").InnerText & "]")("EnglishString").InnerText)
            writer.WriteEndElement() 'end name

            writer.WriteStartElement("enum")
            writer.WriteString(node("EnumKey").InnerText)
            writer.WriteEndElement() 'end enum

            writer.WriteStartElement("min")
            ' convertFormatted strips dots and leading zeros. An empty min, as set for listed
            ' meters, stays empty.
            Dim minVal As String = convertFormatted(node("min").InnerText)
            writer.WriteString(minVal)
            writer.WriteEndElement() 'end min

            writer.WriteStartElement("max")
            Dim maxVal As String = convertFormatted(node("max").InnerText)
            writer.WriteString(maxVal)
            writer.WriteEndElement() 'end max

            writer.WriteStartElement("default")
            Dim defaultVal As String = convertFormatted(node("default").InnerText)
            writer.WriteString(defaultVal)
            writer.WriteEndElement() 'end default

            writer.WriteStartElement("scale")
            ' The legacy divider is written unchanged as scale.
            writer.WriteString(node("divider").InnerText)
            writer.WriteEndElement() 'end scale

            writer.WriteStartElement("unit")
            Dim unitVal As String = node("unit").InnerText
            ' Trim removes surrounding whitespace from the legacy unit text, which is kept as-is
            ' because whitespace is preserved on load.
            unitVal = unitVal.Trim
            writer.WriteString(unitVal)
            writer.WriteEndElement() 'end unit

            writer.WriteStartElement("dataType")
            ' Bit writes force dataType 0; other entries copy the legacy SelectedIndex.
            If (makeBitWrite) Then
                writer.WriteString("0")
            Else
                writer.WriteString(node("SelectedIndex").InnerText)
            End If
            writer.WriteEndElement() 'end dataType

            writer.WriteStartElement("length")
            Dim lenNode As XmlNode = node("bcFunctionLength")
            ' When bcFunctionLength is absent, the length defaults to 1.
            If (lenNode Is Nothing) Then
                writer.WriteString("1")

            Else
                writer.WriteString(lenNode.InnerText)
            End If
            writer.WriteEndElement() 'end length

            writer.WriteStartElement("lock")
            writer.WriteString("0")
            writer.WriteEndElement() 'end lock

            writer.WriteStartElement("readGroup")
            writer.WriteString(node("ReadGroup").InnerText)
            writer.WriteEndElement() 'end readGroup

            writer.WriteStartElement("function")
            ' bcBool is already encoded in the register's bit suffix, so it is not repeated as a
            ' function.
            If (Not bcFunNode Is Nothing AndAlso Not makeBitWrite) Then
                writer.WriteString(bcFunNode.InnerText)
            Else
                writer.WriteString("")

            End If

            writer.WriteEndElement() 'end function


            writer.WriteEndElement()
        Next


        ' Parameters and meters that no list referenced still get data entries, so their registers
        ' appear in the output.
        Dim extraParams As XmlNodeList = legacyDoc.SelectNodes("//Parameters[not(newKey)] | //Meters[not(newKey)]")
        ' Extras are numbered after the last listed key, so 12 listed entries make the first extra
        ' key 13.
        cur = newParamNum + 1

        For Each extraparam As XmlNode In extraParams
            Dim bcFunNode As XmlNode = extraparam("bcFunction")
            Dim makeBitWrite As Boolean = (Not bcFunNode Is Nothing AndAlso bcFunNode.InnerText.Equals("bcBool"))
            writer.WriteStartElement("data")
            writer.WriteStartElement("key")
            writer.WriteString(cur)
            writer.WriteEndElement() 'end key
            writer.WriteStartElement("register")
            If (makeBitWrite) Then
                Dim register As String = extraparam("modbus").InnerText
                Dim bitIndex As Integer = Integer.Parse(extraparam("bcFunctionValue").InnerText)
                bitIndex += 1
                writer.WriteString(register & "." & bitIndex)
            Else
                writer.WriteString(extraparam("modbus").InnerText)
            End If
            writer.WriteEndElement() 'end register

            writer.WriteStartElement("group")
            ' groupName is only ever appended together with newKey, so extras always get an empty
            ' group.
            Dim groupNode As XmlNode = extraparam("groupName")
            If (groupNode Is Nothing) Then
                writer.WriteString("")
            Else
                writer.WriteString(groupNode.InnerText)
            End If
            writer.WriteEndElement() 'end group

            writer.WriteStartElement("name")
            writer.WriteString(legacyDoc.SelectSingleNode("//Strings[StrDefKey=" & extraparam("StrDefKey").InnerText & "]")("EnglishString").InnerText)
            writer.WriteEndElement() 'end name

            writer.WriteStartElement("enum")
            writer.WriteString(extraparam("EnumKey").InnerText)
            writer.WriteEndElement() 'end enum

            writer.WriteStartElement("min")
            ' Unlisted meters were never blanked, so their legacy min and max pass through
            ' convertFormatted here.
            Dim minVal As String = convertFormatted(extraparam("min").InnerText)
            writer.WriteString(minVal)
            writer.WriteEndElement() 'end min

            writer.WriteStartElement("max")
            Dim maxVal As String = convertFormatted(extraparam("max").InnerText)
            writer.WriteString(maxVal)
            writer.WriteEndElement() 'end max

            writer.WriteStartElement("default")
            Dim defaultVal As String = convertFormatted(extraparam("default").InnerText)
            writer.WriteString(defaultVal)
            writer.WriteEndElement() 'end default

            writer.WriteStartElement("scale")
            writer.WriteString(extraparam("divider").InnerText)
            writer.WriteEndElement() 'end scale

            writer.WriteStartElement("unit")
            Dim unitVal As String = extraparam("unit").InnerText
            unitVal = unitVal.Trim
            writer.WriteString(unitVal)
            writer.WriteEndElement() 'end unit

            writer.WriteStartElement("dataType")
            If (makeBitWrite) Then
                writer.WriteString("0")
            Else
                writer.WriteString(extraparam("SelectedIndex").InnerText)
            End If
            writer.WriteEndElement() 'end dataType

            writer.WriteStartElement("length")
            Dim lenNode As XmlNode = extraparam("bcFunctionLength")
            If (lenNode Is Nothing) Then
                writer.WriteString("1")

            Else
                writer.WriteString(lenNode.InnerText)
            End If
            writer.WriteEndElement() 'end length

            writer.WriteStartElement("lock")
            writer.WriteString("0")
            writer.WriteEndElement() 'end lock

            writer.WriteStartElement("readGroup")
            writer.WriteString(extraparam("ReadGroup").InnerText)
            writer.WriteEndElement() 'end readGroup

            writer.WriteStartElement("function")
            If (Not bcFunNode Is Nothing AndAlso Not makeBitWrite) Then
                writer.WriteString(bcFunNode.InnerText)
            Else
                writer.WriteString("")

            End If

            writer.WriteEndElement() 'end function


            writer.WriteEndElement()

            cur += 1
        Next


        ' Closes modbus after both the listed entries and the extras.
        writer.WriteEndElement()


        writer.WriteStartElement("enumeration")

        For Each enumer As XmlNode In legacyDoc.SelectNodes("//Enum")
            Dim enumNum As String = enumer("EnumKey").InnerText
            Dim valueNum As String = enumer("val").InnerText
            Dim displayString As String = legacyDoc.SelectSingleNode("//Strings[StrDefKey=" & enumer("StrDefKey").InnerText & "]")("EnglishString").InnerText
            ' Each legacy Enum row becomes an element named Enum plus its EnumKey. Several values
            ' of one enumeration therefore appear as repeated sibling elements with the same name.
            writer.WriteStartElement("Enum" & enumNum)
            writer.WriteStartElement("val")
            writer.WriteString(valueNum)
            writer.WriteEndElement() 'end val
            writer.WriteStartElement("String")
            writer.WriteString(displayString)
            writer.WriteEndElement() 'end string
            writer.WriteEndElement()
        Next

        writer.WriteEndElement()


        writer.WriteEndElement() 'end device

        writer.WriteEndDocument()
        Finally
        ' The Finally releases the output file even when a lookup throws. The exception still
        ' reaches the caller, and the formatting below is then skipped.
        writer.Close()
        End Try


        'write whitespace on group names and stuff
        Dim final As New XmlDocument
        ' The written file is reloaded so the two formatting routines can edit it as a DOM, and
        ' the result overwrites savePath.
        final.Load(savePath)

        formatParTabWhiteSpace(final)
        formatParamWhiteSpace(final)
        final.Save(savePath)

    End Sub

    ''' <summary>
    ''' Removes every "." and then leading zeros, keeping at least one character. For example,
    ''' "0012.50" becomes "001250" and then "1250", "0.0" becomes "0", and "" stays "". The decimal
    ''' position is not kept, and a leading sign stops zero stripping, so "-05" is unchanged.
    ''' </summary>
    Private Function convertFormatted(formattedValue As String) As String
        Dim returnVal As String = formattedValue
        returnVal = returnVal.Replace(".", "")
        While (returnVal.Length > 1 AndAlso returnVal(0) = "0")
            returnVal = returnVal.Substring(1)
        End While
        Return returnVal
    End Function


End Module
