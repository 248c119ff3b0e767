' Handlers here turn tag updates into display changes. Each receives a bcTagHolder, reads its
' tag's value and writes text, visibility, mode numbers or colours to the targets listed in
' UIObjects, mostly by threshold bands. Several re-invoke themselves through invokeObject before
' touching a list cell; the rest go through the changeText, changeVisible and changeBackColor
' helpers. Most return at once while programClosing is set and swallow exceptions, so a bad value
' leaves the previous display. lockWritesWhileMxRuns hooks updateRunningMx onto the mxRunning tag
' by adding a holder to its dependents.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.PowerPacks

Partial Module Module_UI

    ''' <summary>
    ''' The value of th.tag is never read; th only supplies the FormInterface, and the modes come
    ''' from the global control-source tags. The result is the same whichever holder triggers the
    ''' call.
    ''' </summary>
    Private Sub updateControlSource(th As bcTagHolder, Optional e As EventArgs = Nothing)
        'This updates if unit is under local, remote, or local/remote.
        If programClosing Then Exit Sub
        ' A Nothing remote flag ends the update before anything changes; a failure inside the Try
        ' is swallowed and leaves the previous modes shown.
        If IsNothing(ctrlRemote.tag.Value) Then Exit Sub

        Try

            Dim fi As FormInterface = th.UIObjects(0)

            ' Local wins when both flags are true. With neither set, only the start/stop mode is
            ' reset to 0, and the speed-set mode keeps its last value.
            If ctrlLocal.tag.Value Then
                '=========================================================================================================================
                'Local Control
                If srcLocal.tag.Value = 2 Then
                    ' Start/stop mode: source 2 with RevEnable 1 gives 2, source 2 otherwise gives
                    ' 1, any other source gives 0. The remote branch applies the same table to
                    ' srcRemote.
                    If RevEnable.tag.Value = 1 Then
                        fi.displayStartStop(2, th.UIObjects(0))
                    Else
                        fi.displayStartStop(1, th.UIObjects(0))
                    End If
                Else
                    fi.displayStartStop(0, th.UIObjects(0))
                End If

                ' Speed-set mode is -1 when the speed source equals speedSourceTCP and 0
                ' otherwise.
                If SpeedSrcLocal.tag.Value = speedSourceTCP Then
                    fi.displaySpeedSet(-1, th.UIObjects(0))
                Else
                    fi.displaySpeedSet(0, th.UIObjects(0))
                End If
                '=========================================================================================================================
            ElseIf ctrlRemote.tag.Value Then
                '=========================================================================================================================
                'Remote 
                If srcRemote.tag.Value = 2 Then
                    If RevEnable.tag.Value = 1 Then
                        fi.displayStartStop(2, th.UIObjects(0))
                    Else
                        fi.displayStartStop(1, th.UIObjects(0))
                    End If
                Else
                    fi.displayStartStop(0, th.UIObjects(0))
                End If

                If SpeedSrcRemote.tag.Value = speedSourceTCP Then
                    fi.displaySpeedSet(-1, th.UIObjects(0))
                Else
                    fi.displaySpeedSet(0, th.UIObjects(0))
                End If
                '=========================================================================================================================
            Else
                '=========================================================================================================================
                'No End - Issue
                fi.displayStartStop(0, th.UIObjects(0))
                '=========================================================================================================================
            End If


            'Forward / Reverse
            If RevEnable.tag.Value Then
                ' This runs on every path, including the no-source case. Any truthy RevEnable
                ' shows the label, while the start/stop test needs exactly 1, so a value of 2
                ' shows the label but gives mode 1.
                fi.lblRunningFwd.Visible = True
            Else
                fi.lblRunningFwd.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A value of 12 shows GetFaultString(12) followed by " (12)". Zero, negative, non-numeric and
    ''' Nothing values show the placeholder text instead.
    ''' </summary>
    Private Sub updateFaultDisplay(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub

        Try
            If IsNumeric(th.tag.Value) AndAlso th.tag.Value > 0 Then
                changeText(th.UIObjects(0), GetFaultString(CInt(th.tag.Value)) & " (" & th.tag.Value & ")")
            Else
                changeText(th.UIObjects(0), "Fault Display")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The control is visible only while the value is positive. Nothing, zero and negative values
    ''' hide it, and so does any value whose comparison throws, through the Catch.
    ''' </summary>
    Private Sub updateLockoutTime(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub

        Try
            If Not th.tag.Value Is Nothing AndAlso th.tag.Value > 0 Then
                changeText(th.UIObjects(0), th.tag.Value)
                changeVisible(th.UIObjects(0), True)
            Else
                changeVisible(th.UIObjects(0), False)

            End If
        Catch ex As Exception
            changeVisible(th.UIObjects(0), False)
        End Try

    End Sub

    ''' <summary>
    ''' Sub-item 0 turns red for any non-zero value. On zero it copies sub-item 1's back colour, so
    ''' the cell matches its neighbour rather than a fixed colour. Nothing leaves it unchanged.
    ''' </summary>
    Private Sub updateCellGeneralFault(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub

        Dim lvi As ListViewItem = th.UIObjects(0)
        Dim lvsi As ListViewItem.ListViewSubItem = lvi.SubItems(0)

        Try
            If Not (IsNothing(th.tag.Value)) Then

                If th.tag.Value = 0 Then
                    If Not (lvsi.BackColor = lvi.SubItems(1).BackColor) Then
                        changeBackColor(lvi, 0, lvi.SubItems(1).BackColor)
                    End If
                Else
                    If Not (lvsi.BackColor = Color.Red) Then
                        changeBackColor(lvi, 0, Color.Red)
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The raw value is shown and coloured by band: below 900 black, 900 to 1249 green, 1250 and up
    ''' red. So 1000 shows green and 1250 shows red.
    ''' </summary>
    Private Sub updateCellCap(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub

        Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
        ' Off the control's thread, the handler re-invokes itself with the same arguments on that
        ' thread and does nothing more in this call.
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCellCap), New Object() {th, e})
        Else
            Try
                If Not (IsNothing(th.tag.Value)) Then
                    lvsi.Text = th.tag.Value
                    If th.tag.Value < 900 Then
                        If Not (lvsi.ForeColor = Color.Black) Then lvsi.ForeColor = Color.Black
                    ElseIf th.tag.Value < 1250 Then
                        If Not (lvsi.ForeColor = Color.Green) Then lvsi.ForeColor = Color.Green
                    Else
                        If Not (lvsi.ForeColor = Color.Red) Then lvsi.ForeColor = Color.Red
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The value is shown divided by 1000 with three decimals and no digit grouping: red below
    ''' 4800, green from 4800. For example, 4975 shows "4.975" in green and 4799 shows "4.799" in
    ''' red.
    ''' </summary>
    Private Sub updateCell5Volts(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCell5Volts), New Object() {th, e})
        Else

            Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
            Try
                If Not (IsNothing(th.tag.Value)) Then
                    If th.tag.Value < 4800 Then
                        If Not (lvsi.ForeColor = Color.Red) Then lvsi.ForeColor = Color.Red
                    Else
                        If Not (lvsi.ForeColor = Color.Green) Then lvsi.ForeColor = Color.Green
                    End If
                    lvsi.Text = FormatNumber(th.tag.Value / 1000, 3, TriState.True, TriState.False, TriState.False)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same scheme with the red limit at 14200: 15030 shows "15.030" in green and 14100 shows
    ''' "14.100" in red.
    ''' </summary>
    Private Sub updateCell15Volts(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCell15Volts), New Object() {th, e})
        Else

            Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
            Try
                If Not (IsNothing(th.tag.Value)) Then
                    If th.tag.Value < 14200 Then
                        If Not (lvsi.ForeColor = Color.Red) Then lvsi.ForeColor = Color.Red
                    Else
                        If Not (lvsi.ForeColor = Color.Green) Then lvsi.ForeColor = Color.Green
                    End If
                    lvsi.Text = FormatNumber(th.tag.Value / 1000, 3, TriState.True, TriState.False, TriState.False)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Colours depend on the live TripIGBT setpoint. With a trip of 85, values of 85 and up or
    ''' below 1 are red, 80 to 84 or 1 to 5 are yellow, and the rest are green. If either value is
    ''' Nothing, the cell is left untouched.
    ''' </summary>
    Private Sub updateCellIGBTTemp(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCellIGBTTemp), New Object() {th, e})
        Else


            If Not (IsNothing(th.tag.Value)) And Not (IsNothing(TripIGBT.tag.Value)) Then
                Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
                Try
                    ' Red is tested first, so a value at or above the trip never lands in yellow,
                    ' even though it also meets the trip-5 test.
                    If th.tag.Value >= TripIGBT.tag.Value Or th.tag.Value < 1 Then
                        If Not (lvsi.ForeColor = Color.Red) Then lvsi.ForeColor = Color.Red
                    ElseIf th.tag.Value >= TripIGBT.tag.Value - 5 Or th.tag.Value < 6 Then
                        If Not (lvsi.ForeColor = Color.Yellow) Then lvsi.ForeColor = Color.Yellow
                    Else
                        If Not (lvsi.ForeColor = Color.Green) Then lvsi.ForeColor = Color.Green
                    End If

                    lvsi.Text = th.tag.Value
                Catch ex As Exception

                End Try
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same banding against TripPWB: with a trip of 70, values of 70 and up or below 1 are red, 65
    ''' to 69 or 1 to 5 are yellow, and the rest are green.
    ''' </summary>
    Private Sub updateCellPWBTemp(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateCellPWBTemp), New Object() {th, e})
        Else


            If Not (IsNothing(th.tag.Value)) And Not (IsNothing(TripPWB.tag.Value)) Then
                Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
                Try
                    If th.tag.Value >= TripPWB.tag.Value Or th.tag.Value < 1 Then
                        If Not (lvsi.ForeColor = Color.Red) Then lvsi.ForeColor = Color.Red
                    ElseIf th.tag.Value >= TripPWB.tag.Value - 5 Or th.tag.Value < 6 Then
                        If Not (lvsi.ForeColor = Color.Yellow) Then lvsi.ForeColor = Color.Yellow
                    Else
                        If Not (lvsi.ForeColor = Color.Green) Then lvsi.ForeColor = Color.Green
                    End If

                    lvsi.Text = th.tag.Value
                Catch ex As Exception

                End Try
            End If

        End If
    End Sub

    ''' <summary>
    ''' The cell switches between "Fault" on red and "OK" only when the state changes, so repeated
    ''' true or false values leave it alone. Nothing values are ignored.
    ''' </summary>
    Private Sub updateSpecificCellFault(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        If th.invokeObject.InvokeRequired Then
            th.invokeObject.Invoke(New Action(Of bcTagHolder, EventArgs)(AddressOf updateSpecificCellFault), New Object() {th, e})
        Else

            If Not (IsNothing(th.tag.Value)) Then
                Dim lvsi As ListViewItem.ListViewSubItem = th.UIObjects(0)
                Try
                    If th.tag.Value Then
                        ' While faulted, ForeColor holds the background from before the fault. The
                        ' red check stops a second true from overwriting that saved colour with
                        ' red.
                        If Not (lvsi.BackColor = Color.Red) Then
                            lvsi.ForeColor = lvsi.BackColor
                            lvsi.BackColor = Color.Red
                            lvsi.Text = "Fault"
                        End If
                    Else
                        ' The background is restored from ForeColor, so anything that changes
                        ' ForeColor during a fault changes the colour restored here.
                        If lvsi.BackColor = Color.Red Then
                            lvsi.BackColor = lvsi.ForeColor()
                            lvsi.ForeColor = Color.Black
                            lvsi.Text = "OK"
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' UIObjects(0) is the indicator and UIObjects(1) the FormInterface. If showing the indicator
    ''' throws, runningFwd is not set for that call. There is no programClosing guard here.
    ''' </summary>
    Private Sub updateRunningFwd(th As bcTagHolder, Optional e As EventArgs = Nothing)
        Try
            Dim ct As Control = th.UIObjects(0)
            changeVisible(ct, th.tag.Value)

            Dim fi As FormInterface = th.UIObjects(1)
            fi.runningFwd = th.tag.Value
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as updateRunningFwd, for the reverse flag.
    ''' </summary>
    Private Sub updateRunningRev(th As bcTagHolder, Optional e As EventArgs = Nothing)
        'Tag UINodes, 0=UI, 1=FormInterface

        Try
            Dim ct As Control = th.UIObjects(0)
            changeVisible(ct, th.tag.Value)

            Dim fi As FormInterface = th.UIObjects(1)
            fi.runningRev = th.tag.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The running bit of an MX panel, for the run lock of the write dialogs. UIObjects(0) is the
    ''' FormInterface.
    ''' </summary>
    Private Sub updateRunningMx(th As bcTagHolder, Optional e As EventArgs = Nothing)
        ' Only runningFwd is set, so an MX panel's running state lives in the forward flag. With
        ' no Try, a failure reaches the caller.
        Dim fi As FormInterface = th.UIObjects(0)
        fi.runningFwd = th.tag.Value
    End Sub

    ''' <summary>
    ''' Lets the running bit that an MX panel polls (mxRunning) reach the run lock of the write
    ''' dialogs: a holder on the same tag, updated with it, runs updateRunningMx.
    ''' </summary>
    Private Sub lockWritesWhileMxRuns(f As FormInterface)
        ' Each call adds a further holder to mxRunning's dependents, so calling it twice for one
        ' form registers two holders.
        Dim runLock As New bcTagHolder() With {.tag = mxRunning.tag}
        runLock.setUpdate(AddressOf updateRunningMx, New Object() {f}, "", 0)
        mxRunning.dependentTags.Add(runLock)
    End Sub

    ''' <summary>
    ''' In this list row, sub-item 2 shows the value and sub-item 3 the default. Unit and default
    ''' are recomputed only from companion tags whose QualityCode is 192; then the value text is
    ''' rewritten and sub-item 2 is highlighted.
    ''' </summary>
    Public Sub tagChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        Try
            Dim lvi As bcViewItem = th.UIObjects(0)
            Dim unitTag As bcTagHolder = th.unitTag
            Dim defTag As bcTagHolder = th.defTag
            Dim sDefault As String = lvi.def
            Dim bUpdate As Boolean = False

            ' A conditional unit needs both a non-empty unit format and a unit tag; otherwise
            ' lvi.unit keeps its current value.
            If Not lvi.unitFormat.Equals("") And Not unitTag Is Nothing Then
                If unitTag.tag.QualityCode = 192 Then
                    lvi.unit = getConditionalUnit(unitTag.tag.Value, lvi)
                    bUpdate = True
                End If
            End If

            If Not lvi.defFormat.Equals("") And Not defTag Is Nothing Then
                If defTag.tag.QualityCode = 192 Then
                    sDefault = getConditionalDefault(defTag.tag.Value, lvi)
                    bUpdate = True
                End If
            End If

            ' Sub-item 3 is rewritten only when a companion tag gave a fresh unit or default;
            ' otherwise it keeps its old text.
            If bUpdate Then
                If sDefault.Equals("") Then
                    changeText(lvi, 3, "")
                Else
                    changeText(lvi, 3, getValue(lvi, sDefault, True))
                End If
            End If

            ' Both branches make the same call, so the tag's type does not change the text.
            If th.tag.NetType = GetType(Boolean) Then
                changeText(lvi, 2, getValue(lvi, "", True))
            Else
                changeText(lvi, 2, getValue(lvi, "", True))
            End If

            ' This is needed for the per-sub-item back colours below; while it is True, the
            ' ListView draws sub-items with the item's own colours.
            lvi.UseItemStyleForSubItems = False

            ' Yellow marks a value equal to its default after trimming, or a row with no default:
            ' "5 " against "5" is yellow, and "6" against "5" turns white. White is only set when
            ' leaving yellow, so other colours survive.
            If Trim(lvi.SubItems(2).Text) = Trim(lvi.SubItems(3).Text) Or Trim(lvi.SubItems(3).Text) = "" Then
                If Not lvi.SubItems(2).BackColor.Equals(Color.Yellow) Then
                    changeBackColor(lvi, 2, Color.Yellow)
                End If
            Else
                If lvi.SubItems(2).BackColor.Equals(Color.Yellow) Then
                    changeBackColor(lvi, 2, Color.White)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only updates with QualityCode 192 are shown; any other quality keeps the text and colour
    ''' from the last good update.
    ''' </summary>
    Public Sub tagMeterChanged(th As bcTagHolder, Optional e As EventArgs = Nothing)
        If programClosing Then Exit Sub
        Try
            Dim lvi As bcViewItem = th.UIObjects(0)
            Dim min, max As String
            If th.tag.QualityCode = 192 Then
                changeText(lvi.ListView, lvi.SubItems(2), getValue(lvi, "", True))
                min = lvi.min
                max = lvi.max
                ' An empty min or max means no bound on that side. Fractional values are compared
                ' as they are, so with max "50" a value of 50.4 is flagged.
                ' Non-numeric text throws, which leaves the new text shown but the colour
                ' unchanged.
                If (Not min = "" AndAlso Convert.ToDouble(th.tag.Value) < Convert.ToDouble(min)) Or (Not max = "" AndAlso Convert.ToDouble(th.tag.Value) > Convert.ToDouble(max)) Then
                    ' With min "10" and max "50", a value of 5 or 60 turns yellow and 30 turns
                    ' white. Unlike tagChanged, the colour is written on every good update.
                    changeBackColor(lvi, 2, Color.Yellow)
                Else
                    changeBackColor(lvi, 2, Color.White)
                End If
            Else

            End If
        Catch ex As Exception

        End Try
    End Sub

End Module
