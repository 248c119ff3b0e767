' Polls the controller's analog and digital I/O points and mirrors them on one of two I/O tabs,
' and lays out a grid of cell names in a ListView. createMVUI_IO adds every point to the caller's
' tag group, then reads IdentityGroup.Tags(10) to choose a tab. It removes the other tab and binds
' each point's update callback to that tab's labels and indicator panels. The bound callbacks read
' the module-level factor and adder fields each time they run, so those fields set how a raw count
' is shown. createMVCellLayout fills the layout list for a given cell count, using getNext to
' order the rows when the count is not 12.
Imports MBLink
Partial Module Module_UI
    ' TbIO scaling of the raw 0-32767 counts, the same conversions as updateAnalog10V and
    ' updateAnalog20mA: the +/- 10 V channels (AI1-2, AO1-4) show raw / 3276.7, the 4-20 mA
    ' channels (AI3-6, AO5-8) raw / 2047.9375 + 4.
    Private AI1Factor As Double = 1 / 3276.7, AI2Factor As Double = 1 / 3276.7
    Private AO1Factor As Double = 1 / 3276.7, AO2Factor As Double = 1 / 3276.7, AO3Factor As Double = 1 / 3276.7, AO4Factor As Double = 1 / 3276.7
    ''' <summary>
    ''' These adders are declared without a value, so they hold 0 and the +/- 10 V channels get no
    ''' offset. For example, a raw 32767 shows 32767 / 3276.7 = 10, and 16384 shows 5.000153…, which
    ''' rounds to 5.
    ''' </summary>
    Private AI1Adder, AI2Adder, AO1Adder, AO2Adder, AO3Adder, AO4Adder As Double
    ''' <summary>
    ''' Since 2047.9375 * 16 = 32767, the 4-20 mA channels span 16 units before the adder shifts
    ''' them up by 4.
    ''' </summary>
    Private AI3Factor As Double = 1 / 2047.9375, AI4Factor As Double = 1 / 2047.9375, AI5Factor As Double = 1 / 2047.9375, AI6Factor As Double = 1 / 2047.9375
    Private AO5Factor As Double = 1 / 2047.9375, AO6Factor As Double = 1 / 2047.9375, AO7Factor As Double = 1 / 2047.9375, AO8Factor As Double = 1 / 2047.9375
    ''' <summary>
    ''' This offset of 4 maps a raw 0 to 4 and a raw 32767 to 16 + 4 = 20.
    ''' </summary>
    Private AI3Adder As Double = 4, AI4Adder As Double = 4, AI5Adder As Double = 4, AI6Adder As Double = 4
    Private AO5Adder As Double = 4, AO6Adder As Double = 4, AO7Adder As Double = 4, AO8Adder As Double = 4

    ''' <summary>
    ''' Registers every analog and digital point in uiGroup for polling. It then binds each tag to a
    ''' label or panel on one of two I/O tabs, chosen by the unit's type in IdentityGroup.Tags(10).
    ''' The callbacks cast UIObjects(0) to Label or Panel, so each tag's object array must hold that
    ''' control type first.
    ''' </summary>
    Public Sub createMVUI_IO(ByVal f As FormInterface, ByVal uiGroup As MBLink.TagGroup)
        'This function is for constantly updating tag values and populating the layout for the MultiView system
        'It is only called once, at startup, otherwise it becomes a HUGE memory resource hog

        'Adding updating tags to the tagGroup
        Dim tagAI1 As New bcTagHolder("44702", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI1.tag})
        ' Each analog point is created as a single REAL and added to uiGroup as soon as it exists.
        ' The inputs use the consecutive addresses 44702 to 44707.
        Dim tagAI2 As New bcTagHolder("44703", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI2.tag})
        Dim tagAI3 As New bcTagHolder("44704", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI3.tag})
        Dim tagAI4 As New bcTagHolder("44705", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI4.tag})
        Dim tagAI5 As New bcTagHolder("44706", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI5.tag})
        Dim tagAI6 As New bcTagHolder("44707", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAI6.tag})

        ' The analog outputs use the consecutive addresses 44720 to 44727.
        Dim tagAO1 As New bcTagHolder("44720", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO1.tag})
        Dim tagAO2 As New bcTagHolder("44721", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO2.tag})
        Dim tagAO3 As New bcTagHolder("44722", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO3.tag})
        Dim tagAO4 As New bcTagHolder("44723", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO4.tag})
        Dim tagAO5 As New bcTagHolder("44724", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO5.tag})
        Dim tagAO6 As New bcTagHolder("44725", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO6.tag})
        Dim tagAO7 As New bcTagHolder("44726", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO7.tag})
        Dim tagAO8 As New bcTagHolder("44727", MBLink.Tag.ATOMIC.REAL, 1) : uiGroup.AddTag({tagAO8.tag})

        ' The digital inputs are BOOL points addressed as bits .1 to .12 of 44700. All twelve are
        ' added to the group whichever tab is chosen below.
        Dim tagDI1 As New bcTagHolder("44700.1", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI1.tag})
        Dim tagDI2 As New bcTagHolder("44700.2", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI2.tag})
        Dim tagDI3 As New bcTagHolder("44700.3", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI3.tag})
        Dim tagDI4 As New bcTagHolder("44700.4", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI4.tag})
        Dim tagDI5 As New bcTagHolder("44700.5", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI5.tag})
        Dim tagDI6 As New bcTagHolder("44700.6", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI6.tag})
        Dim tagDI7 As New bcTagHolder("44700.7", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI7.tag})
        Dim tagDI8 As New bcTagHolder("44700.8", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI8.tag})
        Dim tagDI9 As New bcTagHolder("44700.9", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI9.tag})
        Dim tagDI10 As New bcTagHolder("44700.10", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI10.tag})
        Dim tagDI11 As New bcTagHolder("44700.11", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI11.tag})
        Dim tagDI12 As New bcTagHolder("44700.12", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDI12.tag})

        ' The digital outputs are bits .1 to .6 of 44718.
        Dim tagDO1 As New bcTagHolder("44718.1", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO1.tag})
        Dim tagDO2 As New bcTagHolder("44718.2", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO2.tag})
        Dim tagDO3 As New bcTagHolder("44718.3", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO3.tag})
        Dim tagDO4 As New bcTagHolder("44718.4", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO4.tag})
        Dim tagDO5 As New bcTagHolder("44718.5", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO5.tag})
        Dim tagDO6 As New bcTagHolder("44718.6", MBLink.Tag.ATOMIC.BOOL, 1) : uiGroup.AddTag({tagDO6.tag})

        ' OrElse stops before the comparison when the value is Nothing, so a unit whose type is
        ' not yet known also gets the TbIO layout. Any other type value takes the second branch.
        If IdentityGroup.Tags(10).value Is Nothing OrElse IdentityGroup.Tags(10).value = 2 Then
            f.tcGraphics.TabPages.Remove(f.TbIO_UL)
            ' On each update the raw value is multiplied by the factor, the adder is added, and
            ' the result is rounded to two decimals before being implicitly turned into label
            ' text. The lambda reads AI1Factor and AI1Adder when it runs, not when it is built.
            tagAI1.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI1Factor) + AI1Adder, 2), {f.LblAI1}, "", 0)
            tagAI2.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI2Factor) + AI2Adder, 2), {f.LblAI2}, "", 0)
            ' AI3 to AI6 use the 4-20 mA scale. A raw 16384 gives 16384 / 2047.9375 = 8.00024…,
            ' plus 4, which rounds to 12.
            tagAI3.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI3Factor) + AI3Adder, 2), {f.LblAI3}, "", 0)
            tagAI4.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI4Factor) + AI4Adder, 2), {f.LblAI4}, "", 0)
            tagAI5.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI5Factor) + AI5Adder, 2), {f.LblAI5}, "", 0)
            tagAI6.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AI6Factor) + AI6Adder, 2), {f.LblAI6}, "", 0)

            ' AO1 to AO4 use the +/- 10 V factors with a zero adder. AO5 to AO8 below use the 4-20
            ' mA factors with an adder of 4.
            tagAO1.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO1Factor) + AO1Adder, 2), {f.LblAO1}, "", 0)
            tagAO2.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO2Factor) + AO2Adder, 2), {f.LblAO2}, "", 0)
            tagAO3.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO3Factor) + AO3Adder, 2), {f.LblAO3}, "", 0)
            tagAO4.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO4Factor) + AO4Adder, 2), {f.LblAO4}, "", 0)
            tagAO5.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO5Factor) + AO5Adder, 2), {f.LblAO5}, "", 0)
            tagAO6.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO6Factor) + AO6Adder, 2), {f.LblAO6}, "", 0)
            tagAO7.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO7Factor) + AO7Adder, 2), {f.LblAO7}, "", 0)
            tagAO8.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round((t.tag.value * AO8Factor) + AO8Adder, 2), {f.LblAO8}, "", 0)

            ' Each panel holds a green indicator laid over a grey one, and is shown while its bit
            ' is on.
            tagDI1.setUpdate(Sub(t As bcTagHolder)
                                 ' The polled value is implicitly converted to Boolean, so a true
                                 ' bit makes the panel visible and a false bit hides it.
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI1}, "", 0)
            tagDI2.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI2}, "", 0)
            tagDI3.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI3}, "", 0)
            tagDI4.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI4}, "", 0)
            tagDI5.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI5}, "", 0)
            tagDI6.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI6}, "", 0)
            tagDI7.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI7}, "", 0)
            tagDI8.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDI8}, "", 0)
            ' The output panels follow the same scheme. This branch binds only DI1 to DI8, so DI9
            ' to DI12 are polled but update no control on this tab.
            tagDO1.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO1}, "", 0)
            tagDO2.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO2}, "", 0)
            tagDO3.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO3}, "", 0)
            tagDO4.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO4}, "", 0)
            tagDO5.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO5}, "", 0)
            tagDO6.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.PnlDO6}, "", 0)

            'Setting visibility on tab
            f.PnlDI1.Visible = False
            ' The panels start hidden until the first poll shows the inputs that are on.
            f.PnlDI2.Visible = False
            f.PnlDI3.Visible = False
            f.PnlDI4.Visible = False
            f.PnlDI5.Visible = False
            f.PnlDI6.Visible = False
            f.PnlDI7.Visible = False
            f.PnlDI8.Visible = False

            f.PnlDO1.Visible = False
            f.PnlDO2.Visible = False
            f.PnlDO3.Visible = False
            f.PnlDO4.Visible = False
            f.PnlDO5.Visible = False
            f.PnlDO6.Visible = False

        Else
            ' The other unit type drops TbIO and keeps TbIO_UL, whose controls carry the U suffix.
            f.tcGraphics.TabPages.Remove(f.TbIO)
            ' In this layout no factor or adder is applied, and the raw value is rounded to a
            ' whole number. Math.Round rounds halves to even by default, so 2.5 shows 2 and 3.5
            ' shows 4, while 123.6 shows 124.
            tagAI1.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI1U}, "", 0)
            tagAI2.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI2U}, "", 0)
            tagAI3.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI3U}, "", 0)
            tagAI4.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI4U}, "", 0)
            tagAI5.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI5U}, "", 0)
            tagAI6.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAI6U}, "", 0)

            ' Only AO1 to AO4 get labels on this tab. AO5 to AO8 stay in the group without a bound
            ' callback.
            tagAO1.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAO1U}, "", 0)
            tagAO2.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAO2U}, "", 0)
            tagAO3.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAO3U}, "", 0)
            tagAO4.setUpdate(Sub(t As bcTagHolder) DirectCast(t.UIObjects(0), Label).Text = Math.Round(t.tag.value, 0), {f.lblAO4U}, "", 0)

            ' All twelve digital inputs have panels in this layout, using the same true-shows and
            ' false-hides conversion as the other tab.
            tagDI1.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI1U}, "", 0)
            tagDI2.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI2U}, "", 0)
            tagDI3.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI3U}, "", 0)
            tagDI4.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI4U}, "", 0)
            tagDI5.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI5U}, "", 0)
            tagDI6.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI6U}, "", 0)
            tagDI7.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI7U}, "", 0)
            tagDI8.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI8U}, "", 0)
            tagDI9.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDI9U}, "", 0)
            tagDI10.setUpdate(Sub(t As bcTagHolder)
                                  DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                              End Sub, {f.pnlDI10U}, "", 0)
            tagDI11.setUpdate(Sub(t As bcTagHolder)
                                  DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                              End Sub, {f.pnlDI11U}, "", 0)
            tagDI12.setUpdate(Sub(t As bcTagHolder)
                                  DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                              End Sub, {f.pnlDI12U}, "", 0)
            tagDO1.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO1U}, "", 0)
            tagDO2.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO2U}, "", 0)
            tagDO3.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO3U}, "", 0)
            tagDO4.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO4U}, "", 0)
            tagDO5.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO5U}, "", 0)
            tagDO6.setUpdate(Sub(t As bcTagHolder)
                                 DirectCast(t.UIObjects(0), Panel).Visible = t.tag.value
                             End Sub, {f.pnlDO6U}, "", 0)

            'Setting visibility on tab
            f.pnlDI1U.Visible = False
            f.pnlDI2U.Visible = False
            f.pnlDI3U.Visible = False
            f.pnlDI4U.Visible = False
            f.pnlDI5U.Visible = False
            f.pnlDI6U.Visible = False
            f.pnlDI7U.Visible = False
            f.pnlDI8U.Visible = False
            f.pnlDI9U.Visible = False
            f.pnlDI10U.Visible = False
            f.pnlDI11U.Visible = False
            f.pnlDI12U.Visible = False

            ' As on the other tab, the output panels start hidden and appear only when a poll
            ' reports their bit on.
            f.pnlDO1U.Visible = False
            f.pnlDO2U.Visible = False
            f.pnlDO3U.Visible = False
            f.pnlDO4U.Visible = False
            f.pnlDO5U.Visible = False
            f.pnlDO6U.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Adds rows to f.ListViewLayout for the given cell count. With 12 it also makes sure TabLayout
    ''' is shown on TabControl3, and with any other count it removes that tab. It only adds rows, so
    ''' any rows already in the list stay.
    ''' </summary>
    Private Sub createMVCellLayout(ByVal count As Integer, ByVal f As FormInterface)
        Dim layout As ListView = f.ListViewLayout
        Dim itm As ListViewItem
        Dim str As String
        Select Case (count)
            Case 12
                ' The Contains check keeps a second call from adding the same tab page twice.
                If Not f.TabControl3.TabPages.Contains(f.TabLayout) Then
                    f.TabControl3.TabPages.Add(f.TabLayout)
                End If
                str = "A"
                ' The string steps A, B, C and then the "done" sentinel, so the loop body runs
                ' exactly three times. Each pass adds one grey separator row followed by three
                ' cell rows, which is four rows per block.
                Do Until str.Equals("done")
                    itm = New ListViewItem(New String() {" ", " ", " ", " ", " ", " ", ""})
                    ' Per-subitem colours in a ListView only take effect when
                    ' UseItemStyleForSubItems is False, so it is turned off before setting
                    ' BackColor.
                    itm.UseItemStyleForSubItems = False
                    For i = 0 To 6
                        itm.SubItems(i).BackColor = Color.LightGray
                    Next
                    layout.Items.Add(itm)
                    ' Columns 0, 3 and 6 are blank spacers. For block A the three rows read A7 A5
                    ' | A6 A8, then A9 A3 | A4 A10, then A11 A1 | A2 A12. Odd cells sit left of
                    ' the middle column and even cells right, with 1 and 2 nearest the bottom
                    ' centre.
                    layout.Items.Add(New ListViewItem(New String() {"", str & "7", str & "5", "", str & "6", str & "8", ""}))
                    layout.Items.Add(New ListViewItem(New String() {"", str & "9", str & "3", "", str & "4", str & "10", ""}))
                    layout.Items.Add(New ListViewItem(New String() {"", str & "11", str & "1", "", str & "2", str & "12", ""}))

                    If str = "A" Then
                        str = "B"
                    ElseIf str = "B" Then
                        str = "C"
                    Else
                        str = "done"
                    End If
                Loop

                ' A final grey row closes block C, making 13 rows in all. Starting from an empty
                ' list, the grey rows land at indexes 0, 4, 8 and 12.
                itm = New ListViewItem(New String() {" ", " ", " ", " ", " ", " ", ""})
                itm.UseItemStyleForSubItems = False
                For k = 0 To 6
                    itm.SubItems(k).BackColor = Color.LightGray
                Next
                layout.Items.Add(itm)
                ' Indexes 1 to 11 cover the cell rows and the separator rows 4 and 8 between them,
                ' which are already grey. These indexes match that layout only if the list was
                ' empty before this call.
                For j = 1 To 11
                    layout.Items(j).UseItemStyleForSubItems = False
                    layout.Items(j).SubItems(0).BackColor = Color.LightGray
                    layout.Items(j).SubItems(3).BackColor = Color.LightGray
                    layout.Items(j).SubItems(6).BackColor = Color.LightGray
                Next
            Case Else
                ' For counts other than 12, one row is added per cell number in the order getNext
                ' yields, and each row holds that cell for blocks A, B and C. Count 6 gives rows
                ' 5, 3, 1, 2, 4, 6 and count 5 gives 5, 3, 1, 2, 4. A count of zero or less adds
                ' no rows.
                Dim current As Integer = 0
                ' getNext is seeded with 0, so the first call picks the starting cell. For
                ' example, count 4 gives rows 3, 1, 2, 4, and count 2 gives 1, 2.
                For n = 1 To count
                    current = getNext(current, count)
                    layout.Items.Add(New ListViewItem(New String() {"A" & current, "B" & current, "C" & current}))
                Next
                ' Counts other than 12 do not use the layout tab, so it is taken off TabControl3
                ' whatever its current state.
                f.TabControl3.TabPages.Remove(f.TabLayout)
        End Select
    End Sub
    ''' <summary>
    ''' Returns the cell number that follows current for a layout of count cells, with 0 meaning no
    ''' cell has been placed yet. For counts below 12 it walks the odd numbers down from the largest
    ''' to 1, then the even numbers up from 2. Count 7 gives 7, 5, 3, 1, 2, 4, 6, so each number
    ''' from 1 to count appears exactly once in count calls.
    ''' </summary>
    Private Function getNext(ByVal current As Integer, ByVal count As Integer) As Integer
        ' createMVCellLayout handles 12 itself, so this branch is reached from it only for counts
        ' above 12. Those counts number the cells in plain order, so count 13 gives 1 to 13.
        If count >= 12 Then
            Return current + 1
        ElseIf count = 1 Then
            Return 1
        ElseIf current = 0 Then
            ' The first cell is the largest odd number not above count. Count 6 starts at 5 and
            ' count 5 starts at 5.
            If count Mod 2 = 0 Then Return count - 1
            Return count
        Else
            ' Stepping down by 2 from an odd number ends at 1, and the walk then turns to the even
            ' numbers, which rise by 2 from 2.
            If current = 1 Then Return 2
            If current Mod 2 = 0 Then
                Return current + 2
            Else
                Return current - 2
            End If
        End If
    End Function
End Module
