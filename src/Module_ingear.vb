' Sets up one shared device connection, over TCP or serial, together with the tag groups bound to
' it, and answers identity and parallel-setup questions from registers read off that device.
' SetTCPDevice or SetSerialDevice must run first: each builds the driver and controller, records
' the block size and calls initializeTagGroups, which binds the event, fault, extra and identity
' groups to that controller. Connect opens the link and starts the form's background reader only
' once, guarded by readEnabled. Writes are not sent here but queued as copied tags. Ordinary read
' groups are created on demand and cached under a key derived from the register number and block
' size.
Imports MBLink

Module Module_ingear

    Dim deviceDriver As CommDriver

    Public device As Controller

    Public eventReadGroups() As TagGroup
    Public faultReadGroups() As TagGroup

    Public readGroups As New Dictionary(Of Integer, TagGroup)
    ''' <summary>
    ''' Block size recorded by both setup routines; getReadGroupFromRegister divides by it, so it
    ''' must be nonzero before that call.
    ''' </summary>
    Dim groupSize As Integer = 0

    Public IdentityGroup As TagGroup
    Public extraGroup As TagGroup
    Public device2 As Controller
    Public readGroup2 As TagGroup

    ''' <summary>
    ''' Keyed by register text such as "40189"; the parallel queries look here first and read the
    ''' identity group only when the key is absent.
    ''' </summary>
    Public allTags As New Dictionary(Of String, bcViewItem)
    Public formatTags As New Dictionary(Of String, bcTagHolder)

    ''' <summary>
    ''' Set by Connect and cleared by Disconnect; Connect returns early while it is True, so the
    ''' background worker is started once per enable.
    ''' </summary>
    Public readEnabled As Boolean = False

    ''' <summary>
    ''' Pending writes built by WriteRegister; the immediate and delayed queues differ only by the
    ''' delay flag passed in.
    ''' </summary>
    Public writeQueue As New Queue(Of Tag)
    Public delayedQueue As New Queue(Of Tag)

    Public programClosing As Boolean = False

    ''' <summary>
    ''' Binds every group to the current device, so it must run after device is assigned. The
    ''' identity register order matters: getVersion reads indices 3 to 6 for types below 3 and 0 to
    ''' 3 for type 4, and the parallel queries read indices 7, 8 and 9 for type 0.
    ''' </summary>
    Private Sub initializeTagGroups(deviceType As Integer, rate As Integer)
        extraGroup = New TagGroup

        ReDim eventReadGroups(7)
        eventReadGroups(0) = New TagGroup
        eventReadGroups(1) = New TagGroup
        eventReadGroups(2) = New TagGroup
        eventReadGroups(3) = New TagGroup
        eventReadGroups(4) = New TagGroup
        eventReadGroups(5) = New TagGroup
        eventReadGroups(6) = New TagGroup
        eventReadGroups(7) = New TagGroup

        ReDim faultReadGroups(13)
        faultReadGroups(0) = New TagGroup
        faultReadGroups(1) = New TagGroup
        faultReadGroups(2) = New TagGroup
        faultReadGroups(3) = New TagGroup
        faultReadGroups(4) = New TagGroup
        faultReadGroups(5) = New TagGroup
        faultReadGroups(6) = New TagGroup
        faultReadGroups(7) = New TagGroup
        faultReadGroups(8) = New TagGroup
        faultReadGroups(9) = New TagGroup
        faultReadGroups(10) = New TagGroup
        faultReadGroups(11) = New TagGroup
        faultReadGroups(12) = New TagGroup
        faultReadGroups(13) = New TagGroup

        extraGroup.Controller = device
        For Each eventGroup As TagGroup In eventReadGroups
            eventGroup.Controller = device
        Next
        For Each faultGroup As TagGroup In faultReadGroups
            faultGroup.Controller = device
        Next

        IdentityGroup = New TagGroup
        IdentityGroup.Controller = device

        ' Type 4 gets four registers and type 3 gets one. Every other type gets seven, and type 0
        ' adds five more, for twelve.
        If deviceType = 4 Then
            IdentityGroup.AddTag(New Tag(41148))
            IdentityGroup.AddTag(New Tag(41149))
            IdentityGroup.AddTag(New Tag(41150))
            IdentityGroup.AddTag(New Tag(41152))
        ElseIf deviceType = 3 Then
            IdentityGroup.AddTag(New Tag(40004))
        Else
            IdentityGroup.AddTag(New Tag(40001))
            IdentityGroup.AddTag(New Tag(40002))
            IdentityGroup.AddTag(New Tag(40003))
            IdentityGroup.AddTag(New Tag(40006))
            IdentityGroup.AddTag(New Tag(40007))
            IdentityGroup.AddTag(New Tag(40008))
            IdentityGroup.AddTag(New Tag(40009))

            If deviceType = 0 Then
                ' These become indices 7, 8 and 9, the positions getParallelInverterCount,
                ' getParallelLogicalAddress and getParallelLeader fall back to.
                IdentityGroup.AddTag(New Tag(40189))
                IdentityGroup.AddTag(New Tag(40191))
                IdentityGroup.AddTag(New Tag(40192))

                IdentityGroup.AddTag(New Tag(44404))
                IdentityGroup.AddTag(New Tag(40083))
            End If
        End If

    End Sub

    Public Sub SetTCPDevice(rate As Integer, maxGroupSize As Integer, IP As String, port As String, node As Integer)
        ' A new driver and controller replace any earlier ones, and initializeTagGroups below
        ' rebuilds the fixed groups against the new controller.
        deviceDriver = New CommDriver
        device = New Controller

        deviceDriver.Driver = CommDriver.DRIVERTYPE.TCP
        deviceDriver.IPAddress = IP
        deviceDriver.IPPort = port
        deviceDriver.Timeout = 1000

        device.Transport = deviceDriver
        device.Path = node
        device.Timeout = 1000
        ' Read and write blocks are both capped at maxGroupSize, the same value later used to
        ' bucket registers into read groups.
        device.MaxBlockRead = maxGroupSize
        device.MaxBlockWrite = maxGroupSize
        groupSize = maxGroupSize

        initializeTagGroups(getDevice(), rate)
    End Sub

    Public Sub SetSerialDevice(rate As Integer, maxGroupSize As Integer, node As Integer, ComPort As Integer, baudRate As Integer, DataBits As Integer, StopBits As Integer, Parity As Integer, Protocol As Integer)

        deviceDriver = New CommDriver
        device = New Controller

        deviceDriver.Driver = CommDriver.DRIVERTYPE.SERIAL
        deviceDriver.Port = ComPort
        deviceDriver.BaudRate = baudRate
        deviceDriver.DataBits = DataBits
        deviceDriver.stopBits = StopBits
        deviceDriver.parity = Parity
        deviceDriver.Protocol = Protocol
        deviceDriver.DataBits = DataBits
        ' Serial timeouts are 100 on both driver and controller, against 1000 for TCP.
        deviceDriver.Timeout = 100

        device.Transport = deviceDriver
        device.Path = node
        device.Timeout = 100
        device.MaxBlockRead = maxGroupSize
        device.MaxBlockWrite = maxGroupSize
        groupSize = maxGroupSize
        initializeTagGroups(getDevice(), rate)
    End Sub

    Public Sub Connect(f As FormInterface)
        Try
            If device Is Nothing Then
                MsgBox("Device has not been initialized!", MsgBoxStyle.OkOnly, "Failed to Connect")
                Exit Sub
            End If

            ' Connecting is skipped when the link is already up, so a repeat call can still start
            ' reading after a Disconnect.
            If Not device.IsConnected Then
                device.Connect()
            End If

            If readEnabled Then
                Exit Sub
            End If

            readEnabled = True
            ' RunWorkerAsync raises if the worker is still busy; the readEnabled guard above keeps
            ' a second Connect from reaching it.
            f.ReadBackgroundWorker.RunWorkerAsync()
        Catch ex As Exception
            ' On failure the loading form is closed only if it is showing; the launcher has already
            ' asked about an offline start. Otherwise the user is told that the connect failed.
            If f.loading Then
                f.loading = False
                FormLoading.Close()
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Failed to Connect")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only clears readEnabled; the controller's link is left open.
    ''' </summary>
    Public Sub Disconnect()

        If IsNothing(device) Then
            Exit Sub
        End If

        If readEnabled Then
            readEnabled = False
        End If

    End Sub

    Public Function getVersion() As String
        Dim readStatus As Integer

        ' Returns empty when the identity group has no tags or reports an error code.
        If IdentityGroup.Count >= 1 AndAlso IdentityGroup.ErrorCode = 0 Then
            readStatus = 0
        Else
            readStatus = 1
        End If

        If readStatus Then
            Return ""
        End If

        Try
            ' The group is read only when its first value is still empty; the result of that read
            ' is stored but the formatting below runs either way.
            If IdentityGroup.Tags(0).value Is Nothing Then
                readStatus = device.GroupRead(New TagGroup() {IdentityGroup})
            End If

            ' Types below 3 match the seven-register identity layout. Example: Tags(3)=12 and
            ' Tags(4)=34 give 12*65536+34=786466; Tags(5)=5 and Tags(6)=15 give "786466-05-15".
            Select Case getDevice()
                Case Is < 3
                    Dim position1 As String = ""
                    Dim version1 As String = ""
                    position1 = (IdentityGroup.Tags(3).value * 65536) + IdentityGroup.Tags(4).value
                    version1 = position1 + "-"
                    position1 = IdentityGroup.Tags(5).value
                    ' Single digits are left-padded so each trailing part is two characters wide.
                    If position1.Length = 1 Then
                        position1 = "0" & position1
                    End If
                    version1 = version1 + position1 + "-"
                    position1 = IdentityGroup.Tags(6).value
                    If position1.Length = 1 Then
                        position1 = "0" & position1
                    End If
                    version1 = version1 + position1
                    Return version1
                Case Is = 3
                    Dim tmp As String = IdentityGroup.Tags(0).value
                    If tmp = "" Then
                        Return ""
                    End If
                    ' Padded to four digits: a value of 123 becomes "0123", giving "1.2". Only the
                    ' first three digits are used; leading zeros are dropped by Integer.Parse.
                    Do While tmp.Length < 4
                        tmp = "0" & tmp
                    Loop

                    Dim soft As String = tmp.Substring(0, 2)
                    Dim desiredVersion As String = tmp.Substring(2, 1)

                    tmp = Integer.Parse(soft) & "." & Integer.Parse(desiredVersion)

                    Return tmp
                Case Is = 4
                    Dim position2 As String = ""
                    Dim version2 As String = ""
                    ' Same layout as the lower types, but the high word is Tags(1), the low word
                    ' is Tags(0), and the two-digit parts come from Tags(2) and Tags(3).
                    position2 = (IdentityGroup.Tags(1).value * 65536) + IdentityGroup.Tags(0).value
                    version2 = position2 + "-"
                    position2 = IdentityGroup.Tags(2).value
                    If position2.Length = 1 Then
                        position2 = "0" & position2
                    End If
                    version2 = version2 + position2 + "-"
                    position2 = IdentityGroup.Tags(3).value
                    If position2.Length = 1 Then
                        position2 = "0" & position2
                    End If
                    version2 = version2 + position2
                    Return version2
            End Select
        Catch ex As Exception
            ' Any failure, such as a missing tag index or a value that cannot be converted, yields
            ' an empty string, the same result as an unreadable group.
            Return ""
        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Only queues the write; the device is not touched here. When disconnected, the value is still
    ''' queued if the user confirms with OK.
    ''' </summary>
    Public Sub WriteRegister(tag As Tag, value As Object, Optional delay As Boolean = False)
        If Not device.IsConnected Then

            If MsgBoxResult.Ok <> MsgBox("You are not currently connected to the device. Attempt to write this value when a connection is obtained?", MsgBoxStyle.OkCancel, "Device Disconnected") Then
                Exit Sub
            End If

        End If

        ' A fresh Tag carrying the same name, type and length holds the value, so the caller's tag
        ' keeps its own value while the write waits.
        Dim writeTag As Tag = New Tag(tag.Name, tag.DataType)
        writeTag.Length = tag.Length
        writeTag.Value = value
        If Not delay Then
            writeQueue.Enqueue(writeTag)
        Else
            delayedQueue.Enqueue(writeTag)
        End If

    End Sub

    Public Sub writeBit(bitTag As Tag, value As Boolean, wordTag As Tag, Optional delay As Boolean = False)
        Try
            ' Returns without writing when the bit already shows the wanted state.
            If Not bitTag.Value Is Nothing Then
                If value = bitTag.Value Then Exit Sub
            End If
            ' The bit number after the dot is one-based. Example: suffix 3 gives bitPos 2 and mask
            ' 4. A name without a dot throws here, and the empty Catch drops the write silently.
            Dim bitPos As Integer = CInt(bitTag.Name.Split(".")(1))
            bitPos -= 1
            Dim bitMask As Integer = 2 ^ bitPos
            ' A word that has not been read yet converts from Nothing to 0, so only the chosen bit
            ' would then be set.
            Dim word As Integer = wordTag.Value
            ' Setting or clearing the mask leaves the other bits as they are, even when bitTag has
            ' not been read yet.
            If value Then
                word = word Or bitMask
            Else
                word = word And Not bitMask
            End If
            ' The whole word is written back, so the bit change goes through the same queues as a
            ' register write.
            WriteRegister(wordTag, word, delay)
        Catch ex As Exception

        End Try
    End Sub

    Public Function getParallelInverterCount() As Integer
        Try
            ' Non-zero device types report no parallel inverters.
            If getDevice() <> "0" Then
                Return 0
            End If

            Dim numInverters As Tag
            If (allTags.ContainsKey("40189")) Then
                numInverters = allTags.Item("40189").Tag
            Else
                device.GroupRead(New TagGroup() {IdentityGroup})
                ' Index 7 is register 40189 in the type 0 identity layout.
                numInverters = IdentityGroup.Tags.Item(7)
            End If

            ' With no value read, the count is inferred from the version. An unreadable version
            ' gives 2. Example: trunk "810041-02-31" gives revision 2 and returns 0, while
            ' "810041-05-03" gives 5 and returns 2. Any other trunk number is forced to 99 and
            ' returns 2.
            If numInverters.Value Is Nothing Then
                If getVersion() = "" Then
                    Return 2
                End If

                Dim trunkSplit As String() = getTrunkVersion().Split("-")
                Dim trunkNumber As String = trunkSplit(0)
                Dim trunkRevision As Integer = trunkSplit(1)

                If Not trunkNumber.Equals("810041") Then
                    trunkRevision = 99
                End If

                If trunkRevision < 5 Then
                    Return 0
                End If

                Return 2
            End If

            If numInverters.Value = 0 Then
                Return 0
            End If
            ' Any other non-zero value is returned as read; any exception gives 0.
            Return numInverters.Value
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function getParallelLogicalAddress() As Integer
        Try
            If getDevice() <> "0" Then
                Return 0
            End If

            Dim logicalAddress As Tag
            If (allTags.ContainsKey("40191")) Then
                logicalAddress = allTags.Item("40191").Tag
            Else
                device.GroupRead(New TagGroup() {IdentityGroup})
                ' Index 8 is register 40191 in the type 0 identity layout.
                logicalAddress = IdentityGroup.Tags.Item(8)
            End If

            If logicalAddress.Value Is Nothing OrElse logicalAddress.Value = 0 Then
                Return 0
            End If

            Return logicalAddress.Value
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function getParallelLeader() As Boolean
        Try
            If getDevice() <> "0" Then
                Return False
            End If

            Dim leaderTag As Tag
            If (allTags.ContainsKey("40192")) Then
                leaderTag = allTags.Item("40192").Tag
            Else
                device.GroupRead(New TagGroup() {IdentityGroup})
                ' Index 9 is register 40192; only a value of exactly 1 counts as leader, and
                ' empty, 0 or any other value gives False.
                leaderTag = IdentityGroup.Tags.Item(9)
            End If

            If leaderTag.Value Is Nothing OrElse leaderTag.Value = 0 Then
                Return False
            End If

            If leaderTag.Value = 1 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Renames the group's tags in place, adding offset to the numeric part and keeping any bit
    ''' suffix. Example: "40010.3" with offset 100 becomes "40110.3". A non-numeric name throws from
    ''' Integer.Parse, which is not caught here.
    ''' </summary>
    Public Sub shiftRegisters(group As TagGroup, offset As Integer)

        Dim regName As String
        Dim regNames As String()

        For Each t As Tag In group.Tags
            regName = t.Name
            If regName.Contains(".") Then
                regNames = regName.Split(".")
                regName = Integer.Parse(regNames(0)) + offset
                regName = regName + "." + regNames(1)
            Else
                regName = Integer.Parse(regName) + offset
            End If

            t.Name = regName

        Next

    End Sub

    ''' <summary>
    ''' The device parameter shadows the module's controller field. Only device "0" with interface
    ''' numbers 5 to 26 gives a result; for example, 14 gives "810041-05-00", and anything else
    ''' returns an empty string. The "810041" prefix and the 02 and 05 revisions are the ones
    ''' getParallelInverterCount tests.
    ''' </summary>
    Public Function getVersionFromModbusInterface(device As String, modbusInterface As Integer) As String
        Dim version As String = ""
        Select Case device
            Case "0"
                version = "810041-"
                Select Case modbusInterface
                    Case 26
                        version = version + "05-15"
                    Case 25
                        version = version + "05-14"
                    Case 24
                        version = version + "05-12"
                    Case 23
                        version = version + "05-11"
                    Case 22
                        version = version + "05-10"
                    Case 21
                        version = version + "05-09"
                    Case 20
                        version = version + "05-07"
                    Case 19
                        version = version + "05-06"
                    Case 18
                        version = version + "05-05"
                    Case 17
                        version = version + "05-04"
                    Case 16
                        version = version + "05-03"
                    Case 15
                        version = version + "05-02"
                    Case 14
                        version = version + "05-00"
                    Case 13
                        version = version + "02-31"
                    Case 12
                        version = version + "02-29"
                    Case 11
                        version = version + "02-28"
                    Case 10
                        version = version + "02-25"
                    Case 9
                        version = version + "02-24"
                    Case 8
                        version = version + "02-23"
                    Case 7
                        version = version + "02-21"
                    Case 6
                        version = version + "02-20"
                    Case 5
                        version = version + "02-18"
                    Case Else
                        version = ""
                End Select
            Case Else
                version = ""
        End Select

        Return version
    End Function

    ''' <summary>
    ''' Creates a group on first request, binds it to the current device and caches it, so later
    ''' calls with the same key share one group.
    ''' </summary>
    Public Function getReadGroup(key As Integer) As TagGroup
        If readGroups.ContainsKey(key) Then
            Return readGroups(key)
        End If

        Dim readGroup As New TagGroup
        readGroup.Controller = device
        readGroups.Add(key, readGroup)

        Return readGroups.Item(key)
    End Function

    ''' <summary>
    ''' Drops any bit suffix and the first character, then integer-divides by groupSize. Example:
    ''' groupSize 100 and "40123.4" give "0123", then 123, then key 1. Registers that differ only in
    ''' the first digit share a key, and non-numeric text goes to key 99.
    ''' </summary>
    Public Function getReadGroupFromRegister(reg As String) As TagGroup
        Dim tmp As Integer = 99
        If IsNumeric(reg) Then

            If reg.Contains(".") Then
                reg = reg.Split(".")(0)
            End If

            If reg.Length > 1 Then
                reg = reg.Substring(1)
            End If

            Dim nReg As Integer = Integer.Parse(reg)
            tmp = (nReg \ groupSize)
        End If
        Return getReadGroup(tmp)
    End Function

End Module
