' Builds the panel for one device type. It shows the panel and creates tag holders for a command
' register, a relay register and their single bits, plus six float readings and two status bits.
' Each tag is registered with one of three read groups fetched by id. Each holder is then bound
' through setUpdate to a label on the form, with a callback that changes the label's back color,
' text or visibility. The write lock is applied last, after the running bit has been created and
' bound.
Imports INGEAR.NET.MBLINK

Partial Module Module_UI

    ''' <summary>
    ''' Kept at module level, unlike the local holders below, so the unfreeze bit can be reached
    ''' after this method returns.
    ''' </summary>
    Public mxCmdUnfreeze As bcTagHolder

    Public Sub createMxCaUI(f As FormInterface)
        With f
            .PnlMX_31.Visible = True

            ' The testing menus are only made visible here; when the unlock check fails, their
            ' visibility is left as it was.
            If getTestUnlock() Then
                .TestingToolStripMenuItem.Visible = True
                .RelaysCaToolStripMenuItem.Visible = True
            End If

            ' The code below adds the readings and high-level fault bit to the first group, the
            ' relay word, relay bits and running bit to the second, and the command word and its
            ' bits to the third.
            Dim basics As MBLink.TagGroup = getReadGroup(100)
            Dim relayGroup As MBLink.TagGroup = getReadGroup(101)
            Dim carelGroup As MBLink.TagGroup = getReadGroup(102)

            ' A ".n" suffix addresses a single bit of the register, so the whole command word and
            ' its bits 1 and 3 are tracked as separate tags.
            mxCmd = New bcTagHolder("40204", MBLink.Tag.ATOMIC.Reg_16bit_unsigned, 1)
            mxCmdFaultReset = New bcTagHolder("40204.1", MBLink.Tag.ATOMIC.Bit, 1)
            mxCmdUnfreeze = New bcTagHolder("40204.3", MBLink.Tag.ATOMIC.Bit, 1)
            ' Register 40203 follows the same pattern: the full word plus bits 1 to 8, and the
            ' running flag also reads bit 1.
            mxRelays = New bcTagHolder("40203", MBLink.Tag.ATOMIC.Reg_16bit_unsigned, 1)
            mxRunning = New bcTagHolder("40203.1", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay1 = New bcTagHolder("40203.1", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay2 = New bcTagHolder("40203.2", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay3 = New bcTagHolder("40203.3", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay4 = New bcTagHolder("40203.4", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay5 = New bcTagHolder("40203.5", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay6 = New bcTagHolder("40203.6", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay7 = New bcTagHolder("40203.7", MBLink.Tag.ATOMIC.Bit, 1)
            mxRelay8 = New bcTagHolder("40203.8", MBLink.Tag.ATOMIC.Bit, 1)

            relayGroup.AddTag(mxRelays.tag)
            relayGroup.AddTag(mxRelay1.tag)
            relayGroup.AddTag(mxRelay2.tag)
            relayGroup.AddTag(mxRelay3.tag)
            relayGroup.AddTag(mxRelay4.tag)
            relayGroup.AddTag(mxRelay5.tag)
            relayGroup.AddTag(mxRelay6.tag)
            relayGroup.AddTag(mxRelay7.tag)
            relayGroup.AddTag(mxRelay8.tag)

            carelGroup.AddTag(mxCmd.tag)
            carelGroup.AddTag(mxCmdFaultReset.tag)
            carelGroup.AddTag(mxCmdUnfreeze.tag)

            ' The colors are set before setUpdate binds the label, so they are in place when
            ' updateBackColor is handed this holder.
            mxRelay1.onColor = Color.Green
            mxRelay1.offColor = Color.DarkGray
            mxRelay1.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay1}, "", 0)

            mxRelay3.onColor = Color.Green
            mxRelay3.offColor = Color.DarkGray
            mxRelay3.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay3}, "", 0)

            mxRelay4.onColor = Color.Green
            mxRelay4.offColor = Color.DarkGray
            mxRelay4.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay4}, "", 0)

            mxRelay5.onColor = Color.Green
            mxRelay5.offColor = Color.DarkGray
            mxRelay5.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay5}, "", 0)

            mxRelay6.onColor = Color.Green
            mxRelay6.offColor = Color.DarkGray
            mxRelay6.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay6}, "", 0)

            mxRelay7.onColor = Color.Green
            mxRelay7.offColor = Color.DarkGray
            mxRelay7.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay7}, "", 0)

            mxRelay8.onColor = Color.Green
            mxRelay8.offColor = Color.DarkGray
            mxRelay8.setUpdate(AddressOf updateBackColor, New Object() {.lblCaRelay8}, "", 0)

            Dim V1 As New bcTagHolder("40103", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(V1.tag)

            Dim V2 As New bcTagHolder("40105", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(V2.tag)

            Dim V3 As New bcTagHolder("40107", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(V3.tag)

            Dim I1 As New bcTagHolder("40109", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(I1.tag)

            Dim I2 As New bcTagHolder("40111", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(I2.tag)

            Dim I3 As New bcTagHolder("40113", MBLink.Tag.ATOMIC.Reg_64bit_float, 1)
            basics.AddTag(I3.tag)


            ' Each reading writes its own label with the unit suffix "V" or "A"; every binding in
            ' this method passes the same trailing 0.
            V1.setUpdate(AddressOf updateText, New Object() {.lblCaV1}, "V", 0)
            V2.setUpdate(AddressOf updateText, New Object() {.lblCaV2}, "V", 0)
            V3.setUpdate(AddressOf updateText, New Object() {.lblCaV3}, "V", 0)
            I1.setUpdate(AddressOf updateText, New Object() {.lblCaI1}, "A", 0)
            I2.setUpdate(AddressOf updateText, New Object() {.lblCaI2}, "A", 0)
            I3.setUpdate(AddressOf updateText, New Object() {.lblCaI3}, "A", 0)

            relayGroup.AddTag(mxRunning.tag)

            ' This reads the same bit as relay 8 but through its own holder, so the alarm label
            ' gets a yellow on color without touching that relay's colors.
            Dim NOcommonFault As New bcTagHolder("40203.8", MBLink.Tag.ATOMIC.Bit, 1)
            relayGroup.AddTag(NOcommonFault.tag)

            ' This bit belongs to register 40102, so it is read with the readings group rather
            ' than the relay group.
            Dim faultAnyHiLvl As New bcTagHolder("40102.4", MBLink.Tag.ATOMIC.Bit, 1)
            basics.AddTag(faultAnyHiLvl.tag)

            NOcommonFault.onColor = Color.Yellow
            NOcommonFault.setUpdate(AddressOf updateBackColor, New Object() {.lblAlarmMxCa}, "", 0)

            faultAnyHiLvl.onColor = Color.Red
            ' Bound with updateVisible, so this bit controls whether the high-level fault label is
            ' shown, not its color.
            faultAnyHiLvl.setUpdate(AddressOf updateVisible, New Object() {.lblFaultedMxCa_high}, "", 0)

            mxRunning.onColor = Color.LimeGreen
            mxRunning.setUpdate(AddressOf updateBackColor, New Object() {.lblRunningMxCa}, "", 0)
            ' Called after mxRunning has been created, added to its group and bound, so that
            ' holder exists when the lock logic receives the form.
            lockWritesWhileMxRuns(f)

        End With

    End Sub


End Module
