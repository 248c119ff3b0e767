' Loads a legacy-format parameter XML into the shared xml document and fills the form's parameter,
' meter, fault and event list views from it. Each row gets a Tag added to a read group and a
' bcTagHolder whose update callback writes into that row. Records are linked by 1-based keys:
' Strings, Parameters and Meters are indexed by position as key minus 1, while list, enum and
' string lookups use XPath value matches. readLegacyXML sets legacyUsed, which makes GetEnumList
' read the legacy Enum/StrDefKey layout. getLegacyString resolves single string keys against the
' same loaded document, and the read groups and allTags are shared module state filled here.
Imports MBLink
Imports System.Math
Imports System.IO
Imports System.Reflection

Partial Module Module_xml

    '' XML Functions

    Sub readLegacyXML(path As String, f As FormInterface)
        ' Set first, because GetEnumList reads this flag to choose the legacy Enum layout for the
        ' document loaded below.
        legacyUsed = True
        f.hideGroup()
        ' Loads into the module-level document that getLegacyString and GetEnumList query later; a
        ' malformed file throws here, after hideGroup has already run.
        xml.Load(path)
        xmlPath = path

        Dim enums As Xml.XmlNodeList
        Dim faults As Xml.XmlNodeList
        Dim events As Xml.XmlNodeList

        Dim strrev As String = ""
        Dim returnval As String = ""

        Dim strHeader As String = ""

        ' Each list holds the matching elements in document order, so a 1-based key indexes it at
        ' key minus 1: key 1 is item 0.
        Dim pGroups As Xml.XmlNodeList = xml.SelectNodes("//Groups")
        Dim pList As Xml.XmlNodeList = xml.SelectNodes("//Parameters")
        Dim mGroups As Xml.XmlNodeList = xml.SelectNodes("//MeterGroups")
        Dim mList As Xml.XmlNodeList = xml.SelectNodes("//Meters")
        Dim SL As Xml.XmlNodeList = xml.SelectNodes("//Strings")
        enums = xml.SelectNodes("//Enum")
        faults = xml.SelectNodes("//Faults")
        events = xml.SelectNodes("//Events")

        Dim i As Integer = 0
        Dim p As Integer = 0

        ' i counts processed groups and picks the ListView, while the group's own ParamGroupKey
        ' picks the tab to rename; p is each row's order inside its group and is reset after every
        ' group.
        For Each pageNode As Xml.XmlNode In pGroups
            ' StrDefKey is 1-based, so key 5 reads the second child (the text) of the fifth
            ' Strings element, SL.Item(4); non-numeric key text fails the implicit
            ' string-to-integer conversion.
            strHeader = SL.Item(pageNode("StrDefKey").InnerText - 1).ChildNodes(1).InnerText
            Dim x As Integer = pageNode("ParamGroupKey").InnerText
            f.tcParameters.TabPages(x - 1).Text = strHeader
            Dim lv As ListView = f.getListView(i + 1, 0)
            ' XPath filter on a child element's value, for example x = 2 gives
            ' //ParameterList[ParamListKey=2], selecting the rows of this group.
            Dim pLists As Xml.XmlNodeList = xml.SelectNodes("//ParameterList[ParamListKey=" & x & "]")
            For Each pListItem As Xml.XmlNode In pLists
                ' Lets the form process pending messages during a long load, so UI events can run
                ' while the views are only partly built.
                Application.DoEvents()
                ' Get correct parameter item from our big list!
                Dim pLItem As Xml.XmlNode = pList(pListItem.ChildNodes(2).InnerText - 1)
                ' Item text stays empty; name, a blank, the formatted value and the address become
                ' SubItems 1 to 4.
                Dim v1 As New bcViewItem("")


                v1.enumKey = pLItem.ChildNodes(5).InnerText


                v1.order = p
                v1.scale = pLItem.ChildNodes(15).InnerText
                ' A multiplier of 0 in the file is stored as 1.
                If v1.scale = 0 Then v1.scale = 1
                ' Limits are read only for plain numeric parameters; enumerated ones (non-zero
                ' enumKey) keep their default min and max.
                If v1.enumKey = 0 Then
                    v1.min = pLItem.ChildNodes(3).InnerText
                    v1.max = pLItem.ChildNodes(4).InnerText
                End If

                v1.unit = pLItem.ChildNodes(17).InnerText          '' Unit
                strrev = SL.Item(pLItem.ChildNodes(1).InnerText - 1).ChildNodes(1).InnerText
                ' name
                v1.SubItems.Add(strrev)

                v1.SubItems.Add("")
                ' Called after scale, enumKey, limits and unit are set, so the item passed is
                ' fully configured; the tenth child supplies the raw value.
                v1.SubItems.Add(getValue(v1, pLItem.ChildNodes(9).InnerText, True))

                v1.SubItems.Add(pLItem.ChildNodes(7).InnerText)
                lv.Items.Add(v1)


                ' Child 8 holds the data type as a number converted implicitly to the enum; the
                ' address is trimmed for the tag but not for the allTags key.
                Dim atmValue As Tag.ATOMIC = pLItem.ChildNodes(8).InnerText
                Dim tmpTag As New Tag(Trim(pLItem.ChildNodes(7).InnerText), atmValue)
                tmpTag.Length = 1
                ' ReadGroup is looked up by name, unlike the positional fields, and chooses which
                ' group getReadGroup returns for this tag.
                Dim readGroup As Integer = pLItem("ReadGroup").InnerText

                getReadGroup(readGroup).AddTag(tmpTag)
                v1.Tag = tmpTag
                Dim th As New bcTagHolder(tmpTag)
                ' The row itself is the callback argument, so tagChanged can update that list row
                ' when the tag changes.
                th.setUpdate(AddressOf tagChanged, {v1}, "", 0)
                ' Keyed by the untrimmed address text; when two parameters share an address only
                ' the first row is registered.
                If Not allTags.ContainsKey(pLItem.ChildNodes(7).InnerText) Then allTags.Add(pLItem.ChildNodes(7).InnerText, v1)
                p += 1
            Next
            p = 0
            i += 1

        Next
        ' Tabs beyond the number of groups read are removed; a tab must already exist for each
        ' ParamGroupKey used, since tab x-1 is indexed directly.
        While f.tcParameters.TabPages.Count > i
            f.tcParameters.TabPages.RemoveAt(i)
        End While


        '' Now do the same for meters!
        i = 0
        p = 0
        ' Same pattern as parameters, but Meters fields are mostly read by element name; the tab
        ' and row filter still use ParamGroupKey and ParamListKey.
        For Each pageNode As Xml.XmlNode In mGroups
            strHeader = SL.Item(pageNode("StrDefKey").InnerText - 1).ChildNodes(1).InnerText
            Dim x As Integer = pageNode("ParamGroupKey").InnerText
            f.tcMeters.TabPages(x - 1).Text = strHeader
            Dim lv As ListView = f.getListView(i + 1, 1)
            Dim pLists As Xml.XmlNodeList = xml.SelectNodes("//MeterList[ParamListKey=" & x & "]")
            For Each pListItem As Xml.XmlNode In pLists
                Application.DoEvents()
                ' Get correct parameter item from our big list!
                Dim pLItem As Xml.XmlNode = mList(pListItem.ChildNodes(2).InnerText - 1)

                Dim v1 As New bcViewItem("")
                Dim modbus As String

                v1.enumKey = pLItem("EnumKey").InnerText
                v1.order = p
                v1.scale = pLItem("multiplier").InnerText
                If v1.scale = 0 Then v1.scale = 1

                v1.unit = pLItem("unit").InnerText          '' Unit
                v1.bcFunction = pLItem("bcFunction").InnerText

                Dim atmValue As Tag.ATOMIC = pLItem("SelectedIndex").InnerText
                modbus = Trim(pLItem("modbus").InnerText)

                ' Boolean meters become a bit tag: the function is cleared, the address gains a
                ' 1-based bit suffix and the data type is reset to 0. Example: modbus 40010 with
                ' bcFunctionValue 3 becomes 40010.4.
                If v1.bcFunction = "bcBool" Then
                    v1.bcFunction = ""
                    modbus &= "." & (Trim(pLItem("bcFunctionValue").InnerText) + 1)
                    atmValue = 0
                End If

                strrev = SL.Item(pLItem.ChildNodes(1).InnerText - 1).ChildNodes(1).InnerText
                ' name
                v1.SubItems.Add(strrev)

                v1.SubItems.Add("")
                v1.SubItems.Add(modbus)

                lv.Items.Add(v1)

                Dim tmpTag As New Tag(modbus, atmValue)
                ' Meter tags take their length from bcFunctionLength, whereas parameter tags are
                ' always length 1.
                tmpTag.Length = pLItem("bcFunctionLength").InnerText
                Dim readGroup As Integer = pLItem("ReadGroup").InnerText

                getReadGroup(readGroup).AddTag(tmpTag)
                v1.Tag = tmpTag
                Dim th As New bcTagHolder(tmpTag)
                th.setUpdate(AddressOf tagMeterChanged, {v1}, "", 0)
                ' This key uses the eighth child by position, not the modbus element used for the
                ' tag address.
                If Not allTags.ContainsKey(pLItem.ChildNodes(7).InnerText) Then allTags.Add(pLItem.ChildNodes(7).InnerText, v1)
                p += 1

            Next
            p = 0
            i += 1
        Next
        '' Now for our Meter tab
        While f.tcMeters.TabPages.Count > i
            f.tcMeters.TabPages.RemoveAt(i)
        End While

        '' Now for faults
        ' The standard columns without Code: updateFaults shows the code beside the fault name.
        f.setupFaultView()
        ' Column index 2 is removed right after setupFaultView builds the columns and before any
        ' row is added.
        f._tagViewFaults.Columns.RemoveAt(2)

        For Each tmpFault As Xml.XmlNode In faults
            ' Item text plus thirteen added sub-items gives SubItems 0 to 13, the slots the fault
            ' callbacks below write into.
            Dim fault1 As New ListViewItem(tmpFault("ParamDefKeyFaults").InnerText)
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))
            fault1.SubItems.Add(New bcViewSubItem("", f._tagViewFaults))

            ' The first element is named modus1Faults and the rest modbus2Faults to
            ' modbus14Faults; a missing element yields Nothing and throws here.
            Dim tagF1 As New Tag(Trim(tmpFault("modus1Faults").InnerText))
            Dim tagF2 As New Tag(Trim(tmpFault("modbus2Faults").InnerText))
            Dim tagF3 As New Tag(Trim(tmpFault("modbus3Faults").InnerText))
            Dim tagF4 As New Tag(Trim(tmpFault("modbus4Faults").InnerText))
            Dim tagF5 As New Tag(Trim(tmpFault("modbus5Faults").InnerText))
            Dim tagF6 As New Tag(Trim(tmpFault("modbus6Faults").InnerText))
            Dim tagF7 As New Tag(Trim(tmpFault("modbus7Faults").InnerText))
            Dim tagF8 As New Tag(Trim(tmpFault("modbus8Faults").InnerText))
            Dim tagF9 As New Tag(Trim(tmpFault("modbus9Faults").InnerText))
            Dim tagF10 As New Tag(Trim(tmpFault("modbus10Faults").InnerText))
            Dim tagF11 As New Tag(Trim(tmpFault("modbus11Faults").InnerText))
            Dim tagF12 As New Tag(Trim(tmpFault("modbus12Faults").InnerText))
            Dim tagF13 As New Tag(Trim(tmpFault("modbus13Faults").InnerText))
            Dim tagF14 As New Tag(Trim(tmpFault("modbus14Faults").InnerText))

            ' Every fault tag is a length-1 X1 tag, and tag k goes into faultReadGroups(k-1), so
            ' that array needs at least fourteen groups.
            tagF1.DataType = Tag.ATOMIC.X1
            tagF1.Length = 1
            faultReadGroups(0).AddTag(tagF1)

            Dim t0 As New bcTagHolder(tagF1)
            t0.setUpdate(AddressOf updateFaults, {fault1.SubItems(1)}, "", 0)

            tagF2.DataType = Tag.ATOMIC.X1
            tagF2.Length = 1
            faultReadGroups(1).AddTag(tagF2)

            Dim t1 As New bcTagHolder(tagF2)
            t1.setUpdate(AddressOf TagSystemStateChanged, {fault1.SubItems(2)}, "", 0)

            tagF3.DataType = Tag.ATOMIC.X1
            tagF3.Length = 1
            faultReadGroups(2).AddTag(tagF3)

            Dim t2 As New bcTagHolder(tagF3)
            t2.setUpdate(AddressOf TagCurrentChanged, {fault1.SubItems(3)}, "", 0)

            tagF4.DataType = Tag.ATOMIC.X1
            tagF4.Length = 1
            faultReadGroups(3).AddTag(tagF4)

            Dim t3 As New bcTagHolder(tagF4)
            t3.setUpdate(AddressOf TagCurrentChanged, {fault1.SubItems(4)}, "", 0)

            tagF5.DataType = Tag.ATOMIC.X1
            tagF5.Length = 1
            faultReadGroups(4).AddTag(tagF5)

            Dim t4 As New bcTagHolder(tagF5)
            t4.setUpdate(AddressOf TagCurrentChanged, {fault1.SubItems(5)}, "", 0)

            tagF6.DataType = Tag.ATOMIC.X1
            tagF6.Length = 1
            faultReadGroups(5).AddTag(tagF6)

            Dim t5 As New bcTagHolder(tagF6)
            t5.setUpdate(AddressOf TagVoltageChanged, {fault1.SubItems(6)}, "", 0)

            tagF7.DataType = Tag.ATOMIC.X1
            tagF7.Length = 1
            faultReadGroups(6).AddTag(tagF7)

            Dim t6 As New bcTagHolder(tagF7)
            t6.setUpdate(AddressOf TagVoltageChanged, {fault1.SubItems(7)}, "", 0)

            tagF8.DataType = Tag.ATOMIC.X1
            tagF8.Length = 1
            faultReadGroups(7).AddTag(tagF8)

            Dim t7 As New bcTagHolder(tagF8)
            t7.setUpdate(AddressOf TagVoltageChanged, {fault1.SubItems(8)}, "", 0)

            tagF9.DataType = Tag.ATOMIC.X1
            tagF9.Length = 1
            faultReadGroups(8).AddTag(tagF9)

            Dim t8 As New bcTagHolder(tagF9)
            t8.setUpdate(AddressOf TagkWChanged, {fault1.SubItems(9)}, "", 0)

            tagF10.DataType = Tag.ATOMIC.X1
            tagF10.Length = 1
            faultReadGroups(9).AddTag(tagF10)

            Dim t9 As New bcTagHolder(tagF10)
            t9.setUpdate(AddressOf TagPeriodChanged, {fault1.SubItems(10)}, "", 0)

            tagF11.DataType = Tag.ATOMIC.X1
            tagF11.Length = 1
            faultReadGroups(10).AddTag(tagF11)

            Dim t10 As New bcTagHolder(tagF11)
            t10.setUpdate(AddressOf TagHoursChanged, {fault1.SubItems(11)}, "", 0)

            tagF12.DataType = Tag.ATOMIC.X1
            tagF12.Length = 1
            faultReadGroups(11).AddTag(tagF12)

            Dim t11 As New bcTagHolder(tagF12)
            ' TagMinuteSecondsChanged writes the same SubItems(11) as the hours handler, so from
            ' here the two class tags feed SubItems 12 and 13.
            t11.setUpdate(AddressOf TagMinuteSecondsChanged, {fault1.SubItems(11)}, "", 0)

            tagF13.DataType = Tag.ATOMIC.X1
            tagF13.Length = 1
            faultReadGroups(12).AddTag(tagF13)

            Dim t12 As New bcTagHolder(tagF13)
            t12.setUpdate(AddressOf TagClassChanged, {fault1.SubItems(12)}, "", 0)

            tagF14.DataType = Tag.ATOMIC.X1
            tagF14.Length = 1
            faultReadGroups(13).AddTag(tagF14)

            Dim t13 As New bcTagHolder(tagF14)
            t13.setUpdate(AddressOf TagClassChanged, {fault1.SubItems(13)}, "", 0)


            ' The row is added only after all callbacks are bound to its sub-items.
            f._tagViewFaults.Items.Add(fault1)
        Next


        ' And finally events
        For Each tmpEvt As Xml.XmlNode In events
            Dim event1 As New ListViewItem(tmpEvt("ParamDefKey").InnerText)
            ' Turning off the item style lets each sub-item be styled on its own.
            event1.UseItemStyleForSubItems = False
            event1.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            event1.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            event1.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))
            event1.SubItems.Add(New bcViewSubItem("", f._tagViewEvents))

            Dim tagE1 As New Tag(Trim(tmpEvt("modbus").InnerText))
            tagE1.DataType = Tag.ATOMIC.X1
            tagE1.Length = 1
            ' Event tags use eventReadGroups 0 to 2, one per tag, so that array needs at least
            ' three groups.
            eventReadGroups(0).AddTag(tagE1)

            Dim t1 As New bcTagHolder(tagE1)
            ' TagCodeChanged writes two columns from one bit.
            t1.setUpdate(AddressOf TagCodeChanged, {event1.SubItems(1), event1.SubItems(2)}, "", 0)


            Dim tagE2 As New Tag(Trim(tmpEvt("modbus2").InnerText))
            tagE2.DataType = Tag.ATOMIC.X1
            tagE2.Length = 1
            eventReadGroups(1).AddTag(tagE2)

            Dim t2 As New bcTagHolder(tagE2)
            t2.setUpdate(AddressOf TagSystemStateChanged, {event1.SubItems(3)}, "", 0)

            Dim tagE3 As New Tag(Trim(tmpEvt("modbus3").InnerText))
            ' The third event tag's type comes from the number 6 cast to Tag.ATOMIC instead of X1.
            tagE3.DataType = CType(6, Tag.ATOMIC)
            tagE3.Length = 1
            eventReadGroups(2).AddTag(tagE3)
            Dim t3 As New bcTagHolder(tagE3)
            t3.setUpdate(AddressOf TagTimeChanged, {event1.SubItems(4)}, "", 0)

            f._tagViewEvents.Items.Add(event1)
        Next
    End Sub

    ''' <summary>
    ''' Matches StrDefKey by value instead of by position; when no element matches, SelectSingleNode
    ''' returns Nothing, the exception is caught and an empty string is returned.
    ''' </summary>
    Function getLegacyString(key As Integer) As String
        Try
            getLegacyString = xml.SelectSingleNode("//Strings[StrDefKey=" & key & "]").ChildNodes(1).InnerText
        Catch ex As Exception
            getLegacyString = ""
        End Try
    End Function


    ''' <summary>
    ''' Returns the display texts of an enum, in one of two document layouts chosen by legacyUsed.
    ''' </summary>
    Function GetEnumList(key As Integer) As String()
        If legacyUsed Then
            Dim items As Xml.XmlNodeList
            items = xml.SelectNodes("//Enum[EnumKey=" & key & "]")
            ' Sized to the number of Enum entries with this key, so no match gives an empty array
            ' (upper bound -1); each text comes from the Strings element with the entry's
            ' StrDefKey, and a missing one throws.
            Dim arr(items.Count - 1) As String

            For i = 0 To items.Count - 1
                arr(i) = xml.SelectSingleNode("//Strings[StrDefKey=" & items(i)("StrDefKey").InnerText & "]").ChildNodes(1).InnerText
            Next
            Return arr

        Else

            Dim items As Xml.XmlNodeList
            ' This layout puts the key in the element name, for example key 3 selects every Enum3
            ' element.
            items = xml.SelectNodes("//Enum" & key)
            Dim count As Integer = items.Count
            ' val on the first element is a leading offset; at least one element must match,
            ' because items(0) is read directly.
            Dim val As Integer = items(0)("val").InnerText
            If val <> 0 Then
                count += val
            End If
            Dim arr(count - 1) As String

            ' Slots below val stay blank so that array index equals enum value. Example: three
            ' elements with val 2 give count 5 and "", "", s0, s1, s2.
            For i = 0 To count - 1
                If i < val Then
                    arr(i) = ""
                Else
                    arr(i) = items(i - val)("String").InnerText
                End If
            Next
            Return arr

        End If


    End Function

End Module
