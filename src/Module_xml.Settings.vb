' Looks up message text for fault, system-state and event codes in the `xml` code document, and
' manages a per-user settings.xml file held in the shared `settings` document. The code lookups
' take one of two layouts, chosen by legacyUsed. loadSettings must run first: it sets
' settingsPath, creates or loads the file, and adds any missing device sections. After that, every
' getter and setter works on that one in-memory document. Device indexes 0 to 4 map to element
' names through getDeviceString, and parameterless overloads use the index stored in the device
' element. Most setters save the whole document after each change.
Imports System.Xml
Imports System.IO

Partial Module Module_xml

    ''' <summary>
    ''' In the legacy layout, the FaultCode whose FaultNumber equals number supplies a StrDefKey,
    ''' and the text is the second child (index 1) of the Strings entry with that key. Otherwise the
    ''' text is the String child of the FaultCode whose Number matches. number goes into the XPath
    ''' unquoted, so it is compared as a number: "12" also matches element text "012". With no Try,
    ''' a missing entry raises to the caller.
    ''' </summary>
    Public Function GetFaultName(ByVal number As String) As String
        If legacyUsed Then
            Dim target As String = xml.SelectSingleNode("//FaultCode[FaultNumber=" & number & "]").SelectSingleNode("StrDefKey").InnerText
            Return xml.SelectSingleNode("//Strings[StrDefKey=" & target & "]").ChildNodes(1).InnerText
        Else
            Return xml.SelectSingleNode("//FaultCode[Number=" & number & "]").Item("String").InnerText
        End If

    End Function
    ''' <summary>
    ''' Same two-layout lookup as GetFaultName. The legacy layout reads SystemStateCode by
    ''' FaultNumber, and the newer layout reads a SystemState element by Number.
    ''' </summary>
    Public Function GetSystemState(ByVal number As String)
        If legacyUsed Then
            Dim target As String = xml.SelectSingleNode("//SystemStateCode[FaultNumber=" & number & "]").SelectSingleNode("StrDefKey").InnerText
            Return xml.SelectSingleNode("//Strings[StrDefKey=" & target & "]").ChildNodes(1).InnerText
        Else
            Return xml.SelectSingleNode("//SystemState[Number=" & number & "]").Item("String").InnerText
        End If
    End Function
    ''' <summary>
    ''' Same lookup for EventCode entries, except that any failure, including a code with no entry,
    ''' yields "Unknown Event" instead of an exception.
    ''' </summary>
    Public Function GetEventString(ByVal number As String)

        Try
            If legacyUsed Then
                Dim target As String = xml.SelectSingleNode("//EventCode[FaultNumber=" & number & "]").SelectSingleNode("StrDefKey").InnerText
                Return xml.SelectSingleNode("//Strings[StrDefKey=" & target & "]").ChildNodes(1).InnerText
            Else
                Return xml.SelectSingleNode("//EventCode[Number=" & number & "]").Item("String").InnerText
            End If
        Catch ex As Exception
            Return "Unknown Event"

        End Try


    End Function

    ''' <summary>
    ''' Writes a fresh settings file at settingsPath. The five device sections are written in index
    ''' order 0 to 4, right after the device element, because getView finds them by child position 1
    ''' to 5.
    ''' </summary>
    Public Sub createSettings()

        Dim writer As New XmlTextWriter(settingsPath, System.Text.Encoding.UTF8)
        ' Passing True writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        writer.WriteStartElement("set")
        ' Left empty, so getDevice returns "" and loadSettings treats the file as not yet
        ' configured.
        writer.WriteStartElement("device")
        'technically setting unique to the computer but just going to put it at the top of the file
        writer.WriteEndElement()
        writeEmptyDevice(writer, "mv")
        writeEmptyDevice(writer, "mx2")
        writeEmptyDevice(writer, "mx3")
        writeEmptyDevice(writer, "sg")
        writeEmptyDevice(writer, "sync")
        writer.WriteStartElement("timeFormat")
        writer.WriteString("hh:mm:ss tt  MM/dd/yyyy")
        writer.WriteEndElement()
        writer.WriteStartElement("rate")
        ' New files start at 500. The 250 in getScanRate is used only when the rate element is
        ' absent or unreadable.
        writer.WriteString("500")
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()

    End Sub

    ''' <summary>
    ''' Writes one empty device section; setTCP and setSerial fill it later. Unlike the
    ''' addEmptyDevice template, it includes cellCount.
    ''' </summary>
    Private Sub writeEmptyDevice(ByVal writer As XmlTextWriter, ByVal name As String)
        writer.WriteStartElement(name)

        writer.WriteStartElement("connection")
        writer.WriteEndElement()

        writer.WriteStartElement("profile")
        writer.WriteEndElement()

        writer.WriteStartElement("view")
        writer.WriteEndElement()

        writer.WriteStartElement("cellCount")
        writer.WriteEndElement()

        ' getTCPSettings reads ip and port from this group, and setTCP writes them.
        writer.WriteStartElement("tcp")
        writer.WriteStartElement("ip")
        writer.WriteEndElement()
        writer.WriteStartElement("port")
        writer.WriteEndElement()
        writer.WriteEndElement()

        ' getSerialSettings reads these seven children in the order they are written here.
        writer.WriteStartElement("serial")
        writer.WriteStartElement("node")
        writer.WriteEndElement()
        writer.WriteStartElement("com")
        writer.WriteEndElement()
        writer.WriteStartElement("baud")
        writer.WriteEndElement()
        writer.WriteStartElement("parity")
        writer.WriteEndElement()
        writer.WriteStartElement("databits")
        writer.WriteEndElement()
        writer.WriteStartElement("stopbits")
        writer.WriteEndElement()
        writer.WriteStartElement("protocol")
        writer.WriteEndElement()
        writer.WriteEndElement()

        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Builds the same device skeleton as text, without cellCount, and appends it inside set. Any
    ''' failure is swallowed, leaving the document and file as they were.
    ''' </summary>
    Private Sub addEmptyDevice(ByVal name As String)
        Dim template As String = System.Environment.NewLine & "  <" + name + ">"
        template = template & System.Environment.NewLine & "    <connection />"
        template = template & System.Environment.NewLine & "    <profile />"
        template = template & System.Environment.NewLine & "    <view />"
        template = template & System.Environment.NewLine & "    <tcp>"
        template = template & System.Environment.NewLine & "      <ip />"
        template = template & System.Environment.NewLine & "      <port />"
        template = template & System.Environment.NewLine & "    </tcp>"
        template = template & System.Environment.NewLine & "    <serial>"
        template = template & System.Environment.NewLine & "      <node />"
        template = template & System.Environment.NewLine & "      <com />"
        template = template & System.Environment.NewLine & "      <baud />"
        template = template & System.Environment.NewLine & "      <parity />"
        template = template & System.Environment.NewLine & "      <databits />"
        template = template & System.Environment.NewLine & "      <stopbits />"
        template = template & System.Environment.NewLine & "      <protocol />"
        template = template & System.Environment.NewLine & "    </serial>"
        template = template & System.Environment.NewLine & "  </" + name + ">" & System.Environment.NewLine

        Try
            Dim setNode As XmlNode = settings.SelectSingleNode("//set")
            ' Assigning InnerXml reparses the combined text into new child nodes, so name must be
            ' a valid element name for the parse to succeed.
            setNode.InnerXml = setNode.InnerXml & template
            settings.Save(settingsPath)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and names a device. Otherwise it opens FormSettings
    ''' with the first device type selected, adding a "Sync PLC" entry when the unlock element
    ''' exists, and returns False. Any exception shows a message box and returns False.
    ''' </summary>
    Public Function loadSettings() As Boolean
        Try
            ' settingsPath holds the folder here and becomes the file path below.
            settingsPath = AppDataFolder & "\settings"

            If Not Directory.Exists(settingsPath) Then
                Directory.CreateDirectory(settingsPath)
            End If

            settingsPath = settingsPath & "\settings.xml"
            If File.Exists(settingsPath) Then
                settings = New XmlDocument
                settings.Load(settingsPath)
                ' An empty device element means no device has been chosen yet, so the user is sent
                ' to the settings form.
                If getDevice() = "" Then
                    Dim form As New FormSettings
                    form.cboDeviceType.SelectedIndex = 0
                    If getTestUnlock() Then
                        form.cboDeviceType.Items.Add("Sync PLC")
                    End If
                    form.Show()
                    Return False
                End If
                ' Walks indexes 0 upward until getDeviceString returns "", which happens at 5.
                ' Each device with no section gets an empty one, so a file lacking, say, a sync
                ' element can still be read by the per-device getters.
                Dim index As Integer = 0
                While Not getDeviceString(index) = ""
                    Dim setNode As XmlNode = settings.SelectSingleNode("//" & getDeviceString(index))
                    If setNode Is Nothing Then
                        addEmptyDevice(getDeviceString(index))
                    End If
                    index += 1
                End While
                Return True
            Else
                ' The file is written first and then loaded, so the in-memory document matches the
                ' disk.
                createSettings()
                settings = New XmlDocument
                settings.Load(settingsPath)
                Dim form As New FormSettings
                form.cboDeviceType.SelectedIndex = 0
                If getTestUnlock() Then
                    form.cboDeviceType.Items.Add("Sync PLC")
                End If
                form.Show()
                Return False
            End If
        Catch ex As Exception
            MsgBox("Unable to load or create settings file.", MsgBoxStyle.Exclamation, "Missing Settings")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns "" when settings is Nothing or has no device element. Parameterless overloads apply
    ''' CInt to this value, so an empty result makes them throw.
    ''' </summary>
    Public Function getDevice() As String
        Try
            Return settings.SelectSingleNode("//device").InnerText
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' The default of -1 means the currently stored device. Any index outside 0 to 4 gives "".
    ''' </summary>
    Public Function getDeviceFullString(Optional ByVal device As Integer = -1) As String
        If device = -1 Then device = CInt(getDevice())
        Select Case device
            Case 0
                Return "MV Drive"
            Case 1
                Return "MX2 Starter"
            Case 2
                Return "MX3 Starter"
            Case 3
                Return "SG Drive"
            Case 4
                Return "Sync PLC"
            Case Else
                Return ""
        End Select
    End Function
    Public Sub setDevice(ByVal device As Integer)
        Try
            ' The integer is stored as its text, e.g. 2 becomes "2". Errors are swallowed.
            settings.SelectSingleNode("//device").InnerText = device
            settings.Save(settingsPath)
        Catch ex As Exception

        End Try

    End Sub
    Public Function getView() As String
        Return getView(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' If no view element exists anywhere, view 0 is added to all five sections and saved.
    ''' Otherwise the requested device's view text is returned, and a missing section or element
    ''' gives "".
    ''' </summary>
    Public Function getView(ByVal device As Integer) As String
        Try
            If settings.SelectNodes("//view").Count = 0 Then
                For index As Integer = 1 To 5
                    ' Index 0 is the device element, so children 1 to 5 are mv through sync in the
                    ' order createSettings writes them. The value returned is "0" whatever device
                    ' was asked for.
                    Dim setNode As XmlNode = settings.SelectSingleNode("//set").ChildNodes(index)
                    setNode.InnerXml = setNode.InnerXml & "<view>0</view>"
                Next
                settings.Save(settingsPath)
                Return "0"
            End If
            ' An index outside 0 to 4 yields the XPath "//", which throws and is caught.
            Return settings.SelectSingleNode("//" & getDeviceString(device)).Item("view").InnerText
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Sub setView(ByVal device As Integer, ByVal view As Integer)
        Try
            ' Fails silently if the device section or its view element is missing.
            settings.SelectSingleNode("//" & getDeviceString(device)).Item("view").InnerText = view
            settings.Save(settingsPath)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' An absent rate element is added as 250 and saved, and any other failure also returns "250".
    ''' </summary>
    Public Function getScanRate() As String
        Try
            If settings.SelectNodes("//rate").Count = 0 Then
                Dim setNode As XmlNode = settings.SelectSingleNode("//set")
                setNode.InnerXml = setNode.InnerXml & "<rate>250</rate>"
                settings.Save(settingsPath)
                Return "250"
            End If
            Return settings.SelectSingleNode("//rate").InnerText
        Catch ex As Exception
            Return "250"
        End Try

    End Function

    ''' <summary>
    ''' The value is saved first. The notice appears only when a FormInterface is passed and it has
    ''' plots, since a running trend keeps its old rate.
    ''' </summary>
    Public Sub setScanRate(ByVal rate As Integer, ByVal f As FormInterface)
        Try
            settings.SelectSingleNode("//rate").InnerText = rate
            settings.Save(settingsPath)
            If Not f Is Nothing AndAlso f.plotCount > 0 Then
                MsgBox("New scan rate will not apply to active trender. Reset trender to apply new rate.", MsgBoxStyle.Information, "Trend Active")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Collects the text of each ipHistory element in document order, giving an empty list when
    ''' there are none.
    ''' </summary>
    Public Function getIPHistory() As List(Of String)
        Dim result As New List(Of String)
        Dim history As XmlNodeList = settings.SelectNodes("//ipHistory")
        For Each node As XmlNode In history
            result.Add(node.InnerText)
        Next
        Return result
    End Function
    ''' <summary>
    ''' Only the presence of an xxUnlock003 element matters; its content is ignored.
    ''' </summary>
    Public Function getTestUnlock() As Boolean
        Dim node As XmlNodeList = settings.SelectNodes("//xxUnlock003")
        If node.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Acts only when the requested state differs from the current one. Removal saves immediately,
    ''' while adding changes only the in-memory document until the next Save.
    ''' </summary>
    Public Sub setTestUnlock(ByVal unlock As Boolean)
        Dim setNode As XmlNode = settings.SelectSingleNode("//set")
        If getTestUnlock() Then
            If Not unlock Then
                ' RemoveChild needs the found element to be a direct child of set, which is where
                ' this method adds it.
                setNode.RemoveChild(setNode.SelectSingleNode("//xxUnlock003"))
                settings.Save(settingsPath)
            End If
        Else
            If unlock Then setNode.InnerXml = setNode.InnerXml & "<xxUnlock003/>"
        End If
    End Sub
    ''' <summary>
    ''' An exact text match already present leaves the list unchanged. newIP is inserted as raw
    ''' markup, so it must be plain text. Nothing is saved here.
    ''' </summary>
    Public Sub addIPHistory(ByVal newIP As String)
        Dim index As XmlNodeList = settings.SelectNodes("//ipHistory")

        For Each node As XmlNode In index
            If node.InnerText = newIP Then Exit Sub
        Next

        Dim setNode As XmlNode = settings.SelectSingleNode("//set")
        setNode.InnerXml = setNode.InnerXml & "<ipHistory>" & newIP & "</ipHistory>"
    End Sub
    Public Function getConnection() As String
        Return getConnection(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Returns "0" for TCP or "1" for serial, as written by setTCP and setSerial, or "" when the
    ''' section or element is missing.
    ''' </summary>
    Public Function getConnection(ByVal device As Integer) As String
        Try
            Return settings.SelectSingleNode("//" & getDeviceString(device)).Item("connection").InnerText
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function getProfile() As String
        Return getProfile(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Returns "" when the device section or its profile element is missing.
    ''' </summary>
    Public Function getProfile(ByVal device As Integer) As String
        Try
            Return settings.SelectSingleNode("//" & getDeviceString(device)).Item("profile").InnerText
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function getTCPSettings() As String()
        Return getTCPSettings(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Returns {ip, port}. It returns the one-element array {" "} when there is no document, the IP
    ''' is empty or the lookup fails, so callers can tell the two cases apart by Length.
    ''' </summary>
    Public Function getTCPSettings(ByVal device As Integer) As String()
        If IsNothing(settings) Then Return {" "}
        ' This runs outside the Try. A missing section leaves devNode as Nothing, and the
        ' NullReferenceException on the next line is caught.
        Dim devNode As XmlNode = settings.SelectSingleNode("//" & getDeviceString(device) & "/tcp")
        Try
            If devNode("ip").InnerText = "" Then Return {" "}
            Return {devNode("ip").InnerText, devNode("port").InnerText}
        Catch ex As Exception

        End Try
        Return {" "}
    End Function

    Public Function getSerialSettings() As Integer()
        Return getSerialSettings(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Returns seven integers: node, com, baud, parity, databits, stopbits, protocol. It returns
    ''' {0} when there is no document, com is empty, or any value fails Convert.ToInt32, e.g. an
    ''' empty baud.
    ''' </summary>
    Public Function getSerialSettings(ByVal device As Integer) As Integer()
        If IsNothing(settings) Then Return {0}
        Dim devNode As XmlNode = settings.SelectSingleNode("//" & getDeviceString(device) & "/serial")
        Try
            If devNode("com").InnerText = "" Then Return {0}
            Return {Convert.ToInt32(devNode("node").InnerText), Convert.ToInt32(devNode("com").InnerText), Convert.ToInt32(devNode("baud").InnerText), _
                    Convert.ToInt32(devNode("parity").InnerText), Convert.ToInt32(devNode("databits").InnerText), Convert.ToInt32(devNode("stopbits").InnerText), _
                    Convert.ToInt32(devNode("protocol").InnerText)}
        Catch ex As Exception

        End Try
        Return {0}
    End Function

    Public Function getDeviceString() As String
        Return getDeviceString(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Maps indexes 0 to 4 to section element names and anything else to "". The "" result ends the
    ''' loop in loadSettings.
    ''' </summary>
    Private Function getDeviceString(ByVal index As Integer) As String
        Select Case index
            Case 0
                Return "mv"
            Case 1
                Return "mx2"
            Case 2
                Return "mx3"
            Case 3
                Return "sg"
            Case 4
                Return "sync"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' True only when the device element has text.
    ''' </summary>
    Public Function checkSettingsExist() As Boolean
        Try
            Dim temp As String = getDevice()
            If temp = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Also makes this device current, marks its connection as "0" (TCP), and saves. With no Try, a
    ''' missing section or element raises to the caller.
    ''' </summary>
    Public Sub setTCP(ByVal device As Integer, ByVal profile As String, ByVal ip As String, ByVal port As String)
        Dim node As XmlNode = settings.SelectSingleNode("//device")
        node.InnerText = device

        node = settings.SelectSingleNode("//" & getDeviceString(device))
        node("connection").InnerText = 0
        node("profile").InnerText = profile
        node("tcp")("ip").InnerText = ip
        node("tcp")("port").InnerText = port
        settings.Save(settingsPath)
    End Sub

    Public Sub setSerial(ByVal device As Integer, ByVal profile As String, ByVal node As Integer, ByVal com As Integer, ByVal baud As Integer, _
                         ByVal parity As Integer, ByVal dataBits As String, ByVal stopBits As Integer, ByVal protocol As Integer)

        ' Same as setTCP, but marks the connection as "1" (serial) and fills all seven serial
        ' fields.
        Dim devNode As XmlNode = settings.SelectSingleNode("//device")
        devNode.InnerText = device
        'added this code to set controller so reconnect can be done after FW upgrade for Sync or other QA features
        devNode = settings.SelectSingleNode("//" & getDeviceString(device))
        devNode("connection").InnerText = 1
        devNode("profile").InnerText = profile
        devNode("serial")("node").InnerText = node
        devNode("serial")("com").InnerText = com
        devNode("serial")("baud").InnerText = baud
        devNode("serial")("parity").InnerText = parity
        devNode("serial")("databits").InnerText = dataBits
        devNode("serial")("stopbits").InnerText = stopBits
        devNode("serial")("protocol").InnerText = protocol

        settings.Save(settingsPath)
    End Sub
    'added code to solve bug of 485 comm for Sync connect post QA firmware flash
    Public Sub setNode(ByVal device As Integer, ByVal node As Integer)
        ' Changes only the stored serial node number for the given device and saves.
        Dim devNode As XmlNode = settings.SelectSingleNode("//" & getDeviceString(device))
        devNode("serial")("node").InnerText = node
        settings.Save(settingsPath)
    End Sub

    Public Function getNode() As Integer
        Return getNode(CInt(getDevice()))
    End Function
    ''' <summary>
    ''' Returns 1 when the section, the element or the integer conversion fails.
    ''' </summary>
    Public Function getNode(ByVal device As Integer) As Integer
        Try
            Return CInt(settings.SelectSingleNode("//" & getDeviceString(device)).Item("serial").Item("node").InnerText)
        Catch ex As Exception
            Return 1
        End Try

    End Function

    ''' <summary>
    ''' Takes the last segment of xmlPath, splitting on either slash. In the legacy layout the
    ''' version is the text between the first "(" and the next ")", e.g. "name(abc).xml" gives
    ''' "abc". Otherwise it is the text before the first dot, e.g. "abc.xml" gives "abc".
    ''' </summary>
    Public Function getVersionFromFile() As String
        Try
            Dim version As String = xmlPath.Split("\"c, "/"c)(xmlPath.Split("\"c, "/"c).Count() - 1)
            If legacyUsed Then
                Return version.Split("(")(1).Split(")")(0)
            Else
                Return version.Split(".")(0)
            End If

        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' A trunk element in the code document takes precedence over the version parsed from the file
    ''' name.
    ''' </summary>
    Public Function getTrunkVersion() As String
        Dim node As XmlNode = xml.SelectSingleNode("//trunk")

        If Not (node Is Nothing) Then
            Dim version As String = node.InnerText
            Return version
        Else
            Return getVersionFromFile()
        End If
    End Function

    ''' <summary>
    ''' Joins the current UI culture's long time and short date patterns with one space. The
    ''' fallback matches the timeFormat text that createSettings writes; the stored setting is not
    ''' read here.
    ''' </summary>
    Public Function getDateTimeFormat() As String
        Try
            Dim value As String = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.LongTimePattern & " " & System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.ShortDatePattern
            Return value
        Catch ex As Exception
            Return "hh:mm:ss tt  MM/dd/yyyy"
        End Try
    End Function

    Public Function getTimeFormat() As String
        Try
            ' Uses the current UI culture's long time pattern, falling back to the fixed pattern
            ' on error.
            Dim value As String = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.LongTimePattern
            Return value
        Catch ex As Exception
            Return "hh:mm:ss tt"
        End Try
    End Function

    Public Function getDateFormat() As String
        Try
            ' Uses the current UI culture's short date pattern, falling back to month/day/year on
            ' error.
            Dim value As String = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.ShortDatePattern
            Return value
        Catch ex As Exception
            Return "MM/dd/yyyy"
        End Try
    End Function
End Module
