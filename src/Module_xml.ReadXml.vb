' Builds the parameter, meter, fault-log and event-log views of a FormInterface from an XML file.
' readXML loads the file into the module's shared xml document, then fills the parameter tabs from
' the profile's partab nodes and the meter tabs from its mettab nodes, creating rows through
' createParam and createMeter from the shared data, cellParam and cellMeter nodes. After the
' parameter pass it resolves the formatTags entries against allTags, and after both passes it
' removes tabs left empty. Fault and Event nodes then become list rows whose cells are bound to
' Modbus tags registered in faultReadGroups and eventReadGroups. List layouts stay suspended from
' the first call to the last.
Imports MBLink
Imports System.Data.OleDb
Imports System.Xml
Partial Module Module_xml
    ''' <summary>
    ''' profile names the XML element whose partab and mettab children define the tabs. Tab pages
    ''' must already exist on the form, because the loops fill existing pages and never add any.
    ''' </summary>
    Public Sub readXML(ByVal profile As String, ByVal path As String, ByVal f As FormInterface, ByVal connected As Boolean, Optional ByVal useTcpGroups As Boolean = False)
        f.suspendListLayouts()
        Dim testGroup As Boolean = False
        ' A device value of "0" sets testGroup, which is passed to every createParam and
        ' createMeter call and decides below whether an unresolved format tag is put into a read
        ' group.
        If getDevice() = "0" Then
            testGroup = True
        End If

        ' legacyUsed is reset before parsing so a value from an earlier load does not carry over,
        ' and xmlPath records which file the shared document came from.
        legacyUsed = False
        xml.Load(path)
        xmlPath = path
        Dim level As Integer
        Dim xNodeParameters As XmlNode
        Dim i As Integer
        Dim nProfiles As XmlNodeList
        Dim z As Integer
        Dim y As Integer
        Dim ln As Integer = 0
        ' paramList holds every data node in document order, and key values in partab and mettab
        ' entries are 1-based positions into it. The two cell lists are templates that are
        ' repeated once for each cell entry.
        Dim paramList As XmlNodeList = xml.SelectNodes("//data")
        Dim cellParamList As XmlNodeList = xml.SelectNodes("//cell/cellParam")
        Dim cellMeterList As XmlNodeList = xml.SelectNodes("//cell/cellMeter")
        Dim cellNumber As String
        Dim cellPrefix As String
        Dim cellReg As Integer
        ' The tcpGroup check looks only at the first data node. If the document has no data node,
        ' tg is Nothing and indexing it throws, so the Catch turns the option off and the load
        ' continues.
        If useTcpGroups = True Then
            Try
                Dim tg As XmlNode = xml.SelectSingleNode("//data")
                If tg("tcpGroup") Is Nothing Then useTcpGroups = False
            Catch ex As Exception
                useTcpGroups = False
            End Try
        End If
        nProfiles = xml.SelectNodes("//" & profile & "/partab")
        ' A document with no partab under config falls back to the test profile. profile keeps the
        ' new value, so the later mettab lookup also reads from test.
        If nProfiles.Count = 0 AndAlso profile.Equals("config") Then
            profile = "test"
            nProfiles = xml.SelectNodes("//" & profile & "/partab")
        End If
        ln = 0
        i = 0
        z = 0
        ' i is the tab page being filled, and z counts partab nodes skipped because they produced
        ' no rows, so the node read is nProfiles(i + z). Example: if partab 0 fills tab 0 and
        ' partab 1 yields nothing, z becomes 1 and tab 1 is retried with partab 2, which
        ' overwrites the name set for the empty one. The loop stops when the tabs or the partab
        ' nodes run out.
        While i <= f.tcParameters.TabPages.Count - 1
            If nProfiles.Count > i + z Then
                Dim xLevel As XmlNode = nProfiles(i + z)
                f.tcParameters.TabPages(i).Text = xLevel("name").InnerText
                Dim lv As bcView = f.getListView(i + 1, 0)
                lv.pageName = xLevel("name").InnerText
                For Each xNodeParameters In xLevel.SelectNodes("par")
                    If xNodeParameters("key") IsNot Nothing Then
                        ' The key text is converted implicitly to an integer, so key 3 selects
                        ' paramList(2), the third data node. A key of zero or past the end of
                        ' paramList throws.
                        level = xNodeParameters("key").InnerText
                        Dim n As XmlNode = paramList(level - 1)
                        ' ln is the row position within the current tab. It advances only when
                        ' createParam returns a row, so the numbering counts only created rows.
                        Dim p As bcViewItem = createParam(i + 1, n, ln, testGroup, useTcpGroups)
                        If p IsNot Nothing Then
                            f.getListView(i + 1, 0).Items.Add(p)
                            ln += 1
                            ' DoEvents lets the form repaint and handle input while a long file
                            ' loads.
                            Application.DoEvents()
                        End If
                    ElseIf xNodeParameters("cell") IsNot Nothing Then
                        cellNumber = xNodeParameters("cell").InnerText
                        ' An empty cell number always includes the block; otherwise the block is
                        ' kept only when the number is at most getCellCount. OrElse keeps
                        ' Integer.Parse from seeing the empty string. Example: with getCellCount
                        ' 4, cell 5 is skipped and cell 3 is built.
                        If cellNumber.Equals("") OrElse Integer.Parse(cellNumber) <= getCellCount Then
                            cellPrefix = xNodeParameters("prefix").InnerText
                            cellReg = xNodeParameters("reg").InnerText
                            ' Every cellParam template is expanded once for this cell with its
                            ' prefix and reg values. One cell entry can therefore add as many rows
                            ' as there are templates that createParam accepts.
                            For Each n As XmlNode In cellParamList
                                Dim p As bcViewItem = createParam(i + 1, n, ln, testGroup, useTcpGroups, cellPrefix, cellReg)
                                If p IsNot Nothing Then
                                    f.getListView(i + 1, 0).Items.Add(p)
                                    ln += 1
                                    Application.DoEvents()
                                End If
                            Next
                        Else
                            'skip, cell not present
                        End If
                    End If
                Next
                ' An empty tab keeps the same page index so the next partab node can fill it, and
                ' z records the skip.
                If lv.Items.Count = 0 Then
                    z += 1
                Else
                    i += 1
                End If
            Else
                Exit While
            End If

            ' ln restarts at zero for each page or retry.
            ln = 0
        End While
        ' Each formatTags entry holds a placeholder holder under a tag name. When allTags has that
        ' name, the placeholder's dependents are moved onto the holder stored in that tag's
        ' myobject: any defTag or unitTag that points at the placeholder is redirected, and the
        ' dependent is added to the new holder's dependentTags. This step runs after the parameter
        ' pass and before the meter pass.
        For Each formatTag As KeyValuePair(Of String, bcTagHolder) In formatTags
            If allTags.ContainsKey(formatTag.Key) Then
                Dim defTag As bcTagHolder = allTags(formatTag.Key).Tag.myobject
                Dim dependentTags As List(Of bcTagHolder) = formatTag.Value.dependentTags
                For Each t As bcTagHolder In dependentTags
                    If t.defTag Is formatTag.Value Then
                        t.defTag = defTag
                    End If
                    If t.unitTag Is formatTag.Value Then
                        t.unitTag = defTag
                    End If
                    defTag.dependentTags.Add(t)
                Next
            Else
                ' When no definition exists, the placeholder's own tag is added to the read group
                ' that getReadGroupFromRegister picks for its name if testGroup is set; otherwise
                ' the placeholder is flagged groupLess.
                If testGroup Then
                    getReadGroupFromRegister(formatTag.Value.tag.Name).AddTag(New Tag() {formatTag.Value.tag})
                Else
                    formatTag.Value.groupLess = True
                End If
            End If
        Next


        ' Meters repeat the parameter scheme with mettab nodes, createMeter, the cellMeter
        ' templates and list views of kind 1. Here ln is reset at the top of each pass rather than
        ' at the end.
        nProfiles = xml.SelectNodes("//" & profile & "/mettab")
        i = 0
        z = 0
        While i <= f.tcMeters.TabPages.Count - 1
            If nProfiles.Count > i + z Then
                Dim xLevel As XmlNode = nProfiles(i + z)
                ln = 0
                f.tcMeters.TabPages(i).Text = xLevel("name").InnerText
                Dim lv As bcView = f.getListView(i + 1, 1)
                lv.pageName = xLevel("name").InnerText
                For Each xNodeMeter As XmlNode In xLevel.SelectNodes("par")
                    Application.DoEvents()
                    If xNodeMeter("key") IsNot Nothing Then
                        level = xNodeMeter("key").InnerText
                        Dim n As XmlNode = paramList(level - 1)
                        Dim p As bcViewItem = createMeter(i + 1, n, ln, testGroup, useTcpGroups)
                        If p IsNot Nothing Then
                            f.getListView(i + 1, 1).Items.Add(p)
                            ln += 1
                            Application.DoEvents()
                        End If
                    ElseIf xNodeMeter("cell") IsNot Nothing Then
                        cellNumber = xNodeMeter("cell").InnerText
                        If cellNumber.Equals("") OrElse Integer.Parse(cellNumber) <= getCellCount Then
                            cellPrefix = xNodeMeter("prefix").InnerText
                            cellReg = xNodeMeter("reg").InnerText
                            For Each n As XmlNode In cellMeterList
                                Dim p As bcViewItem = createMeter(i + 1, n, ln, testGroup, useTcpGroups, cellPrefix, cellReg)
                                If p IsNot Nothing Then
                                    f.getListView(i + 1, 1).Items.Add(p)
                                    ln += 1
                                    Application.DoEvents()
                                End If
                            Next
                        Else
                            'skip, cell not present
                        End If
                    End If

                Next

                If lv.Items.Count = 0 Then
                    z += 1
                Else
                    i += 1
                End If
            Else
                Exit While
            End If
        End While

        ' Tabs are removed from last to first so RemoveAt does not shift pages that are still to
        ' be checked. getListView takes a 1-based page number, hence ixx - 1 for the page index.
        For ixx = f.tcParameters.TabPages.Count To 1 Step -1
            Dim ctrl As ListView = f.getListView(ixx, 0)
            If ctrl.Items.Count < 1 Then
                f.tcParameters.TabPages.RemoveAt(ixx - 1)
            End If
        Next

        For ixx = f.tcMeters.TabPages.Count To 1 Step -1
            Dim ctrl As ListView = f.getListView(ixx, 1)
            If ctrl.Items.Count < 1 Then
                f.tcMeters.TabPages.RemoveAt(ixx - 1)
            End If
        Next

        ' The FaultLog typeID attribute text is converted implicitly to faultLogType. Without a
        ' FaultLog node the standard layout is used, and setupFaultView is called before any row
        ' is added.
        Dim faultType As FormInterface.faultLogType = FormInterface.faultLogType.standard
        Dim xFaults As XmlNode = xml.SelectSingleNode("//FaultLog")
        If xFaults IsNot Nothing Then
            faultType = xFaults.Attributes("typeID").Value
        End If
        f.setupFaultView(faultType)
        nProfiles = xml.SelectNodes("//Fault")
        For Each node As XmlNode In nProfiles
            Dim faultItem As New ListViewItem(node("ParamDefKeyFaults").InnerText)
            ' numFields and stringCount depend on the fault type: standard uses 15 and 14,
            ' groundFault 15 and 13, and SEP 12 and 10. stringCount is how many modbusNFaults tags
            ' are read for each row.
            Dim numFields As Integer = 15
            Dim stringCount As Integer = 14

            Select Case faultType
                Case FormInterface.faultLogType.SEP
                    numFields = 12
                    stringCount = 10
                Case FormInterface.faultLogType.groundFault
                    stringCount = 13
            End Select

            ' The item text is SubItems(0). The loop adds numFields - 1 cells and the following
            ' fifteen lines add fifteen more, so a standard row has 30 subitems and an SEP row 27,
            ' enough for every index up to 14 that the bindings below use.
            For c = 1 To numFields - 1
                faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            Next

            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))


            ' The first ten register tags are read for every fault type, named by the trimmed text
            ' of modbus1Faults through modbus10Faults; a missing element throws. m11 to m14 start
            ' as unnamed tags and are replaced only when stringCount calls for them.
            Dim m1 As New Tag(Trim(node("modbus1Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m2 As New Tag(Trim(node("modbus2Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m3 As New Tag(Trim(node("modbus3Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m4 As New Tag(Trim(node("modbus4Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m5 As New Tag(Trim(node("modbus5Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m6 As New Tag(Trim(node("modbus6Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m7 As New Tag(Trim(node("modbus7Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m8 As New Tag(Trim(node("modbus8Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m9 As New Tag(Trim(node("modbus9Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m10 As New Tag(Trim(node("modbus10Faults").InnerText), Tag.ATOMIC.tpushort)
            Dim m11 As New Tag
            Dim m12 As New Tag
            Dim m13 As New Tag
            Dim m14 As New Tag

            ' faultReadGroups is indexed by column: tag N of every fault row goes into group N -
            ' 1, so one group reads the same field across all faults.
            faultReadGroups(0).AddTag(New Tag() {m1})
            faultReadGroups(1).AddTag(New Tag() {m2})
            faultReadGroups(2).AddTag(New Tag() {m3})
            faultReadGroups(3).AddTag(New Tag() {m4})
            faultReadGroups(4).AddTag(New Tag() {m5})
            faultReadGroups(5).AddTag(New Tag() {m6})
            faultReadGroups(6).AddTag(New Tag() {m7})
            faultReadGroups(7).AddTag(New Tag() {m8})
            faultReadGroups(8).AddTag(New Tag() {m9})
            faultReadGroups(9).AddTag(New Tag() {m10})

            Dim t1 As New bcTagHolder(m1)
            Dim t2 As New bcTagHolder(m2)
            Dim t3 As New bcTagHolder(m3)
            Dim t4 As New bcTagHolder(m4)
            Dim t5 As New bcTagHolder(m5)
            Dim t6 As New bcTagHolder(m6)
            Dim t7 As New bcTagHolder(m7)
            Dim t8 As New bcTagHolder(m8)
            Dim t9 As New bcTagHolder(m9)
            Dim t10 As New bcTagHolder(m10)
            Dim t11 As New bcTagHolder
            Dim t12 As New bcTagHolder
            Dim t13 As New bcTagHolder
            Dim t14 As New bcTagHolder

            ' groundFault and standard read modbus11 to modbus13 into groups 10 to 12. Only
            ' standard, with a count of 14, also reads modbus14 into group 13. SEP leaves t11 to
            ' t14 as empty holders, and its case never binds them.
            If stringCount > 10 Then
                m11 = New Tag(Trim(node("modbus11Faults").InnerText), Tag.ATOMIC.tpushort)
                faultReadGroups(10).AddTag(New Tag() {m11})
                t11 = New bcTagHolder(m11)
                m12 = New Tag(Trim(node("modbus12Faults").InnerText), Tag.ATOMIC.tpushort)
                faultReadGroups(11).AddTag(New Tag() {m12})
                t12 = New bcTagHolder(m12)
                m13 = New Tag(Trim(node("modbus13Faults").InnerText), Tag.ATOMIC.tpushort)
                faultReadGroups(12).AddTag(New Tag() {m13})
                t13 = New bcTagHolder(m13)
                If stringCount > 13 Then
                    m14 = New Tag(Trim(node("modbus14Faults").InnerText), Tag.ATOMIC.tpushort)
                    faultReadGroups(13).AddTag(New Tag() {m14})
                    t14 = New bcTagHolder(m14)
                End If
            End If
            ' Each holder's setUpdate binds a handler and the cells it writes. tagFaultCodeChanged
            ' fills two cells, 1 and 2. In the standard layout the hours and minute-seconds
            ' handlers both target cell 12.
            Select Case faultType
                Case FormInterface.faultLogType.standard
                    t1.setUpdate(AddressOf tagFaultCodeChanged, New Object() {faultItem.SubItems(1), faultItem.SubItems(2)})
                    t2.setUpdate(AddressOf TagSystemStateChanged, New Object() {faultItem.SubItems(3)})
                    t3.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(4)})
                    t4.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(5)})
                    t5.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(6)})
                    t6.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(7)})
                    t7.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(8)})
                    t8.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(9)})
                    t9.setUpdate(AddressOf TagkWChanged, New Object() {faultItem.SubItems(10)})
                    t10.setUpdate(AddressOf TagPeriodChanged, New Object() {faultItem.SubItems(11)})
                    t11.setUpdate(AddressOf TagHoursChanged, New Object() {faultItem.SubItems(12)})
                    t12.setUpdate(AddressOf TagMinuteSecondsChanged, New Object() {faultItem.SubItems(12)})
                    t13.setUpdate(AddressOf TagClassChanged, New Object() {faultItem.SubItems(13)})
                    t14.setUpdate(AddressOf TagClassChanged, New Object() {faultItem.SubItems(14)})

                Case FormInterface.faultLogType.groundFault
                    t1.setUpdate(AddressOf tagFaultCodeChanged, New Object() {faultItem.SubItems(1), faultItem.SubItems(2)})
                    t2.setUpdate(AddressOf TagSystemStateChanged, New Object() {faultItem.SubItems(3)})
                    t3.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(4)})
                    t4.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(5)})
                    t5.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(6)})
                    t6.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(7)})
                    t7.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(8)})
                    t8.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(9)})
                    t9.setUpdate(AddressOf TagkWChanged, New Object() {faultItem.SubItems(10)})
                    t10.setUpdate(AddressOf TagPeriodChanged, New Object() {faultItem.SubItems(11)})
                    ' The ground-fault layout binds only t11 to t13 beyond the first ten, and t14
                    ' gets no update handler.
                    t11.setUpdate(AddressOf tagGroundFaultChanged, New Object() {faultItem.SubItems(12)})
                    t12.setUpdate(AddressOf TagClassChanged, New Object() {faultItem.SubItems(13)})
                    t13.setUpdate(AddressOf TagClassChanged, New Object() {faultItem.SubItems(14)})
                Case FormInterface.faultLogType.SEP
                    ' SEP has one current column and a slip column, binds only t1 to t10, and its
                    ' hours and minute-seconds handlers share cell 10.
                    t1.setUpdate(AddressOf tagFaultCodeChanged, New Object() {faultItem.SubItems(1), faultItem.SubItems(2)})
                    t2.setUpdate(AddressOf TagSystemStateChanged, New Object() {faultItem.SubItems(3)})
                    t3.setUpdate(AddressOf TagCurrentChanged, New Object() {faultItem.SubItems(4)})
                    t4.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(5)})
                    t5.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(6)})
                    t6.setUpdate(AddressOf TagVoltageChanged, New Object() {faultItem.SubItems(7)})
                    t7.setUpdate(AddressOf TagPeriodChanged, New Object() {faultItem.SubItems(8)})
                    t8.setUpdate(AddressOf TagSlipChanged, New Object() {faultItem.SubItems(9)})
                    t9.setUpdate(AddressOf TagHoursChanged, New Object() {faultItem.SubItems(10)})
                    t10.setUpdate(AddressOf TagMinuteSecondsChanged, New Object() {faultItem.SubItems(10)})
            End Select

            f._tagViewFaults.Items.Add(faultItem)
        Next

        ' y is the 1-based position of the event in document order and decides which read groups
        ' its three tags join.
        nProfiles = xml.SelectNodes("//Event")
        y = 1
        For Each node As XmlNode In nProfiles
            Dim faultItem As New ListViewItem(node("ParamDefKey").InnerText)
            ' Turning off item style lets each cell carry its own colors and font.
            faultItem.UseItemStyleForSubItems = False
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            faultItem.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))

            ' The code and system state registers are single tpushort values, and m3 uses tpuint
            ' for the time value. All three have a length of 1.
            Dim m1 As New Tag(Trim(node("modbus").InnerText))
            m1.DataType = Tag.ATOMIC.tpushort
            m1.Length = 1
            Dim t1 As New bcTagHolder(m1)
            ' TagCodeChanged writes cells 1 and 2, like the fault code handler.
            t1.setUpdate(AddressOf TagCodeChanged, New Object() {faultItem.SubItems(1), faultItem.SubItems(2)})

            Dim m2 As New Tag(Trim(node("modbus2").InnerText))
            m2.DataType = Tag.ATOMIC.tpushort
            m2.Length = 1
            Dim t2 As New bcTagHolder(m2)
            t2.setUpdate(AddressOf TagSystemStateChanged, New Object() {faultItem.SubItems(3)})

            Dim m3 As New Tag(Trim(node("modbus3").InnerText))
            m3.DataType = Tag.ATOMIC.tpuint
            m3.Length = 1
            Dim t3 As New bcTagHolder(m3)
            t3.setUpdate(AddressOf TagTimeChanged, New Object() {faultItem.SubItems(4)})

            ' Events 1 to 50 put code and state in groups 0 and 1, and events 51 and later use
            ' groups 2 and 3. Time tags change group every 25 events, from 4 through 7. Example:
            ' event 30 uses groups 0, 1 and 5, and event 80 uses 2, 3 and 7. Every event past 100
            ' also lands in groups 2, 3 and 7.
            If (y < 26) Then
                eventReadGroups(0).AddTag(New Tag() {m1})
                eventReadGroups(1).AddTag(New Tag() {m2})
                eventReadGroups(4).AddTag(New Tag() {m3})
            ElseIf y < 51 Then
                eventReadGroups(0).AddTag(New Tag() {m1})
                eventReadGroups(1).AddTag(New Tag() {m2})
                eventReadGroups(5).AddTag(New Tag() {m3})
            ElseIf y < 76 Then
                eventReadGroups(2).AddTag(New Tag() {m1})
                eventReadGroups(3).AddTag(New Tag() {m2})
                eventReadGroups(6).AddTag(New Tag() {m3})
            Else
                eventReadGroups(2).AddTag(New Tag() {m1})
                eventReadGroups(3).AddTag(New Tag() {m2})
                eventReadGroups(7).AddTag(New Tag() {m3})
            End If


            f._tagViewEvents.Items.Add(faultItem)
            y += 1
        Next

        ' This pairs with suspendListLayouts at the start, so the views lay out again once all
        ' rows are loaded.
        f.resumeListLayouts()
    End Sub


End Module
