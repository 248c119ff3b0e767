' Binds live drive tags to the controls of a FormInterface form. createVersionedMvUi works out a
' firmware identity (val, fw, lt), either from the trunk version string or from identity tags.
' That identity picks the register block for the drive clock and whether the follower captions are
' shown. CreateMVCellList reads the cell count from identity tag 11 and fills a status list and a
' fault list for each of A, B and C. Both methods add bcTagHolder tags to the caller's TagGroup
' and attach update callbacks carrying the control each one writes to, so later updates of that
' group drive the display. IdentityGroup is read by both methods, and speedSourceTCP is set by the
' first.
Imports System.Deployment.Application
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports MBLink
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading

Partial Module Module_UI

#Region "Voltage source header stuff"
    ''' <summary>
    ''' Works out val, fw and lt, then binds six clock tags to the year-to-second labels. Any
    ''' exception during setup is caught and hides pnlDriveTime. That includes a version string with
    ''' fewer than three dash-separated parts, or an fw or lt that cannot be converted to a number.
    ''' </summary>
    Public Sub createVersionedMvUi(ByVal f As FormInterface, ByVal uigroup As MBLink.TagGroup)


        Try

            'TIme and date  - date is new in version 6.0...so we need to check that first here
            Dim version As String = getTrunkVersion()
            ' The defaults are stored as strings by implicit conversion. With val 810099 the check
            ' below sets fw and lt to 99 anyway, so the first branch is taken and the 44691-44696
            ' clock addresses are kept.
            Dim val As String = 810099
            Dim fw As String = 99
            Dim lt As String = 99

            ' The trunk version string takes priority over the identity tags. For example,
            ' "810041-5-3" gives val "810041", fw "5" and lt "3", which later selects the follower
            ' branch.
            If version <> "" Then
                Dim versionparts() As String = version.Split("-")

                val = versionparts(0)
                fw = versionparts(1)
                lt = versionparts(2)
            ElseIf IdentityGroup.Tags(3).value IsNot Nothing AndAlso _
                    IdentityGroup.Tags(4).value IsNot Nothing AndAlso _
                    IdentityGroup.Tags(5).value IsNot Nothing AndAlso _
                    IdentityGroup.Tags(6).value IsNot Nothing Then


                ' Tags 3 and 4 are combined as high and low 16-bit words. For example, tag 3 = 1
                ' and tag 4 = 2 give 65538, stored as the string "65538".
                val = (IdentityGroup.Tags(3).value * 65536) + IdentityGroup.Tags(4).value
                fw = IdentityGroup.Tags(5).value
                lt = IdentityGroup.Tags(6).value
            End If


            ' Only identity 810041 keeps the fw and lt that were read. Every other identity is
            ' forced to 99/99, which satisfies the first branch below.
            If (Not val.Equals("810041")) Then
                fw = 99
                lt = 99
            End If

            ' The holders start on 44691-44696, the addresses kept when the first branch is taken.
            ' The later branches only rename the tags, and they do so before AddTag, so the group
            ' receives the final address.
            Dim drvyearholder As New bcTagHolder("44691", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
            Dim drvmonthholder As New bcTagHolder("44692", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
            Dim drvdayholder As New bcTagHolder("44693", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
            Dim drvhourholder As New bcTagHolder("44694", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
            Dim drvminuteholder As New bcTagHolder("44695", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
            Dim drvsecondholder As New bcTagHolder("44696", MBLink.Tag.ATOMIC.REF4_SIGNED, 1)


            'Trip/lock Out Word 1-6
            Dim w1holder As New bcTagHolder("44833.12", MBLink.Tag.ATOMIC.DLOGIC, 1)
            Dim w2holder As New bcTagHolder("44833.13", MBLink.Tag.ATOMIC.DLOGIC, 1)
            uigroup.AddTag(w1holder.tag)
            uigroup.AddTag(w2holder.tag)

            ' fw and lt are strings compared with numbers, so VB converts them to numbers. The
            ' branches are tested in order. For example, fw 5 and lt 3 fail the first test (lt
            ' below 8) and take the follower branch. fw 3 and lt 30 fail both fw >= 5 tests and
            ' take the 44601 block.
            If (fw >= 5) And (lt >= 8) Then
                '2000 drive

                'Instantly comm loss lockout doesn't necessarily make sense for a follower
            ElseIf (fw >= 5) And (lt >= 0) Then
                'change the word labels on the follower
                f.LblLock27.Text = "Follower" & Environment.NewLine & "Faulted"
                ' Each caption is written to two labels, one LblLock label and one numbered Label,
                ' so both show the same text.
                f.Label152.Text = "Follower" & Environment.NewLine & "Faulted"
                f.LblLock28.Text = "Follower" & Environment.NewLine & "Locked Out"
                f.Label170.Text = "Follower" & Environment.NewLine & "Locked Out"
                f.LblLock29.Text = "Modbus Master" & Environment.NewLine & "Comm Loss"
                f.Label144.Text = "Modbus Master" & Environment.NewLine & "Comm Loss"
            ElseIf (fw >= 2) And (lt >= 24) Then
                'TCP version

                speedSourceTCP = 9
                ' The clock moves to 44601-44606 for this firmware range, and speedSourceTCP is
                ' set to 9 just above.
                drvyearholder.tag.Name = "44601"
                drvmonthholder.tag.Name = "44602"
                drvdayholder.tag.Name = "44603"
                drvhourholder.tag.Name = "44604"
                drvminuteholder.tag.Name = "44605"
                drvsecondholder.tag.Name = "44606"

            Else
                'if the firmware can't properly provide speed sourcing info, set the speedsource out of spec
                'if the firmware can't properly provide identification info, just assume 2, even if we're actually talking to a follower
                speedSourceTCP = 9
                ' This is the fallback: fw below 2, or fw 2-4 with lt below 24. It reads the clock
                ' from 44501-44506 and also sets speedSourceTCP to 9.
                drvyearholder.tag.Name = "44501"
                drvmonthholder.tag.Name = "44502"
                drvdayholder.tag.Name = "44503"
                drvhourholder.tag.Name = "44504"
                drvminuteholder.tag.Name = "44505"
                drvsecondholder.tag.Name = "44506"

            End If

            uigroup.AddTag(drvyearholder.tag)
            uigroup.AddTag(drvmonthholder.tag)
            uigroup.AddTag(drvdayholder.tag)
            uigroup.AddTag(drvhourholder.tag)
            uigroup.AddTag(drvminuteholder.tag)
            uigroup.AddTag(drvsecondholder.tag)

            'status
            drvyearholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveYear})
            ' All six holders share updateTimeText, and the label in each object array is the one
            ' that holder's updates write to.
            drvmonthholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveMonth})
            drvdayholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveDay})
            drvhourholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveHour})
            drvminuteholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveMinute})
            drvsecondholder.setUpdate(AddressOf updateTimeText, New Object() {f.lblDriveSecond})


        Catch ex As Exception

            'hide on NFE form
            f.pnlDriveTime.Visible = False
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the A, B and C lists from scratch. Each list pair is cleared, then every cell gets
    ''' one status row and one fault row, bound to tags at fixed offsets from that cell's start
    ''' address. Nothing is done once programClosing is set.
    ''' </summary>
    Public Sub CreateMVCellList(ByVal f As FormInterface, ByVal uigroup As MBLink.TagGroup)

        If programClosing = False Then

            uigroup.AddTag(TripIGBT.tag)
            uigroup.AddTag(TripPWB.tag)

            'Cells
            Dim cells As Integer = 6
            ' The cell count defaults to 6 when identity tag 11 has no value. It sizes the layout
            ' and ends the row loop.
            If Not IsNothing(IdentityGroup.Tags(11).value) Then cells = IdentityGroup.Tags(11).value
            createMVCellLayout(cells, f)


            Dim alphabet As String = "A"
            Dim controls As ListView = f.ListViewA
            Dim faultcontrols As ListView = f.ListFaultsA
            ' Walks A, B and C through the Select at the bottom, switching the list pair each
            ' time, and stops at "done".
            While Not alphabet = "done"

                ' Both lists of the pair are cleared before rows are added, so calling the method
                ' again does not duplicate rows.
                controls.Items.Clear()
                faultcontrols.Items.Clear()

                Dim number As Integer = getNext(0, cells)
                Dim alternater As Boolean = False
                Do
                    ' Flips on every pass, for placeholder rows and real rows alike, so shading
                    ' alternates across all rows and the first row is shaded.
                    alternater = Not alternater 'trick to alternate every time

                    ' Worked offsets: a start address of 1000 gives the word at 1046. Its whole
                    ' value feeds the row's general fault, and its bits 1-11 feed the fault list.
                    ' The status columns read 1068, 1069, 1070, 1071, 1064, 1065 and 1063.
                    Dim twrhoFinalHoldingAddress As Integer = GetStartAddress(alphabet + number.ToString())
                    Dim twrhoWarningAddress As Integer = twrhoFinalHoldingAddress + 46 'final holding starts at +68 now

                    ' A negative number produces a placeholder row with no tags bound, added to
                    ' both lists.
                    If number < 0 Then
                        Dim row As New ListViewItem(New String() {"", "", "", "", "", "", "", "", "", ""})
                        row.UseItemStyleForSubItems = False

                        For x As Integer = 0 To row.SubItems.Count - 1
                            ' Column 0 and columns above 4 are tested first, so only -1 to -4
                            ' produce a highlighted column. For example, -3 marks column 3 with
                            ' the text "3", while -6 only leaves column 6 light gray.
                            If x = 0 Or x > 4 Then
                                row.SubItems(x).BackColor = Color.LightGray
                            ElseIf x = 0 - number Then
                                row.SubItems(x).BackColor = SystemColors.Highlight
                                row.SubItems(x).ForeColor = SystemColors.HighlightText
                                row.SubItems(x).Text = 0 - number
                            ElseIf alternater Then
                                row.SubItems(x).BackColor = Color.FromArgb(113, 112, 115)
                            End If
                        Next

                        controls.Items.Add(row)
                        ' A clone is needed because a ListViewItem can belong to only one ListView
                        ' at a time.
                        faultcontrols.Items.Add(row.Clone)


                    Else

                        ' DoEvents processes pending window messages between rows, so the form
                        ' keeps repainting while many tags are created.
                        Application.DoEvents()
                        ' Eight columns: the cell number, then seven placeholders that the
                        ' callbacks below overwrite.
                        Dim row As New ListViewItem(New String() {number, "0000", "0000", "0.000", "00.000", "000", "000", "000"})
                        row.UseItemStyleForSubItems = False

                        controls.Items.Add(row)

                        ' The word at start+46 is read whole here, and bit by bit for the fault
                        ' row further down.
                        Dim b4Current As New bcTagHolder(twrhoWarningAddress, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b4Current.tag)

                        Dim b5Voltage As New bcTagHolder(twrhoFinalHoldingAddress + 68, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b5Voltage.tag)


                        Dim b6PowerFactor As New bcTagHolder(twrhoFinalHoldingAddress + 69, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b6PowerFactor.tag)
                        Dim b8Temperature As New bcTagHolder(twrhoFinalHoldingAddress + 70, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b8Temperature.tag)
                        Dim b9Speed As New bcTagHolder(twrhoFinalHoldingAddress + 71, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b9Speed.tag)
                        Dim b10BypassContactor As New bcTagHolder(twrhoFinalHoldingAddress + 64, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b10BypassContactor.tag)

                        Dim b11Pwb As New bcTagHolder(twrhoFinalHoldingAddress + 65, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b11Pwb.tag)
                        Dim b12Isolation As New bcTagHolder(twrhoFinalHoldingAddress + 63, MBLink.Tag.ATOMIC.REF4_SIGNED, 1)
                        uigroup.AddTag(b12Isolation.tag)

                        ' Every status holder gets the status list as invokeObject. The fault-row
                        ' holders later get the fault list.
                        b4Current.invokeObject = controls
                        b5Voltage.invokeObject = controls

                        b6PowerFactor.invokeObject = controls
                        b8Temperature.invokeObject = controls
                        b9Speed.invokeObject = controls
                        b10BypassContactor.invokeObject = controls

                        b11Pwb.invokeObject = controls
                        b12Isolation.invokeObject = controls

                        ' updateCellGeneralFault receives the whole row, while every other handler
                        ' receives one subitem. updateCellCap serves columns 1 and 2, and
                        ' updateCellIGBTTemp serves columns 5 and 6.
                        b4Current.setUpdate(AddressOf updateCellGeneralFault, New Object() {row})
                        b5Voltage.setUpdate(AddressOf updateCellCap, New Object() {row.SubItems(1)})


                        b6PowerFactor.setUpdate(AddressOf updateCellCap, New Object() {row.SubItems(2)})
                        b8Temperature.setUpdate(AddressOf updateCell5Volts, New Object() {row.SubItems(3)})
                        b9Speed.setUpdate(AddressOf updateCell15Volts, New Object() {row.SubItems(4)})

                        b10BypassContactor.setUpdate(AddressOf updateCellIGBTTemp, New Object() {row.SubItems(5)})
                        b11Pwb.setUpdate(AddressOf updateCellIGBTTemp, New Object() {row.SubItems(6)})
                        b12Isolation.setUpdate(AddressOf updateCellPWBTemp, New Object() {row.SubItems(7)})

                        ' UseItemStyleForSubItems is off, so each subitem gets the row font and,
                        ' on alternate rows, the light gray background explicitly.
                        For Each Item As ListViewItem.ListViewSubItem In row.SubItems
                            Item.Font = row.Font
                            If alternater Then Item.BackColor = Color.LightGray
                        Next
                        Application.DoEvents()
                        ' Twelve columns: the cell number plus eleven "OK" entries, one for each
                        ' warning bit.
                        Dim warningrow As New ListViewItem(New String() {number, "OK", "OK", "OK", "OK", "OK", "OK", "OK", "OK", "OK", "OK", "OK"})
                        warningrow.UseItemStyleForSubItems = False

                        faultcontrols.Items.Add(warningrow)

                        ' Bit tags are named by appending ".n" to the word address, for example
                        ' "1046.1" for bit 1 of word 1046.
                        Dim w0WarningKWHC As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".1", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w0WarningKWHC.tag)

                        Dim w1WarningWaterflow As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".2", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w1WarningWaterflow.tag)

                        Dim w2WarningPriCoolingFanfault As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".3", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w2WarningPriCoolingFanfault.tag)

                        Dim w6WarningInternalCombinationTemp As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".7", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w6WarningInternalCombinationTemp.tag)
                        Dim w4WarningPWBTemp As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".5", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w4WarningPWBTemp.tag)
                        Dim w5WarningPWBFault As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".6", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w5WarningPWBFault.tag)

                        Dim w3WarningInternalCombPres As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".4", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w3WarningInternalCombPres.tag)
                        Dim w7WarningPhaseLoss As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".8", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w7WarningPhaseLoss.tag)

                        Dim w9WarningIsolationFault As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".10", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w9WarningIsolationFault.tag)
                        Dim w10WarningMBCommLoss As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".11", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w10WarningMBCommLoss.tag)

                        Dim w8WarningDCBusVoltage As New bcTagHolder(Trim(twrhoWarningAddress.ToString) + ".9", MBLink.Tag.ATOMIC.DLOGIC, 1)
                        uigroup.AddTag(w8WarningDCBusVoltage.tag)

                        w0WarningKWHC.invokeObject = faultcontrols
                        w1WarningWaterflow.invokeObject = faultcontrols
                        w2WarningPriCoolingFanfault.invokeObject = faultcontrols
                        w6WarningInternalCombinationTemp.invokeObject = faultcontrols
                        w4WarningPWBTemp.invokeObject = faultcontrols
                        w5WarningPWBFault.invokeObject = faultcontrols
                        w3WarningInternalCombPres.invokeObject = faultcontrols
                        w7WarningPhaseLoss.invokeObject = faultcontrols
                        w9WarningIsolationFault.invokeObject = faultcontrols
                        w10WarningMBCommLoss.invokeObject = faultcontrols
                        w8WarningDCBusVoltage.invokeObject = faultcontrols

                        ' The columns do not follow bit order. Bits 1-3 go to columns 1-3, bit 7
                        ' to column 4, bits 5 and 6 to columns 5 and 6, bit 4 to column 7, bit 8
                        ' to column 8, bits 10 and 11 to columns 9 and 10, and bit 9 to column 11.
                        w0WarningKWHC.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(1)})
                        w1WarningWaterflow.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(2)})
                        w2WarningPriCoolingFanfault.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(3)})
                        w6WarningInternalCombinationTemp.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(4)})

                        w4WarningPWBTemp.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(5)})
                        w5WarningPWBFault.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(6)})

                        w3WarningInternalCombPres.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(7)})
                        w7WarningPhaseLoss.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(8)})

                        w9WarningIsolationFault.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(9)})
                        w10WarningMBCommLoss.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(10)})

                        w8WarningDCBusVoltage.setUpdate(AddressOf updateSpecificCellFault, New Object() {warningrow.SubItems(11)})

                        For Each Item As ListViewItem.ListViewSubItem In warningrow.SubItems

                            If alternater Then Item.BackColor = Color.LightGray

                        Next
                    End If

                    ' getNext(0, cells) gave the first number. The loop ends when the next number
                    ' is above cells, or after a single row when there is only one cell.
                    number = getNext(number, cells)

                    If cells = 1 OrElse number > cells Then Exit Do

                Loop

                Select Case alphabet
                    Case "A"
                        alphabet = "B"
                        controls = f.ListViewB
                        faultcontrols = f.ListFaultsB
                    Case "B"
                        alphabet = "C"
                        controls = f.ListViewC
                        faultcontrols = f.ListFaultsC
                    ' C, or any other value, ends the walk.
                    Case Else
                        alphabet = "done"
                End Select

            End While
        End If


    End Sub

End Module
