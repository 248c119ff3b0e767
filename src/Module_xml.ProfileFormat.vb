' Reads and writes the per-device cell count and the profile build string in the shared `settings`
' document, and saves to `settingsPath` after each change. It also reformats profile XML documents
' by rebuilding each element's inner XML with space padding, so fields line up as columns when the
' file is viewed as text. It blanks the defaults of parameters listed in a 'Reserved' table,
' prints register read groups, and tags each parameter with a TCP group number derived from its
' register range. Lastly it picks a saved profile file by Modbus interface number. The formatting
' methods read each expected child by name and expect every one of them to be present.
Partial Module Module_xml

    Public Function getCellCount() As Integer
        ' Uses the device reported by getDevice, so the result follows whichever device is
        ' currently selected.
        Return getCellCount(getDevice)
    End Function

    ''' <summary>
    ''' The device element is the first element anywhere in settings whose name equals
    ''' getDeviceString(device), and it must exist. A missing or empty cellCount is repaired to 6
    ''' and saved before returning, so later calls and setCellCount find a valid element. Text that
    ''' is not an integer makes Integer.Parse throw.
    ''' </summary>
    Public Function getCellCount(device As Integer) As Integer
        Dim devString = settings.SelectSingleNode("//" & getDeviceString(device))
        Dim cellCount = devString.Item("cellCount")
        If cellCount Is Nothing Then
            ' Replacing InnerXml re-parses the whole element, so the new cellCount becomes its
            ' first child and the existing children are rebuilt after it.
            devString.InnerXml = "<cellCount>6</cellCount>" & devString.InnerXml
            settings.Save(settingsPath)
            Return 6
        ElseIf cellCount.InnerText.Equals("") Then
            cellCount.InnerText = "6"
            settings.Save(settingsPath)
            Return 6
        Else
            Return Integer.Parse(cellCount.InnerText)
        End If
    End Function

    ''' <summary>
    ''' Expects the cellCount element to exist already, for example because getCellCount has created
    ''' it. The integer is stored through implicit conversion to its decimal text.
    ''' </summary>
    Public Sub setCellCount(device As Integer, count As Integer)
        Dim cellCount = settings.SelectSingleNode("//" & getDeviceString(device)).Item("cellCount")
        cellCount.InnerText = count
        settings.Save(settingsPath)
    End Sub

    Public Function getProfileVersion() As String
        Dim build As Xml.XmlNode = settings.SelectSingleNode("//build")
        ' With no build element anywhere in settings, the version reads as an empty string.
        If (build Is Nothing) Then Return ""
        Return build.InnerText
    End Function

    Public Sub setProfileVersion(build As String)
        Dim versionNode As Xml.XmlNode = settings.SelectSingleNode("//build")
        If (Not versionNode Is Nothing) Then
            versionNode.InnerText = build
        Else 'add the element
            Dim inner As String = Environment.NewLine & "<build>"
            inner = inner & build & "</build>" & Environment.NewLine
            Dim parent As Xml.XmlNode = settings.SelectSingleNode("//set")
            parent.InnerXml += inner
        End If
        settings.Save(settingsPath)
    End Sub

    ''' <summary>
    ''' Each data element's content is replaced by its children in a fixed order over three lines,
    ''' followed by an optional conditionalDefault. Any other child is dropped. Every listed child
    ''' must be present, or Item returns Nothing and the access fails. Each pad starts at a minimum
    ''' gap and grows until value length plus pad reaches a column width.
    ''' </summary>
    Public Sub formatParamWhiteSpace(xml As Xml.XmlDocument) 'formats parameters in the xml file so they line up in the text file
        Dim dataElements As Xml.XmlNodeList = xml.SelectNodes("//data")
        For Each param As Xml.XmlNode In dataElements
            Dim newInnerXML As String = ""
            Dim elementString As String = ""
            Dim condition As String = ""
            newInnerXML = Environment.NewLine & "      "
            elementString = param.Item("key").InnerText
            condition = "         "
            ' Example: a key of "5" starts with 9 spaces and grows to 12, since 1+12=13. A key of
            ' 4 or more characters keeps the 9-space minimum, so longer values push later columns
            ' right instead of being cut.
            While (elementString.Length + condition.Length < 13)
                condition &= " "
            End While
            newInnerXML &= "<key>" & elementString & "</key>" & condition
            elementString = param.Item("register").InnerText
            condition = "          "
            While (elementString.Length + condition.Length < 18)
                condition &= " "
            End While
            newInnerXML &= "<register>" & elementString & "</register>" & condition
            elementString = param.Item("group").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 13)
                condition &= " "
            End While
            newInnerXML &= "<group>" & elementString & "</group>" & condition
            elementString = param.Item("name").InnerText
            ' name ends its line; the pad here is a newline plus six spaces, so enum starts the
            ' second line at the same indent as key.
            condition = Environment.NewLine & "      "
            newInnerXML &= "<name>" & elementString & "</name>" & condition
            elementString = param.Item("enum").InnerText
            condition = "         "
            While (elementString.Length + condition.Length < 11)
                condition &= " "
            End While
            newInnerXML &= "<enum>" & elementString & "</enum>" & condition
            elementString = param.Item("min").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 10)
                condition &= " "
            End While
            newInnerXML &= "<min>" & elementString & "</min>" & condition
            elementString = param.Item("max").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 7)
                condition &= " "
            End While
            newInnerXML &= "<max>" & elementString & "</max>" & condition
            elementString = param.Item("default").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 9)
                condition &= " "
            End While
            newInnerXML &= "<default>" & elementString & "</default>" & condition
            elementString = param.Item("scale").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 6)
                condition &= " "
            End While
            newInnerXML &= "<scale>" & elementString & "</scale>" & condition
            elementString = param.Item("unit").InnerText
            condition = Environment.NewLine & "      "
            newInnerXML &= "<unit>" & elementString & "</unit>" & condition
            elementString = param.Item("dataType").InnerText
            condition = "  "
            ' The minimum gap of 2 already reaches the width of 3 for a one-character dataType, so
            ' that value gets exactly 2 spaces.
            While (elementString.Length + condition.Length < 3)
                condition &= " "
            End While
            newInnerXML &= "<dataType>" & elementString & "</dataType>" & condition
            elementString = param.Item("length").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 4)
                condition &= " "
            End While
            newInnerXML &= "<length>" & elementString & "</length>" & condition
            elementString = param.Item("lock").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 5)
                condition &= " "
            End While
            newInnerXML &= "<lock>" & elementString & "</lock>" & condition
            elementString = param.Item("readGroup").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 5)
                condition &= " "
            End While
            newInnerXML &= "<readGroup>" & elementString & "</readGroup>" & condition
            ' When conditionalDefault exists, function ends the third line and conditionalDefault
            ' follows on its own line. Its InnerXml is copied so that nested markup survives. The
            ' final newline plus four spaces puts the closing data tag one level left of the
            ' children.
            If (Not param.Item("conditionalDefault") Is Nothing) Then
                elementString = param.Item("function").InnerText
                condition = Environment.NewLine & "      "
                newInnerXML &= "<function>" & elementString & "</function>" & condition
                elementString = param.Item("conditionalDefault").InnerXml
                condition = Environment.NewLine & "    "
                newInnerXML &= "<conditionalDefault>" & elementString & "</conditionalDefault>" & condition
            Else
                elementString = param.Item("function").InnerText
                condition = Environment.NewLine & "    "
                newInnerXML &= "<function>" & elementString & "</function>" & condition
            End If
            ' Setting InnerXml discards the old child nodes and parses the assembled string into
            ' new ones.
            param.InnerXml = newInnerXML
        Next
    End Sub

    ''' <summary>
    ''' Only direct children of the first /device/cell element are visited, and only cellParam and
    ''' cellMeter elements are rebuilt. Other child nodes, such as whitespace or comments, are
    ''' skipped. The layout follows formatParamWhiteSpace, with offset and bit in place of key and
    ''' register, different widths, and no conditionalDefault branch.
    ''' </summary>
    Public Sub formatCellWhiteSpace(xml As Xml.XmlDocument) 'formats parameters in the xml file so they line up in the text file
        Dim dataElements As Xml.XmlNodeList = xml.SelectSingleNode("/device/cell").ChildNodes
        For Each param As Xml.XmlNode In dataElements
            If Not (param.Name = "cellParam" Or param.Name = "cellMeter") Then : Continue For : End If
            Dim newInnerXML As String = ""
            Dim elementString As String = ""
            Dim condition As String = ""
            newInnerXML = Environment.NewLine & "      "
            elementString = param.Item("offset").InnerText
            condition = "     "
            While (elementString.Length + condition.Length < 7)
                condition &= " "
            End While
            newInnerXML &= "<offset>" & elementString & "</offset>" & condition
            elementString = param.Item("bit").InnerText
            ' The bit pad starts at 26 spaces against a width of 28, so a one-character bit gets
            ' 27 spaces and any longer value gets the 26-space minimum.
            condition = "                          "
            While (elementString.Length + condition.Length < 28)
                condition &= " "
            End While
            newInnerXML &= "<bit>" & elementString & "</bit>" & condition
            elementString = param.Item("group").InnerText
            condition = "             "
            While (elementString.Length + condition.Length < 13)
                condition &= " "
            End While
            newInnerXML &= "<group>" & elementString & "</group>" & condition
            elementString = param.Item("name").InnerText
            condition = Environment.NewLine & "      "
            newInnerXML &= "<name>" & elementString & "</name>" & condition
            elementString = param.Item("enum").InnerText
            condition = "         "
            While (elementString.Length + condition.Length < 11)
                condition &= " "
            End While
            newInnerXML &= "<enum>" & elementString & "</enum>" & condition
            elementString = param.Item("min").InnerText
            condition = "     "
            While (elementString.Length + condition.Length < 10)
                condition &= " "
            End While
            newInnerXML &= "<min>" & elementString & "</min>" & condition
            elementString = param.Item("max").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 7)
                condition &= " "
            End While
            newInnerXML &= "<max>" & elementString & "</max>" & condition
            elementString = param.Item("default").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 9)
                condition &= " "
            End While
            newInnerXML &= "<default>" & elementString & "</default>" & condition
            elementString = param.Item("scale").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 6)
                condition &= " "
            End While
            newInnerXML &= "<scale>" & elementString & "</scale>" & condition
            elementString = param.Item("unit").InnerText
            condition = Environment.NewLine & "      "
            newInnerXML &= "<unit>" & elementString & "</unit>" & condition
            elementString = param.Item("dataType").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 3)
                condition &= " "
            End While
            newInnerXML &= "<dataType>" & elementString & "</dataType>" & condition
            elementString = param.Item("length").InnerText
            condition = "  "
            While (elementString.Length + condition.Length < 4)
                condition &= " "
            End While
            newInnerXML &= "<length>" & elementString & "</length>" & condition
            elementString = param.Item("lock").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 5)
                condition &= " "
            End While
            newInnerXML &= "<lock>" & elementString & "</lock>" & condition
            elementString = param.Item("readGroup").InnerText
            condition = "    "
            While (elementString.Length + condition.Length < 5)
                condition &= " "
            End While
            newInnerXML &= "<readGroup>" & elementString & "</readGroup>" & condition

            elementString = param.Item("function").InnerText
            condition = Environment.NewLine & "    "
            newInnerXML &= "<function>" & elementString & "</function>" & condition
            param.InnerXml = newInnerXML
        Next
    End Sub

    ''' <summary>
    ''' par elements come in two shapes. Those with a key are rewritten as key plus the register
    ''' looked up for that key. Those without one are rewritten from cell, prefix and reg. In both
    ''' cases any other child is dropped.
    ''' </summary>
    Public Sub formatParTabWhiteSpace(xml As Xml.XmlDocument) 'formats parameters in the xml file so they line up in the text file
        Dim parTabElements As Xml.XmlNodeList = xml.SelectNodes("//par")
        Dim registers As Xml.XmlNodeList = xml.SelectNodes("//data") 'find register of corresponding key

        For Each parTab As Xml.XmlNode In parTabElements 'seperate the defined registers from the words
            Dim key As Xml.XmlNode = parTab.Item("key")
            If Not key Is Nothing Then
                ' The key text is converted implicitly to Integer, so non-numeric text throws.
                Dim keyNum As Integer = key.InnerText
                ' The register is found by position, not by matching key text. Key N takes the Nth
                ' data element in document order, so keys must be 1-based and no larger than the
                ' number of data elements. For example, key 3 reads the third data element's
                ' register.
                Dim register As String = registers.Item(keyNum - 1).Item("register").InnerText
                Dim newInnerUpper As String = "  "
                Dim condition As String = "  "
                ' Example: key 12 has 2 digits, so the pad grows from 2 to 4 spaces to reach a
                ' width of 6.
                While (keyNum.ToString.Length + condition.Length < 6)
                    condition &= " "
                End While
                newInnerUpper &= "<key>" & keyNum & "</key>" & condition

                condition = "  "
                While (register.Length + condition.Length < 10)
                    condition &= " "
                End While
                newInnerUpper &= "<reg>" & register & "</reg>" & condition
                parTab.InnerXml = newInnerUpper
            Else 'handle the words
                ' Keyless entries must carry cell, prefix and reg children. Each is padded like
                ' the key form, except reg, which always gets two trailing spaces.
                Dim newInnerXML As String = "  "
                Dim cell As String = parTab.Item("cell").InnerText
                Dim prefix As String = parTab.Item("prefix").InnerText
                Dim reg As String = parTab.Item("reg").InnerText

                Dim condition As String = "  "
                While (cell.Length + condition.Length < 4)
                    condition &= " "
                End While
                newInnerXML &= "<cell>" & cell & "</cell>" & condition
                condition = "  "
                While (prefix.Length + condition.Length < 9)
                    condition &= " "
                End While
                newInnerXML &= "<prefix>" & prefix & "</prefix>" & condition
                newInnerXML &= "<reg>" & reg & "</reg>  "
                parTab.InnerXml = newInnerXML
            End If
        Next
    End Sub

    Public Sub removeDefaults(xml As Xml.XmlDocument)
        ' Only the first partab whose name child is 'Reserved' is used. A document without one is
        ' left unchanged.
        Dim parTabElement = xml.SelectSingleNode("//partab[name='Reserved']")
        If parTabElement Is Nothing Then : Exit Sub : End If
        Dim registers As Xml.XmlNodeList = parTabElement.SelectNodes("par")
        For Each parNodes As Xml.XmlNode In registers
            Dim key As String = parNodes.Item("key").InnerText
            ' The key is spliced unquoted into the XPath, so the data element's key is compared as
            ' a number. A par whose key has no matching data element leaves param as Nothing.
            Dim param As Xml.XmlNode = xml.SelectSingleNode("//data[key=" & key & "]")
            param.SelectSingleNode("default").InnerText = ""
        Next
    End Sub
    'Creates a console print that lists the datalogger registers and their redundancy which can be copied and pasted into excel for use.
    Public Sub displayParamGroups(xml As Xml.XmlDocument)
        Dim parameterElements As Xml.XmlNodeList = xml.SelectNodes("//data")
        For Each param As Xml.XmlNode In parameterElements
            Dim register As String = param.Item("register").InnerText
            ' Entries with an empty register are skipped. Anything after a dot is cut, so
            ' "40021.3" prints as "40021". Each data element prints one line in document order, so
            ' a register shared by several elements appears once per element.
            If register.Equals("") Then : Continue For : End If
            If register.Contains(".") Then
                register = register.Split(".")(0)
            End If
            Console.WriteLine(register & "," & param.Item("readGroup").InnerText)
        Next
    End Sub
    'Alters the xml file to include the data logger's TCP group so it has an added child node. Could be used in the future.
    Public Sub editParamGroups(xml As Xml.XmlDocument)
        Dim parameterElements As Xml.XmlNodeList = xml.SelectNodes("//data")
        For Each param As Xml.XmlNode In parameterElements
            Dim register As String = param.Item("register").InnerText
            Dim regNum As Integer
            Dim TCPgroup As Integer
            If register.Equals("") Then : Continue For : End If
            If register.Contains(".") Then
                register = register.Split(".")(0)
            End If
            ' After the fractional part is removed, the register must be numeric, or Integer.Parse
            ' throws.
            regNum = Integer.Parse(register)
            TCPgroup = 1
            ' Example: "40105.2" becomes 40105, which falls in 40101 to 40150, so the group is 3.
            ' Numbers in the gaps between ranges, such as 40088 to 40100 or 40710 to 40800, reach
            ' Case Else and get -1.
            Select Case regNum
                Case 40020 To 40059
                    TCPgroup = 1
                Case 40060 To 40087
                    TCPgroup = 2
                Case 40101 To 40150
                    TCPgroup = 3
                Case 40151 To 40199
                    TCPgroup = 4
                Case 40221 To 40270
                    TCPgroup = 5
                Case 40271 To 40299
                    TCPgroup = 6
                Case 40351 To 40357
                    TCPgroup = 7
                Case 40601 To 40609
                    TCPgroup = 8
                Case 40611 To 40619
                    TCPgroup = 9
                Case 40621 To 40629
                    TCPgroup = 10
                Case 40631 To 40639
                    TCPgroup = 11
                Case 40641 To 40649
                    TCPgroup = 12
                Case 40651 To 40659
                    TCPgroup = 13
                Case 40661 To 40669
                    TCPgroup = 14
                Case 40671 To 40679
                    TCPgroup = 15
                Case 40681 To 40689
                    TCPgroup = 16
                Case 40691 To 40699
                    TCPgroup = 17
                Case 40701 To 40709
                    TCPgroup = 18
                Case 40801 To 40850
                    TCPgroup = 19
                Case 40851 To 40899
                    TCPgroup = 20
                Case 40901 To 40950
                    TCPgroup = 21
                Case 40951 To 40999
                    TCPgroup = 22
                Case 41001 To 41050
                    TCPgroup = 23
                Case 41051 To 41100
                    TCPgroup = 24
                Case 41101 To 41150
                    TCPgroup = 25
                Case 41151 To 41198
                    TCPgroup = 26
                Case Else
                    TCPgroup = -1 'default, shouldn't happen
            End Select
            ' A missing tcpGroup is appended with indentation and a newline, and an existing one
            ' is overwritten. Only the in-memory document changes; nothing is saved here.
            If param.Item("tcpGroup") Is Nothing Then
                param.InnerXml += "  <tcpGroup>" & TCPgroup & "</tcpGroup>" & Environment.NewLine & "  "
            Else
                param.Item("tcpGroup").InnerText = TCPgroup
            End If
        Next
    End Sub

    Public Function getFileFromInterface(modbusInterface As Integer, xmlFolder As String) As String
        If IO.Directory.Exists(xmlFolder) Then 'check to see if there are saved XMLs to use
            ' Sorting the full paths and then reversing them visits names in descending order,
            ' because all entries share the same folder prefix.
            Dim fileEntries As String() = IO.Directory.GetFiles(xmlFolder)
            Array.Sort(fileEntries)
            Array.Reverse(fileEntries)
            ' The separator (\ or /) ties the pattern to the file name itself, since GetFiles
            ' returns full paths.
            Dim reg As New Text.RegularExpressions.Regex("^.+[\\/]\d{6}-\d{2}-\d{2}\.xml$")
            For Each fileName In fileEntries
                If reg.IsMatch(fileName) Then
                    Dim profileXml As New Xml.XmlDocument
                    ' With no resolver, Load does not fetch external resources such as DTDs or
                    ' entities referenced by the file.
                    profileXml.XmlResolver = Nothing
                    Try
                        profileXml.Load(fileName)

                        Dim node As Xml.XmlNode = profileXml.SelectSingleNode("//interface")
                        ' A profile that parses but has no interface element ends the search at
                        ' once with an empty string. Later files are not checked.
                        If node Is Nothing Then : Return ""
                        End If
                        ' Non-numeric interface text throws here; the empty Catch swallows it,
                        ' like any load or parse error, and the search moves on to the next file.
                        Dim inter As Integer = node.InnerText
                        If inter = modbusInterface Then
                            Return fileName
                        ElseIf inter < modbusInterface Then
                            Return ""
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
        End If
        ' An empty string means no folder, no matching name, or no profile with the requested
        ' interface.
        Return ""
    End Function

End Module
