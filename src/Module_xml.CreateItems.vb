' Builds list view items for parameter and meter nodes of an XML definition, each backed by a tag
' held in a bcTagHolder. Both functions take the register string either from the node's "register"
' text or from its "offset" plus a start address. They then choose a read group, add the tag to it
' and attach a change callback that receives the new item. They share module-level state:
' formatTags holds one holder per register that drives a conditional unit or default, and allTags
' maps register strings to items.
Imports System.Xml
Imports MBLink
Partial Module Module_xml

    ''' <summary>
    ''' Returns Nothing when useTcpGroups is set and the node's tcpGroup is -1. That return comes
    ''' before any tag, formatTags entry or allTags entry is created, so a skipped node leaves no
    ''' shared state behind.
    ''' </summary>
    Private Function createParam(ByVal page As Integer, ByVal parNode As XmlNode, ByVal order As Integer, ByVal autoGroup As Boolean, ByVal useTcpGroups As Boolean, Optional ByVal prefix As String = "", Optional ByVal startAddress As Integer = 0) As bcViewItem

        Dim reqStr As String
        ' With a start address above zero the register is relative: offset 4 and start 1000 give
        ' "1004", or "1004.3" when the bit element holds "3". A start address of zero or less uses
        ' the register text as written.
        If startAddress > 0 Then
            Dim addr As Integer = CInt(parNode.Item("offset").InnerText)
            addr = addr + startAddress
            If Not parNode.Item("bit").InnerText.Equals("") Then
                'there is a bit in the offset, add it to the register string
                reqStr = addr.ToString & "." & parNode.Item("bit").InnerText
            Else
                reqStr = addr.ToString
            End If
        Else
            reqStr = parNode.Item("register").InnerText
        End If
        ' The text is converted implicitly to Integer, so a non-numeric readGroup or tcpGroup
        ' throws.
        Dim grp As Integer = parNode.Item("readGroup").InnerText
        If useTcpGroups Then
            grp = parNode.Item("tcpGroup").InnerText
            If grp = "-1" Then Return Nothing
        End If

        Dim t As MBLink.Tag.ATOMIC = parNode.Item("dataType").InnerText

        Dim th As New bcTagHolder(reqStr, t, 1) 'make a new tagholder for the register
        Dim prTag = th.tag 'the link tag
        prTag.Length = parNode.Item("length").InnerText

        Dim newItem As New bcViewItem(parNode.Item("group").InnerText)
        newItem.type = bcViewItem.itemType.Parameter
        newItem.page = page
        newItem.enumKey = parNode.Item("enum").InnerText
        newItem.order = order
        newItem.scale = parNode.Item("scale").InnerText
        newItem.lock = parNode.Item("lock").InnerText
        newItem.def = parNode.Item("default").InnerText
        ' Min and max are set only for non-enumerated parameters (enumKey 0); enumerated items
        ' keep whatever the constructor gave them.
        If newItem.enumKey = 0 Then
            newItem.min = getValue(newItem, parNode.Item("min").InnerText, True)
            newItem.max = getValue(newItem, parNode.Item("max").InnerText, True)
        End If
        newItem.unit = parNode.Item("unit").InnerText
        'check if has conditional unit
        Dim condUnitNode As XmlNode = parNode.SelectSingleNode("conditionalUnit")
        If condUnitNode Is Nothing Then
            'nope
        Else
            Dim fmtReqStr As String = condUnitNode.Item("register").InnerText
            Dim fmtString As String = condUnitNode.Item("unitFormat").InnerText
            Dim fmtTag As bcTagHolder
            ' Each controlling register gets a single holder, reused by every parameter that names
            ' it. This parameter's holder is added to that holder's dependentTags list at most
            ' once, even if several conditions point at the same register.
            If formatTags.ContainsKey(fmtReqStr) Then
                'a tagholder already exists for this address
                fmtTag = formatTags.Item(fmtReqStr)
            Else
                'add a new tagholder
                fmtTag = New bcTagHolder(fmtReqStr, condUnitNode.Item("dataType").InnerText, 1)
                formatTags.Add(fmtReqStr, fmtTag)
            End If
            th.unitTag = fmtTag
            newItem.unitFormat = fmtString
            If Not fmtTag.dependentTags.Contains(th) Then
                fmtTag.dependentTags.Add(th)
            End If
        End If

        If parNode.Item("function").InnerText <> "" And parNode.Item("function").InnerText <> "0" Then newItem.bcFunction = parNode.Item("function").InnerText
        If Not prefix.Equals("") Then
            newItem.SubItems.Add(prefix & " " & parNode.Item("name").InnerText)
        Else
            newItem.SubItems.Add(parNode.Item("name").InnerText)
        End If
        newItem.SubItems.Add("")

        Dim deflt As String
        deflt = parNode.Item("default").InnerText
        'check if has conditional default
        Dim condDefNode As XmlNode = parNode.SelectSingleNode("conditionalDefault")
        ' The default shown in the list is the getValue result, computed before the conditional
        ' default is wired up.
        deflt = getValue(newItem, parNode.Item("default").InnerText, True)

        If condDefNode Is Nothing Then
            'nope
        Else
            Dim fmtReqStr As String = condDefNode.Item("register").InnerText
            Dim fmtTag As bcTagHolder
            If formatTags.ContainsKey(fmtReqStr) Then
                'a tagholder already exists for this address
                fmtTag = formatTags.Item(fmtReqStr)
            Else
                'add a new tagholder
                fmtTag = New bcTagHolder(fmtReqStr, condDefNode.Item("dataType").InnerText, 1)
                formatTags.Add(fmtReqStr, fmtTag)
            End If
            ' The same dependent check as for the unit applies, so a parameter that has both a
            ' conditional unit and a conditional default on one register is listed once.
            If Not fmtTag.dependentTags.Contains(th) Then
                fmtTag.dependentTags.Add(th)
            End If
            th.defTag = fmtTag
            newItem.defFormat = condDefNode.Item("defaultFormat").InnerText
        End If

        ' Subitems end up in this order: name, an empty column, default, displayed register.
        newItem.SubItems.Add(deflt)
        Dim showStr As String = reqStr '(this is for creating a modified register string as displayed on the param sets panel)
        ' Only the displayed text is shifted: "700.3" shows as "700.2", while reqStr keeps "700.3"
        ' for the tag and the allTags key. Text after the dot that is not numeric makes
        ' Integer.Parse throw.
        If reqStr.Contains(".") Then
            'if it has a bit position in the register, remove 1 for display
            Dim parts() As String = reqStr.Split("."c)
            Dim bit As Integer = Integer.Parse(parts(1))
            bit = bit - 1
            showStr = parts(0) & "." & bit
        End If

        newItem.SubItems.Add(showStr)


        ' With autoGroup the group comes from the register string; otherwise grp is used, which
        ' holds tcpGroup when useTcpGroups is set and readGroup otherwise.
        If autoGroup Then
            getReadGroupFromRegister(reqStr).AddTag(New Tag() {prTag})
        Else
            getReadGroup(grp).AddTag(New Tag() {prTag})
        End If
        newItem.Tag = prTag


        ' tagChanged is registered with this item as its single argument, so an update can find
        ' the row it belongs to.
        th.setUpdate(AddressOf tagChanged, New Object() {newItem}, "", 0)
        'allTags is a dictionary for all items on all pages keyed to their addresses.
        'Multiple bits from the same address get added as different keys, eg 700, 700-1, etc.
        If Not allTags.ContainsKey(reqStr) Then
            allTags.Add(reqStr, newItem)
        Else
            ' Duplicate registers get numbered keys: a second item at "700.1" is stored as
            ' "700.1-1" and a third as "700.1-2". The loop keeps counting until it finds an unused
            ' key, so no item is lost.
            Dim s As Integer = 1
            Dim k As String
            Do
                k = reqStr & "-" & s
                s = s + 1
            Loop While allTags.ContainsKey(k)
            allTags.Add(k, newItem)
        End If
        Return newItem
    End Function

    ''' <summary>
    ''' Meters follow the same steps as parameters but have no conditional unit or default. Min and
    ''' max are taken as raw text rather than through getValue, and the function is always assigned.
    ''' The return type is left undeclared, so the function returns Object.
    ''' </summary>
    Private Function createMeter(ByVal page As Integer, ByVal metNode As XmlNode, ByVal order As Integer, ByVal autoGroup As Boolean, ByVal useTcpGroups As Boolean, Optional ByVal prefix As String = "", Optional ByVal startAddress As Integer = 0)
        Dim grp As Integer = metNode.Item("readGroup").InnerText
        If useTcpGroups Then
            grp = metNode.Item("tcpGroup").InnerText
            If grp = "-1" Then Return Nothing
        End If
        Dim newItem As New bcViewItem(metNode.Item("group").InnerText)
        newItem.type = bcViewItem.itemType.Meter
        newItem.page = page
        newItem.enumKey = metNode.Item("enum").InnerText
        newItem.order = order
        newItem.unit = metNode.Item("unit").InnerText
        newItem.scale = metNode.Item("scale").InnerText
        newItem.bcFunction = metNode.Item("function").InnerText
        newItem.min = metNode.Item("min").InnerText
        newItem.max = metNode.Item("max").InnerText
        If Not prefix.Equals("") Then
            newItem.SubItems.Add(prefix & " " & metNode.Item("name").InnerText)
        Else
            newItem.SubItems.Add(metNode.Item("name").InnerText)
        End If
        newItem.SubItems.Add("")
        Dim regStr As String
        If startAddress > 0 Then
            Dim addr As Integer = CInt(metNode.Item("offset").InnerText)
            addr = addr + startAddress
            If Not metNode.Item("bit").InnerText.Equals("") Then
                'there is a bit in the offset, add it to the register string
                regStr = addr.ToString & "." & metNode.Item("bit").InnerText
            Else
                regStr = addr.ToString
            End If
        Else
            regStr = metNode.Item("register").InnerText
        End If
        Dim showStr As String = regStr '(this is for creating a modified register string as displayed on the param sets panel)
        If regStr.Contains(".") Then
            'if it has a bit position in the register, remove 1 for display
            Dim parts() As String = regStr.Split("."c)
            Dim bit As Integer = Integer.Parse(parts(1))
            bit = bit - 1
            showStr = parts(0) & "." & bit
            ' The stored bit is the display value, one less than the bit written in the XML.
            newItem.bit = bit
        End If
        newItem.SubItems.Add(showStr)

        'Make tag
        Dim t As MBLink.Tag.ATOMIC = metNode.Item("dataType").InnerText

        Dim th As New bcTagHolder(regStr, t, 1)
        Dim newTag = th.tag
        ' Length is parsed explicitly, so non-numeric text throws here before the tag is grouped.
        newTag.Length = Integer.Parse(metNode.Item("length").InnerText)

        If autoGroup Then
            getReadGroupFromRegister(regStr).AddTag(New Tag() {newTag})
        Else
            getReadGroup(grp).AddTag(New Tag() {newTag})
        End If
        newItem.Tag = th.tag

        ' Meter updates go to tagMeterChanged with the item as the argument, separate from the
        ' parameter handler.
        th.setUpdate(AddressOf tagMeterChanged, New Object() {newItem}, "", 0)

        ' Unlike parameters, a meter on a register already in allTags is not stored. The first
        ' item keeps the key, but the meter is still grouped and still updates through its
        ' callback.
        If Not allTags.ContainsKey(regStr) Then
            allTags.Add(regStr, newItem)
        End If
        Return newItem
    End Function


End Module
