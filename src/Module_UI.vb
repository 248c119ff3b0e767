' Builds the drive panel on a FormInterface from holding-register and discrete-input tag holders,
' choosing a layout from the leading part of the trunk version string. Module-level holders name
' the shared registers and flags; each layout fetches numbered groups with getReadGroup, adds
' holders' tags to them, and binds each holder to form controls through setUpdate with updateText,
' updateBackColor, updateVisible or updateMXControlSource. createMxSepUI replaces several
' module-level holders with ones at other addresses before registering them, so those globals
' reflect whichever layout ran. An unrecognised version clears the form's uiPresent flag and
' builds nothing.
Imports MBLink

Partial Module Module_UI

    ''' <summary>
    ''' These two are declared without a holder, so they are Nothing until something assigns them;
    ''' neither layout in this module touches them.
    ''' </summary>
    Public mxRelay7 As bcTagHolder
    Public mxRelay8 As bcTagHolder

    ''' <summary>
    ''' The three dotted addresses share the base "45000" that cmd reads as a whole signed register,
    ''' so cmd and these flags describe the same register number in two forms.
    ''' </summary>
    Public cmdFwd As bcTagHolder = New bcTagHolder("45000.1", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public cmdRev As bcTagHolder = New bcTagHolder("45000.2", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public cmdFaultReset As bcTagHolder = New bcTagHolder("45000.3", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public cmd As bcTagHolder = New bcTagHolder("45000", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public speedCmd As bcTagHolder = New bcTagHolder("45001", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)


    ''' <summary>
    ''' Both control flags sit on base register 44805 and differ only in their dotted suffix.
    ''' </summary>
    Public ctrlLocal As bcTagHolder = New bcTagHolder("44805.8", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public ctrlRemote As bcTagHolder = New bcTagHolder("44805.9", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)

    Public srcLocal As bcTagHolder = New bcTagHolder("44448", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public srcRemote As bcTagHolder = New bcTagHolder("44449", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public RevEnable As bcTagHolder = New bcTagHolder("44484", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)


    Public SpeedSrcLocal As bcTagHolder = New bcTagHolder("44452", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public SpeedSrcRemote As bcTagHolder = New bcTagHolder("44453", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public MyIP As String = ""
    ''' <summary>
    ''' The four octet holders are consecutive registers 44454 to 44457; MyIP is a separate string
    ''' that starts empty and is not built from them here.
    ''' </summary>
    Public Octet1 As bcTagHolder = New bcTagHolder("44454", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public Octet2 As bcTagHolder = New bcTagHolder("44455", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public Octet3 As bcTagHolder = New bcTagHolder("44456", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public Octet4 As bcTagHolder = New bcTagHolder("44457", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

    Public TripIGBT As bcTagHolder = New bcTagHolder("40176", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public TripPWB As bcTagHolder = New bcTagHolder("40177", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

    ''' <summary>
    ''' These are the addresses the 810023 layout registers; createMxSepUI overwrites both fields
    ''' with holders at 40148 and 40149 before using them.
    ''' </summary>
    Public mxSrcLocal As bcTagHolder = New bcTagHolder("40110", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxSrcRemote As bcTagHolder = New bcTagHolder("40111", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

    Public mxCmdRun As bcTagHolder = New bcTagHolder("40020.1", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxCmdFaultReset As bcTagHolder = New bcTagHolder("40020.2", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxCmdLocalRemote As bcTagHolder = New bcTagHolder("40020.4", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    ''' <summary>
    ''' mxCmd and mxRelays are two holders on the same register 40020, and the 810023 layout adds
    ''' both to the read group; the relay flags run downward, relay 1 at suffix 16 to relay 6 at
    ''' suffix 11.
    ''' </summary>
    Public mxCmd As bcTagHolder = New bcTagHolder("40020", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxRelays As bcTagHolder = New bcTagHolder("40020", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxRelay1 As bcTagHolder = New bcTagHolder("40020.16", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxRelay2 As bcTagHolder = New bcTagHolder("40020.15", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxRelay3 As bcTagHolder = New bcTagHolder("40020.14", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxRelay4 As bcTagHolder = New bcTagHolder("40020.13", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxRelay5 As bcTagHolder = New bcTagHolder("40020.12", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxRelay6 As bcTagHolder = New bcTagHolder("40020.11", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)

    ''' <summary>
    ''' Kept at module level rather than local because both layouts register this same holder in
    ''' their read group and bind it before lockWritesWhileMxRuns is called.
    ''' </summary>
    Public mxRunning As bcTagHolder = New bcTagHolder("40021.2", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)

    ''' <summary>
    ''' Inputs 1 to 3 and 4 to 8 live in two separate address runs (40169-40171 and 40262-40266);
    ''' createMxSepUI moves 1 to 3 to 40152-40154.
    ''' </summary>
    Public mxDI1Setting As bcTagHolder = New bcTagHolder("40169", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI2Setting As bcTagHolder = New bcTagHolder("40170", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI3Setting As bcTagHolder = New bcTagHolder("40171", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

    Public mxDI4Setting As bcTagHolder = New bcTagHolder("40262", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI5Setting As bcTagHolder = New bcTagHolder("40263", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI6Setting As bcTagHolder = New bcTagHolder("40264", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI7Setting As bcTagHolder = New bcTagHolder("40265", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
    Public mxDI8Setting As bcTagHolder = New bcTagHolder("40266", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

    ''' <summary>
    ''' Each input n maps to suffix n+1 on register 40022, so input 1 is 40022.2 and input 8 is
    ''' 40022.9.
    ''' </summary>
    Public mxDI1Status As bcTagHolder = New bcTagHolder("40022.2", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI2Status As bcTagHolder = New bcTagHolder("40022.3", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI3Status As bcTagHolder = New bcTagHolder("40022.4", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI4Status As bcTagHolder = New bcTagHolder("40022.5", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI5Status As bcTagHolder = New bcTagHolder("40022.6", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI6Status As bcTagHolder = New bcTagHolder("40022.7", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI7Status As bcTagHolder = New bcTagHolder("40022.8", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
    Public mxDI8Status As bcTagHolder = New bcTagHolder("40022.9", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)

    Public speedSourceTCP As Integer = &H11

    ''' <summary>
    ''' Reads the trunk version, dispatches to one of three layout builders, and marks the form as
    ''' having no UI for any other version. Only the 810023 layout is built inline; the others are
    ''' delegated after any device setup they need.
    ''' </summary>
    Public Sub createMxUI(ByVal f As FormInterface)

        ' Only the text before the first dash is compared, so "810023-7" selects the 810023 case,
        ' and a version with no dash is compared whole.
        Dim trunk() As String = getTrunkVersion.Split("-")
        Dim version As String = trunk(0)
        Select Case version

            Case "810023"
                Dim c As TagGroup
                Dim read As TagGroup
                Dim relays As TagGroup
                Dim switches As TagGroup
                f.PnlMx.Visible = True

                ' The testing and relay menu items are only revealed when getTestUnlock returns
                ' True; otherwise they keep whatever visibility the form designer gave them.
                If getTestUnlock() Then
                    f.TestingToolStripMenuItem.Visible = True
                    f.RelaysMxToolStripMenuItem.Visible = True
                End If

                ' In this layout group 101 holds only the two source registers, 102 the input 1-3
                ' settings and 103 the input 4-8 settings, which differs from the group numbering
                ' in createMxSepUI.
                read = getReadGroup(100)
                c = getReadGroup(101)
                relays = getReadGroup(102)
                switches = getReadGroup(103)


                ' Currents come from registers 40029-40031 and voltages from 40036-40038; these
                ' holders are local, so they stay reachable only through the groups and update
                ' bindings made below.
                Dim mxI1 As New bcTagHolder("40029", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxI1.tag)

                Dim mxI2 As New bcTagHolder("40030", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxI2.tag)

                Dim mxI3 As New bcTagHolder("40031", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxI3.tag)

                Dim mxV1 As New bcTagHolder("40036", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxV1.tag)

                Dim mxV2 As New bcTagHolder("40037", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxV2.tag)

                Dim mxV3 As New bcTagHolder("40038", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
                read.AddTag(mxV3.tag)

                ' All six text bindings are identical except for the control and the third
                ' argument, "A" for the current holders and "V" for the voltage holders.
                mxI1.setUpdate(AddressOf updateText, New Object() {f.LblMxI1}, "A", 0)
                mxI2.setUpdate(AddressOf updateText, New Object() {f.LblMxI2}, "A", 0)
                mxI3.setUpdate(AddressOf updateText, New Object() {f.LblMxI3}, "A", 0)

                mxV1.setUpdate(AddressOf updateText, New Object() {f.LblMxV1}, "V", 0)
                mxV2.setUpdate(AddressOf updateText, New Object() {f.LblMxV2}, "V", 0)
                mxV3.setUpdate(AddressOf updateText, New Object() {f.LblMxV3}, "V", 0)

                ' In this layout the status flags on 40021 are ready at .1, running at .2,
                ' at-speed at .3, alarm at .4, fault at .5 and lockout at .6; createMxSepUI uses a
                ' shifted map.
                Dim mxStatRdy As New bcTagHolder("40021.1", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
                read.AddTag(mxStatRdy.tag)

                read.AddTag(mxRunning.tag)

                Dim mxatSpd As New bcTagHolder("40021.3", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
                read.AddTag(mxatSpd.tag)

                Dim mxStatAlarm As New bcTagHolder("40021.4", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
                read.AddTag(mxStatAlarm.tag)

                Dim mxStatFault As New bcTagHolder("40021.5", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
                read.AddTag(mxStatFault.tag)

                Dim mxStatLockout As New bcTagHolder("40021.6", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
                read.AddTag(mxStatLockout.tag)

                read.AddTag(mxCmd.tag)
                read.AddTag(mxCmdRun.tag)
                read.AddTag(mxCmdFaultReset.tag)
                read.AddTag(mxCmdLocalRemote.tag)

                ' Both the whole register and each relay flag are registered, even though mxCmd
                ' above already covers the same register number.
                read.AddTag(mxRelays.tag)
                read.AddTag(mxRelay1.tag)
                read.AddTag(mxRelay2.tag)
                read.AddTag(mxRelay3.tag)
                read.AddTag(mxRelay4.tag)
                read.AddTag(mxRelay5.tag)
                read.AddTag(mxRelay6.tag)

                c.AddTag(mxSrcLocal.tag)
                c.AddTag(mxSrcRemote.tag)

                ' Ready, alarm and lockout only set onColor, while the relay holders below set
                ' both onColor and offColor.
                mxStatRdy.onColor = Color.LimeGreen
                mxStatAlarm.onColor = Color.Yellow
                mxStatLockout.onColor = Color.Red
                mxStatRdy.setUpdate(AddressOf updateBackColor, New Object() {f.lblReadyMx}, "", 0)
                mxStatAlarm.setUpdate(AddressOf updateBackColor, New Object() {f.lblAlarmMx}, "", 0)
                mxStatLockout.setUpdate(AddressOf updateBackColor, New Object() {f.lblLockoutMx}, "", 0)

                mxRelay1.onColor = Color.Green
                mxRelay1.offColor = Color.DarkGray
                mxRelay1.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay1}, "", 0)
                mxRelay2.onColor = Color.Green
                mxRelay2.offColor = Color.DarkGray
                mxRelay2.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay2}, "", 0)
                mxRelay3.onColor = Color.Green
                mxRelay3.offColor = Color.DarkGray
                mxRelay3.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay3}, "", 0)
                mxRelay4.onColor = Color.Green
                mxRelay4.offColor = Color.DarkGray
                mxRelay4.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay4}, "", 0)
                mxRelay5.onColor = Color.Green
                mxRelay5.offColor = Color.DarkGray
                mxRelay5.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay5}, "", 0)
                mxRelay6.onColor = Color.Green
                mxRelay6.offColor = Color.DarkGray
                mxRelay6.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay6}, "", 0)

                ' One fault flag drives two controls, the faulted label and the reset button,
                ' through a single updateVisible binding.
                mxStatFault.setUpdate(AddressOf updateVisible, New Object() {f.lblFaultedMx_high, f.BtnMxFaultReset}, "", 0)
                ' Running is bound before lockWritesWhileMxRuns is called, the same order
                ' createMxSepUI keeps.
                mxRunning.setUpdate(AddressOf updateVisible, New Object() {f.lblRunningMx_accel, f.lblStoppedMx_running}, "", 0)
                lockWritesWhileMxRuns(f)
                mxatSpd.setUpdate(AddressOf updateVisible, New Object() {f.lblRunningMx_atSpd}, "", 0)

                ' The same at-speed label reads "Running" here but "Synced" in createMxSepUI, so
                ' its text is set per layout rather than in the designer.
                f.lblRunningMx_atSpd.Text = "Running"

                ' The start button goes with the local source register and the stop button with the
                ' remote one. Both are shown while either register is 2.
                mxSrcLocal.setUpdate(AddressOf updateMXControlSource, New Object() {f.btnMxStart}, "", 0)
                mxSrcRemote.setUpdate(AddressOf updateMXControlSource, New Object() {f.btnMxStop}, "", 0)

                ' Input settings go to group 102 while their status flags go to the read group, so
                ' the two are polled through different groups.
                relays.AddTag(mxDI1Setting.tag)
                relays.AddTag(mxDI2Setting.tag)
                relays.AddTag(mxDI3Setting.tag)

                read.AddTag(mxDI1Status.tag)
                read.AddTag(mxDI2Status.tag)
                read.AddTag(mxDI3Status.tag)

                ' Inputs 4 to 8 are registered only when getDevice does not return 1; when it
                ' does, their setting and status holders are never added to any group.
                If Not getDevice() = 1 Then
                    switches.AddTag(mxDI4Setting.tag)
                    switches.AddTag(mxDI5Setting.tag)
                    switches.AddTag(mxDI6Setting.tag)
                    switches.AddTag(mxDI7Setting.tag)
                    switches.AddTag(mxDI8Setting.tag)

                    read.AddTag(mxDI4Status.tag)
                    read.AddTag(mxDI5Status.tag)
                    read.AddTag(mxDI6Status.tag)
                    read.AddTag(mxDI7Status.tag)
                    read.AddTag(mxDI8Status.tag)
                End If

            ' Both of these versions share the createMxSepUI layout.
            Case "810027", "810029"
                createMxSepUI(f)
            Case "810031"
                ' SwapWords is set on the shared device before createMxCaUI runs, and nothing in
                ' this module clears it afterwards.
                device.SwapWords = True
                createMxCaUI(f)
            Case Else
                ' Marks the form as having no drive UI so the panel is never made visible for this
                ' version.
                f.uiPresent = False
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Builds the three-relay layout: it hides the relay 4-6 and current widgets, reassigns the
    ''' module-level source and input 1-3 setting holders to this layout's addresses, and registers
    ''' voltages, status flags and commands into groups 100 to 102. Its status-flag map differs from
    ''' createMxUI's, adding an inch flag at 40021.4 and shifting alarm, fault and lockout up by
    ''' one.
    ''' </summary>
    Public Sub createMxSepUI(ByVal f As FormInterface)

        Dim read As TagGroup
        Dim relays As TagGroup
        Dim switches As TagGroup
        f.PnlMx.Visible = True
        If (getTestUnlock()) Then
            f.TestingToolStripMenuItem.Visible = True
            f.RelaysMxToolStripMenuItem.Visible = True
        End If
        ' Only relays 1 to 3 are registered below, so the labels for 4 to 6 are hidden rather than
        ' left showing stale colours.
        f.lblRelay4.Visible = False
        f.lblRelay5.Visible = False
        f.lblRelay6.Visible = False

        ' Here group 101 carries the voltage registers and group 102 the input settings and
        ' statuses, unlike createMxUI's numbering for the same group ids.
        read = getReadGroup(100)
        relays = getReadGroup(101)
        switches = getReadGroup(102)

        ' These assignments replace the module-wide holders, and they must precede the AddTag and
        ' setUpdate calls below so the new addresses are the ones registered; any later code
        ' reading these fields sees 40148, 40149 and 40152-40154.
        mxSrcLocal = New bcTagHolder("40148", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        mxSrcRemote = New bcTagHolder("40149", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

        mxDI1Setting = New bcTagHolder("40152", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        mxDI2Setting = New bcTagHolder("40153", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        mxDI3Setting = New bcTagHolder("40154", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)

        ' Voltages here are at 40030-40032, which overlaps the addresses createMxUI reads as
        ' currents 2 and 3, and they go into group 101 instead of the read group.
        Dim mxV1 As New bcTagHolder("40030", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        relays.AddTag(mxV1.tag)

        Dim mxV2 As New bcTagHolder("40031", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        relays.AddTag(mxV2.tag)

        Dim mxV3 As New bcTagHolder("40032", MBLink.Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, 1)
        relays.AddTag(mxV3.tag)

        ' The current labels and four fixed labels are hidden because this layout registers no
        ' current holders to fill them.
        f.LblMxI1.Visible = False
        f.LblMxI2.Visible = False
        f.LblMxI3.Visible = False
        f.Label83.Visible = False
        f.Label86.Visible = False
        f.Label87.Visible = False
        f.Label88.Visible = False


        mxV1.setUpdate(AddressOf updateText, New Object() {f.LblMxV1}, "V", 0)
        mxV2.setUpdate(AddressOf updateText, New Object() {f.LblMxV2}, "V", 0)
        mxV3.setUpdate(AddressOf updateText, New Object() {f.LblMxV3}, "V", 0)

        Dim mxStatRdy As New bcTagHolder("40021.1", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxStatRdy.tag)

        read.AddTag(mxRunning.tag)

        Dim mxatSpd As New bcTagHolder("40021.3", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxatSpd.tag)

        ' This flag sits where createMxUI reads its alarm flag, so the two layouts cannot share
        ' one status-flag table.
        Dim mxatInch As New bcTagHolder("40021.4", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxatInch.tag)

        Dim mxStatAlarm As New bcTagHolder("40021.5", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxStatAlarm.tag)

        Dim mxStatFault As New bcTagHolder("40021.6", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxStatFault.tag)

        Dim mxStatLockout As New bcTagHolder("40021.7", MBLink.Tag.ATOMIC.DISCRETE_INPUT, 1)
        read.AddTag(mxStatLockout.tag)

        read.AddTag(mxCmd.tag)
        read.AddTag(mxCmdRun.tag)
        read.AddTag(mxCmdFaultReset.tag)
        read.AddTag(mxCmdLocalRemote.tag)

        ' Only relay flags 1 to 3 are added, and the whole-register mxRelays holder is not
        ' registered in this layout.
        read.AddTag(mxRelay1.tag)
        read.AddTag(mxRelay2.tag)
        read.AddTag(mxRelay3.tag)

        ' The source registers join the main read group here, instead of a separate group as in
        ' createMxUI.
        read.AddTag(mxSrcLocal.tag)
        read.AddTag(mxSrcRemote.tag)

        mxStatRdy.onColor = Color.LimeGreen
        mxStatAlarm.onColor = Color.Yellow
        mxStatLockout.onColor = Color.Red
        mxStatRdy.setUpdate(AddressOf updateBackColor, New Object() {f.lblReadyMx}, "", 0)
        mxStatAlarm.setUpdate(AddressOf updateBackColor, New Object() {f.lblAlarmMx}, "", 0)
        mxStatLockout.setUpdate(AddressOf updateBackColor, New Object() {f.lblLockoutMx}, "", 0)

        mxRelay1.onColor = Color.Green
        mxRelay1.offColor = Color.DarkGray
        mxRelay1.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay1}, "", 0)
        mxRelay2.onColor = Color.Green
        mxRelay2.offColor = Color.DarkGray
        mxRelay2.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay2}, "", 0)
        mxRelay3.onColor = Color.Green
        mxRelay3.offColor = Color.DarkGray
        mxRelay3.setUpdate(AddressOf updateBackColor, New Object() {f.lblRelay3}, "", 0)

        mxStatFault.setUpdate(AddressOf updateVisible, New Object() {f.lblFaultedMx_high, f.BtnMxFaultReset}, "", 0)

        mxRunning.setUpdate(AddressOf updateVisible, New Object() {f.lblRunningMx_accel, f.lblStoppedMx_running}, "", 0)
        lockWritesWhileMxRuns(f)
        mxatInch.setUpdate(AddressOf updateVisible, New Object() {f.lblRunningMx_inch}, "", 0)
        mxatSpd.setUpdate(AddressOf updateVisible, New Object() {f.lblRunningMx_atSpd}, "", 0)

        f.lblRunningMx_atSpd.Text = "Synced"

        ' The start and stop buttons use the same source-register pairing as createMxUI, now bound
        ' to the reassigned holders at 40148 and 40149.
        mxSrcLocal.setUpdate(AddressOf updateMXControlSource, New Object() {f.btnMxStart}, "", 0)
        mxSrcRemote.setUpdate(AddressOf updateMXControlSource, New Object() {f.btnMxStop}, "", 0)

        ' Settings and status flags for inputs 1 to 3 all go into group 102; no inputs 4 to 8 are
        ' registered in this layout regardless of getDevice.
        switches.AddTag(mxDI1Setting.tag)
        switches.AddTag(mxDI2Setting.tag)
        switches.AddTag(mxDI3Setting.tag)
        switches.AddTag(mxDI1Status.tag)
        switches.AddTag(mxDI2Status.tag)
        switches.AddTag(mxDI3Status.tag)

    End Sub


End Module
