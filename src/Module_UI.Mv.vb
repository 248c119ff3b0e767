' Builds the Mv drive panel on a FormInterface by creating one bcTagHolder per device register or
' register bit and binding each holder to form controls through setUpdate with an update callback.
' Every tag is first collected in a temporary TagGroup, which is also handed to createMVUI_IO,
' CreateMVCellList and createVersionedMvUi. Once all bindings are made, each collected tag is
' moved into the read group that getReadGroupFromRegister picks from its name, and the temporary
' group is cleared and disposed. Application.DoEvents is called between stages so the form keeps
' handling window messages during this long setup.
Imports MBLink

Partial Module Module_UI
    ''' <summary>
    ''' Runs on the UI thread, since it sets control properties directly and pumps messages with
    ''' Application.DoEvents. Every control it names must already exist on f.
    ''' </summary>
    Sub CreateMvUi(ByVal f As FormInterface)
        ' The drive panel is shown first, before any data arrives; the controls inside it fill in
        ' as their bound callbacks run.
        f.pnlMvDrive.Visible = True

        ' mvTG only stages tags. No tag stays in it: the loop at the end moves each tag to its
        ' read group, and the group is then cleared and disposed.
        Dim mvTG As New TagGroup
        ' These command holders are declared outside this method. cmdFaultReset, cmd and speedCmd
        ' are added to the group so they are routed to a read group, but no callback is bound to
        ' them here.
        mvTG.AddTag(cmdFwd.tag)
        mvTG.AddTag(cmdRev.tag)
        mvTG.AddTag(cmdFaultReset.tag)
        mvTG.AddTag(cmd.tag)
        mvTG.AddTag(speedCmd.tag)
        ' Both direction commands share updateCommand and pass only the form, so the handler works
        ' on the form as a whole rather than on one control.
        cmdFwd.setUpdate(AddressOf updateCommand, {f}, "", 0)
        cmdRev.setUpdate(AddressOf updateCommand, {f}, "", 0)
        ' Lets the form repaint and process queued input before the next batch of bindings.
        Application.DoEvents()

        ' Octet1 to Octet4 join the group for routing only; this method binds no callback to them.
        mvTG.AddTag(ctrlLocal.tag)
        mvTG.AddTag(ctrlRemote.tag)
        mvTG.AddTag(srcLocal.tag)
        mvTG.AddTag(srcRemote.tag)
        mvTG.AddTag(RevEnable.tag)
        mvTG.AddTag(SpeedSrcLocal.tag)
        mvTG.AddTag(SpeedSrcRemote.tag)
        mvTG.AddTag(Octet1.tag)
        mvTG.AddTag(Octet2.tag)
        mvTG.AddTag(Octet3.tag)
        mvTG.AddTag(Octet4.tag)
        ' All seven selection holders share updateControlSource with the same form argument, so
        ' the same handler runs whichever of these values changes.
        ctrlLocal.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        ctrlRemote.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        srcLocal.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        srcRemote.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        RevEnable.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        SpeedSrcLocal.setUpdate(AddressOf updateControlSource, {f}, "", 0)
        SpeedSrcRemote.setUpdate(AddressOf updateControlSource, {f}, "", 0)


        ''Status labels - BRAKE
        Dim sbrake As bcTagHolder
        ' An address of the form register.bit is paired with Tag.ATOMIC.BIT. Here that is bit 3 of
        ' register 45002. The count of 1 asks for a single value.
        sbrake = New bcTagHolder("45002.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(sbrake.tag)

        Dim sbrakedir As bcTagHolder
        sbrakedir = New bcTagHolder("45002.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(sbrakedir.tag)

        Dim lDecel As bcTagHolder
        ' A plain register address is paired with an integer type, so the whole register is read
        ' instead of one bit.
        lDecel = New bcTagHolder("40202", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(lDecel.tag)

        ' Each running-state callback receives its own panel first and the form second. The decel
        ' callback receives only its panel.
        sbrake.setUpdate(AddressOf updateRunningFwd, {f.pnlFwd, f}, "", 0)
        sbrakedir.setUpdate(AddressOf updateRunningRev, {f.pnlRev, f}, "", 0)
        lDecel.setUpdate(AddressOf updateState, {f.pnlDecel}, "", 0)
        Application.DoEvents()

        ''performance labels
        Dim spdMode As bcTagHolder
        ' spdMode and lSpeedSet are read as Tag.ATOMIC.WORD. The other whole-register holders in
        ' this method use Tag.ATOMIC.INT.
        spdMode = New bcTagHolder("40400", Tag.ATOMIC.WORD, 1)
        mvTG.AddTag(spdMode.tag)

        Dim lSpeedSet As bcTagHolder
        lSpeedSet = New bcTagHolder("40021", Tag.ATOMIC.WORD, 1)
        mvTG.AddTag(lSpeedSet.tag)

        ''Status and Safety labels - FAULTS and WARNINGS
        Dim faulted, lockout, warning, ready, limit As bcTagHolder
        ' Register 45002 is read bit by bit. Bit 1 is faulted, 2 warning, 3 and 4 drive the Fwd
        ' and Rev panels, 5 lockout, 6 ready and 7 limit.
        faulted = New bcTagHolder("45002.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(faulted.tag)

        Dim faultCode, lockoutTime As bcTagHolder
        ' faultCode and lockoutTime read whole registers 44827 and 44829. They sit alongside the
        ' faulted and lockout bits of register 45002.
        faultCode = New bcTagHolder("44827", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(faultCode.tag)

        warning = New bcTagHolder("45002.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(warning.tag)

        lockout = New bcTagHolder("45002.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lockout.tag)

        lockoutTime = New bcTagHolder("44829", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(lockoutTime.tag)

        ready = New bcTagHolder("45002.6", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ready.tag)

        limit = New bcTagHolder("45002.7", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(limit.tag)

        ' One holder can feed several controls: spdMode updates both LblOutput and LblPermOutput.
        ' These two bindings pass 100 as the last argument, where every other binding in this
        ' method passes 0.
        spdMode.setUpdate(AddressOf updateText, {f.LblOutput, f.LblPermOutput}, "", 100)
        lSpeedSet.setUpdate(AddressOf updateText, {f.LblSpeedSet}, "", 100)
        ' The permanent speed output panel is hidden even though LblPermOutput inside it stays
        ' bound to spdMode.
        f.PnlPermSpeedOutput.Visible = False

        ' LblFault is bound twice. The faulted bit controls its visibility, together with the
        ' fault flag and the reset button, and faultCode controls its content through
        ' updateFaultDisplay.
        faulted.setUpdate(AddressOf updateVisible, {f.LblFaulted_high, f.LblFault, f.BtnFaultReset}, "", 0)
        faultCode.setUpdate(AddressOf updateFaultDisplay, {f.LblFault}, "", 0)
        lockout.setUpdate(AddressOf updateVisible, {f.LblLockout_high}, "", 0)
        lockoutTime.setUpdate(AddressOf updateLockoutTime, {f.LblLockoutTime}, "", 0)
        warning.setUpdate(AddressOf updateVisible, {f.LblWarning_high}, "", 0)

        ' Each status bit has its own onColor, LimeGreen for ready and Yellow for limit. The
        ' colour is assigned before updateBackColor is bound.
        ready.onColor = Color.LimeGreen
        ready.setUpdate(AddressOf updateBackColor, {f.LblReady}, "", 0)

        limit.onColor = Color.Yellow
        limit.setUpdate(AddressOf updateBackColor, {f.LblLimit}, "", 0)
        Application.DoEvents()

        Dim dcv, temp, bc As bcTagHolder
        ' The analogue readings in this block each read one whole INT register: 40433, 40426,
        ' 40407, 44826, 40404 and 40423 to 40425. All of them are shown through updateText with a
        ' last argument of 0.
        dcv = New bcTagHolder("40433", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(dcv.tag)
        'motor temperature
        temp = New bcTagHolder("40426", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(temp.tag)
        bc = New bcTagHolder("40407", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(bc.tag)

        Dim ms, kw As bcTagHolder

        ms = New bcTagHolder("44826", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(ms.tag)

        kw = New bcTagHolder("40404", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(kw.tag)

        Dim mvCurrA, mvCurrB, mvCurrC As bcTagHolder
        mvCurrA = New bcTagHolder("40423", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(mvCurrA.tag)
        mvCurrB = New bcTagHolder("40424", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(mvCurrB.tag)
        mvCurrC = New bcTagHolder("40425", Tag.ATOMIC.INT, 1)
        mvTG.AddTag(mvCurrC.tag)

        ''performance labels
        dcv.setUpdate(AddressOf updateText, {f.LblDCVoltage}, "", 0)
        temp.setUpdate(AddressOf updateText, {f.LblPeakTemp}, "", 0)
        bc.setUpdate(AddressOf updateText, {f.LblBusCurrent}, "", 0)

        ms.setUpdate(AddressOf updateText, {f.LblMotorVoltage}, "", 0)
        kw.setUpdate(AddressOf updateText, {f.LblMotorkW}, "", 0)
        ' The three current holders read consecutive registers 40423, 40424 and 40425, which feed
        ' LblCurrentA, LblCurrentB and LblCurrentC in that order.
        mvCurrA.setUpdate(AddressOf updateText, {f.LblCurrentA}, "", 0)
        mvCurrB.setUpdate(AddressOf updateText, {f.LblCurrentB}, "", 0)
        mvCurrC.setUpdate(AddressOf updateText, {f.LblCurrentC}, "", 0)


        Application.DoEvents()
        ' createMVUI_IO receives the same group. Any tag it adds is routed by the loop at the end,
        ' so this call must stay before that loop.
        createMVUI_IO(f, mvTG)
        Application.DoEvents()

        '' BELDANIX FAULTS
        'TripLatchStatus1
        Dim tcd, tum, td, tp, ts, tc, tot, toc, toct, tru, tpi, tin As bcTagHolder
        ''TripLatchStatus2
        Dim tth, tl, tlff, [to], tu, tf, tlf, tup, tm, tna, ts1, tbs As bcTagHolder
        ''TripLatchStatus3
        Dim ip, ta, ean, ibl, t2, nc, uvd, ivi2, dsr, cse, b1, b2 As bcTagHolder
        'TripLatchStatus4
        Dim ff, fr1, dcf, eef, ctp As bcTagHolder

        ' Each label's index follows the register and bit, not the Dim grouping above. Register
        ' 44828 bits 1 to 16 map in order to LblLock1 to LblLock16, so 44828.9 (toct) drives
        ' LblLock9.
        tcd = New bcTagHolder("44828.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tcd.tag)
        tum = New bcTagHolder("44828.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tum.tag)
        td = New bcTagHolder("44828.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(td.tag)
        tp = New bcTagHolder("44828.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tp.tag)
        ts = New bcTagHolder("44828.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ts.tag)
        tc = New bcTagHolder("44828.6", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tc.tag)
        tot = New bcTagHolder("44828.7", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tot.tag)
        toc = New bcTagHolder("44828.8", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(toc.tag)
        toct = New bcTagHolder("44828.9", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(toct.tag)
        tth = New bcTagHolder("44828.10", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tth.tag)
        tl = New bcTagHolder("44828.11", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tl.tag)
        tlff = New bcTagHolder("44828.12", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tlff.tag)
        [to] = New bcTagHolder("44828.13", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag([to].tag)
        tu = New bcTagHolder("44828.14", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tu.tag)
        tf = New bcTagHolder("44828.15", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tf.tag)
        tru = New bcTagHolder("44828.16", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tru.tag)
        ' Register 44833 bits 1 to 13 continue the numbering at LblLock17 to LblLock29. For
        ' example, 44833.4 (tpi) drives LblLock20, which is 16 + 4.
        tlf = New bcTagHolder("44833.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tlf.tag)
        tup = New bcTagHolder("44833.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tup.tag)
        tm = New bcTagHolder("44833.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tm.tag)
        tpi = New bcTagHolder("44833.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tpi.tag)
        tna = New bcTagHolder("44833.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tna.tag)
        ts1 = New bcTagHolder("44833.6", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ts1.tag)
        tbs = New bcTagHolder("44833.7", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tbs.tag)
        tin = New bcTagHolder("44833.8", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(tin.tag)
        ip = New bcTagHolder("44833.9", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ip.tag)
        ta = New bcTagHolder("44833.10", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ta.tag)
        ean = New bcTagHolder("44833.11", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ean.tag)
        ibl = New bcTagHolder("44833.12", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ibl.tag)
        t2 = New bcTagHolder("44833.13", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(t2.tag)
        ' Register 44830 bits 1 to 12 map to LblWarn1 to LblWarn12. For example, 44830.10 (dcf)
        ' drives lblWarn10.
        nc = New bcTagHolder("44830.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(nc.tag)
        uvd = New bcTagHolder("44830.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(uvd.tag)
        ivi2 = New bcTagHolder("44830.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ivi2.tag)
        dsr = New bcTagHolder("44830.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(dsr.tag)
        cse = New bcTagHolder("44830.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(cse.tag)
        b1 = New bcTagHolder("44830.6", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(b1.tag)
        b2 = New bcTagHolder("44830.7", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(b2.tag)
        ff = New bcTagHolder("44830.8", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ff.tag)
        fr1 = New bcTagHolder("44830.9", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(fr1.tag)
        dcf = New bcTagHolder("44830.10", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(dcf.tag)
        eef = New bcTagHolder("44830.11", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(eef.tag)
        ctp = New bcTagHolder("44830.12", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(ctp.tag)

        ' Every trip and warning bit uses updateVisible with a single label, so each bit controls
        ' exactly one flag.
        tcd.setUpdate(AddressOf updateVisible, {f.LblLock1}, "", 0)
        tum.setUpdate(AddressOf updateVisible, {f.LblLock2}, "", 0)
        td.setUpdate(AddressOf updateVisible, {f.LblLock3}, "", 0)
        tp.setUpdate(AddressOf updateVisible, {f.LblLock4}, "", 0)
        ts.setUpdate(AddressOf updateVisible, {f.LblLock5}, "", 0)
        tc.setUpdate(AddressOf updateVisible, {f.LblLock6}, "", 0)
        tot.setUpdate(AddressOf updateVisible, {f.LblLock7}, "", 0)
        toc.setUpdate(AddressOf updateVisible, {f.LblLock8}, "", 0)
        toct.setUpdate(AddressOf updateVisible, {f.LblLock9}, "", 0)
        tth.setUpdate(AddressOf updateVisible, {f.LblLock10}, "", 0)
        tl.setUpdate(AddressOf updateVisible, {f.LblLock11}, "", 0)
        tlff.setUpdate(AddressOf updateVisible, {f.LblLock12}, "", 0)
        [to].setUpdate(AddressOf updateVisible, {f.LblLock13}, "", 0)
        tu.setUpdate(AddressOf updateVisible, {f.LblLock14}, "", 0)
        tf.setUpdate(AddressOf updateVisible, {f.LblLock15}, "", 0)
        tru.setUpdate(AddressOf updateVisible, {f.LblLock16}, "", 0)
        tlf.setUpdate(AddressOf updateVisible, {f.LblLock17}, "", 0)
        tup.setUpdate(AddressOf updateVisible, {f.LblLock18}, "", 0)
        tm.setUpdate(AddressOf updateVisible, {f.LblLock19}, "", 0)
        tpi.setUpdate(AddressOf updateVisible, {f.LblLock20}, "", 0)
        tna.setUpdate(AddressOf updateVisible, {f.LblLock21}, "", 0)
        ts1.setUpdate(AddressOf updateVisible, {f.LblLock22}, "", 0)
        tbs.setUpdate(AddressOf updateVisible, {f.LblLock23}, "", 0)
        tin.setUpdate(AddressOf updateVisible, {f.LblLock24}, "", 0)
        ip.setUpdate(AddressOf updateVisible, {f.LblLock25}, "", 0)
        ta.setUpdate(AddressOf updateVisible, {f.LblLock26}, "", 0)
        ean.setUpdate(AddressOf updateVisible, {f.LblLock27}, "", 0)
        ibl.setUpdate(AddressOf updateVisible, {f.LblLock28}, "", 0)
        t2.setUpdate(AddressOf updateVisible, {f.LblLock29}, "", 0)
        nc.setUpdate(AddressOf updateVisible, {f.LblWarn1}, "", 0)
        uvd.setUpdate(AddressOf updateVisible, {f.LblWarn2}, "", 0)
        ivi2.setUpdate(AddressOf updateVisible, {f.LblWarn3}, "", 0)
        dsr.setUpdate(AddressOf updateVisible, {f.LblWarn4}, "", 0)
        cse.setUpdate(AddressOf updateVisible, {f.LblWarn5}, "", 0)
        b1.setUpdate(AddressOf updateVisible, {f.LblWarn6}, "", 0)
        b2.setUpdate(AddressOf updateVisible, {f.LblWarn7}, "", 0)
        ff.setUpdate(AddressOf updateVisible, {f.LblWarn8}, "", 0)
        fr1.setUpdate(AddressOf updateVisible, {f.LblWarn9}, "", 0)
        ' lblWarn10 and lblWarn12 differ in case from the other warning labels. VB names are
        ' case-insensitive, so these still refer to the form's controls.
        dcf.setUpdate(AddressOf updateVisible, {f.lblWarn10}, "", 0)
        eef.setUpdate(AddressOf updateVisible, {f.LblWarn11}, "", 0)
        ctp.setUpdate(AddressOf updateVisible, {f.lblWarn12}, "", 0)

        ' The labels are hidden only after binding. Until a callback changes them, every trip and
        ' warning flag starts out not shown.
        f.LblLock1.Visible = False
        f.LblLock2.Visible = False
        f.LblLock3.Visible = False
        f.LblLock4.Visible = False
        f.LblLock5.Visible = False
        f.LblLock6.Visible = False
        f.LblLock7.Visible = False
        f.LblLock8.Visible = False
        f.LblLock9.Visible = False
        f.LblLock10.Visible = False
        f.LblLock11.Visible = False
        f.LblLock12.Visible = False
        f.LblLock13.Visible = False
        f.LblLock14.Visible = False
        f.LblLock15.Visible = False
        f.LblLock16.Visible = False
        f.LblLock17.Visible = False
        f.LblLock18.Visible = False
        f.LblLock19.Visible = False
        f.LblLock20.Visible = False
        f.LblLock21.Visible = False
        f.LblLock22.Visible = False
        f.LblLock23.Visible = False
        f.LblLock24.Visible = False
        f.LblLock25.Visible = False
        f.LblLock26.Visible = False
        f.LblLock27.Visible = False
        f.LblLock28.Visible = False
        f.LblLock29.Visible = False

        f.LblWarn1.Visible = False
        f.LblWarn2.Visible = False
        f.LblWarn3.Visible = False
        f.LblWarn4.Visible = False
        f.LblWarn5.Visible = False
        f.LblWarn6.Visible = False
        f.LblWarn7.Visible = False
        f.LblWarn8.Visible = False
        f.LblWarn9.Visible = False
        f.lblWarn10.Visible = False
        f.LblWarn11.Visible = False
        f.lblWarn12.Visible = False
        ' Pumps messages again after the large block of visibility changes, before the limit bits
        ' are created.
        Application.DoEvents()
        'Limits1
        Dim llsc, lo, llovv, lbovv, lolvv, lblvv, llrvv, lbrvv, llvvt, lbvvt, llit, lbit, llic, llph, lbph, llpt, lbpt As bcTagHolder
        'Limits2
        Dim lbc, lpc As bcTagHolder
        ' Limit bits come from register 44856, bits 1 to 14, and register 44857, bits 1 to 5. Each
        ' bit is an individual BIT holder routed through mvTG like the others.
        llsc = New bcTagHolder("44856.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llsc.tag)
        lo = New bcTagHolder("44856.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lo.tag)
        llovv = New bcTagHolder("44856.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llovv.tag)
        lbovv = New bcTagHolder("44856.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbovv.tag)
        lolvv = New bcTagHolder("44856.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lolvv.tag)
        lblvv = New bcTagHolder("44856.6", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lblvv.tag)
        llrvv = New bcTagHolder("44856.7", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llrvv.tag)
        lbrvv = New bcTagHolder("44856.8", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbrvv.tag)
        llvvt = New bcTagHolder("44856.9", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llvvt.tag)
        lbvvt = New bcTagHolder("44856.10", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbvvt.tag)
        llit = New bcTagHolder("44856.11", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llit.tag)
        lbit = New bcTagHolder("44856.12", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbit.tag)
        llic = New bcTagHolder("44856.13", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llic.tag)
        llph = New bcTagHolder("44856.14", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llph.tag)
        lbph = New bcTagHolder("44857.1", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbph.tag)
        llpt = New bcTagHolder("44857.2", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(llpt.tag)
        lbpt = New bcTagHolder("44857.3", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbpt.tag)
        lbc = New bcTagHolder("44857.4", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lbc.tag)
        lpc = New bcTagHolder("44857.5", Tag.ATOMIC.BIT, 1)
        mvTG.AddTag(lpc.tag)

        ' This is the same holder bound twice, once per label. setUpdate keeps the last callback
        ' and appends the labels, so it updates both. Keep both calls when changing either label.
        llsc.setUpdate(AddressOf updateVisible, {f.LblLimit1_1}, "", 0)
        llsc.setUpdate(AddressOf updateVisible, {f.LblLimit1_2}, "", 0)
        ' Bit n of 44856 drives the label pair LblLimitn_1 and LblLimitn_2. For example, 44856.7
        ' (llrvv) drives LblLimit7_1 and LblLimit7_2.
        lo.setUpdate(AddressOf updateVisible, {f.LblLimit2_1}, "", 0)
        lo.setUpdate(AddressOf updateVisible, {f.LblLimit2_2}, "", 0)
        llovv.setUpdate(AddressOf updateVisible, {f.LblLimit3_1}, "", 0)
        llovv.setUpdate(AddressOf updateVisible, {f.LblLimit3_2}, "", 0)
        lbovv.setUpdate(AddressOf updateVisible, {f.LblLimit4_1}, "", 0)
        lbovv.setUpdate(AddressOf updateVisible, {f.LblLimit4_2}, "", 0)
        lolvv.setUpdate(AddressOf updateVisible, {f.LblLimit5_1}, "", 0)
        lolvv.setUpdate(AddressOf updateVisible, {f.LblLimit5_2}, "", 0)
        lblvv.setUpdate(AddressOf updateVisible, {f.LblLimit6_1}, "", 0)
        lblvv.setUpdate(AddressOf updateVisible, {f.LblLimit6_2}, "", 0)
        llrvv.setUpdate(AddressOf updateVisible, {f.LblLimit7_1}, "", 0)
        llrvv.setUpdate(AddressOf updateVisible, {f.LblLimit7_2}, "", 0)
        lbrvv.setUpdate(AddressOf updateVisible, {f.LblLimit8_1}, "", 0)
        lbrvv.setUpdate(AddressOf updateVisible, {f.LblLimit8_2}, "", 0)
        llvvt.setUpdate(AddressOf updateVisible, {f.LblLimit9_1}, "", 0)
        llvvt.setUpdate(AddressOf updateVisible, {f.LblLimit9_2}, "", 0)
        lbvvt.setUpdate(AddressOf updateVisible, {f.LblLimit10_1}, "", 0)
        lbvvt.setUpdate(AddressOf updateVisible, {f.LblLimit10_2}, "", 0)
        llit.setUpdate(AddressOf updateVisible, {f.LblLimit11_1}, "", 0)
        llit.setUpdate(AddressOf updateVisible, {f.LblLimit11_2}, "", 0)
        lbit.setUpdate(AddressOf updateVisible, {f.LblLimit12_1}, "", 0)
        lbit.setUpdate(AddressOf updateVisible, {f.LblLimit12_2}, "", 0)
        llic.setUpdate(AddressOf updateVisible, {f.LblLimit13_1}, "", 0)
        llic.setUpdate(AddressOf updateVisible, {f.LblLimit13_2}, "", 0)
        llph.setUpdate(AddressOf updateVisible, {f.LblLimit14_1}, "", 0)
        llph.setUpdate(AddressOf updateVisible, {f.LblLimit14_2}, "", 0)
        ' The 44857 bits each drive a single label numbered 16 + bit. So 44857.1 goes to
        ' LblLimit17 and 44857.5 to LblLimit21, and no LblLimit15 or LblLimit16 is bound here.
        lbph.setUpdate(AddressOf updateVisible, {f.LblLimit17}, "", 0)
        llpt.setUpdate(AddressOf updateVisible, {f.LblLimit18}, "", 0)
        lbpt.setUpdate(AddressOf updateVisible, {f.LblLimit19}, "", 0)
        lbc.setUpdate(AddressOf updateVisible, {f.LblLimit20}, "", 0)
        lpc.setUpdate(AddressOf updateVisible, {f.LblLimit21}, "", 0)
        ' Both labels of each pair, and the five single labels, start hidden. Their visibility is
        ' then left to the bound updateVisible callbacks.
        f.LblLimit1_1.Visible = False
        f.LblLimit1_2.Visible = False
        f.LblLimit2_1.Visible = False
        f.LblLimit2_2.Visible = False
        f.LblLimit3_1.Visible = False
        f.LblLimit3_2.Visible = False
        f.LblLimit4_1.Visible = False
        f.LblLimit4_2.Visible = False
        f.LblLimit5_1.Visible = False
        f.LblLimit5_2.Visible = False
        f.LblLimit6_1.Visible = False
        f.LblLimit6_2.Visible = False
        f.LblLimit7_1.Visible = False
        f.LblLimit7_2.Visible = False
        f.LblLimit8_1.Visible = False
        f.LblLimit8_2.Visible = False
        f.LblLimit9_1.Visible = False
        f.LblLimit9_2.Visible = False
        f.LblLimit10_1.Visible = False
        f.LblLimit10_2.Visible = False
        f.LblLimit11_1.Visible = False
        f.LblLimit11_2.Visible = False
        f.LblLimit12_1.Visible = False
        f.LblLimit12_2.Visible = False
        f.LblLimit13_1.Visible = False
        f.LblLimit13_2.Visible = False
        f.LblLimit14_1.Visible = False
        f.LblLimit14_2.Visible = False
        f.LblLimit17.Visible = False
        f.LblLimit18.Visible = False
        f.LblLimit19.Visible = False
        f.LblLimit20.Visible = False
        f.LblLimit21.Visible = False

        ' Both helpers receive mvTG, so anything they add is routed by the loop below. They must
        ' therefore run before it, or their tags would stay in the temporary group and be
        ' discarded.
        CreateMVCellList(f, mvTG)
        createVersionedMvUi(f, mvTG)

        ' Each tag is sent to the read group chosen by getReadGroupFromRegister from the tag's
        ' Name. Tags from every block above, and from the helpers, go through this same lookup.
        For Each tagItem As Tag In mvTG.Tags
            getReadGroupFromRegister(tagItem.Name).AddTag(tagItem)
        Next

        ' Clear runs before Dispose, so the temporary group is emptied of the tags now held by the
        ' read groups before it is disposed. mvTG is not used after this point.
        mvTG.Clear()
        mvTG.Dispose()

    End Sub

End Module
