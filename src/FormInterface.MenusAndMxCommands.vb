' Handles the main form's menus, buttons and shortcuts: reports and CSV export, folder and help
' shortcuts, trend windows, scan rate, list sorting and pulses on the drive command register. The
' drive commands read the current mxCmd value and write it back with single bits added or removed,
' often as two writes in a row, so that a bit is pulsed. They rely on status tags (mxRunning,
' mxCmdRun, mxCmdFaultReset, mxCmdUnfreeze) to know which bits are already high. Every
' trend-opening handler stores its new FormTrend in plotWindow and bumps plotCount, and the meter
' context menu uses plotWindow to decide what it offers.
Imports System.Deployment.Application
Imports System.IO
Imports INGEAR.NET.MBLINK
Imports System.Timers
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports Microsoft.VisualBasic.FileIO
Partial Public Class FormInterface
	Inherits System.Windows.Forms.Form

	Private Sub btnSpeedSet_Click(sender As Object, e As EventArgs) Handles btnSpeedSet.Click
		' Any exception, such as label text that Double.Parse rejects, is swallowed, so the click
		' then does nothing.
		Try
			' Writing is allowed only when CheckControllerIP reports a match; on a mismatch the
			' message shows this PC's address next to the four octet tags joined with dots.
			Dim myIPmatch As Boolean = CheckControllerIP()
			If myIPmatch Then
				' The editor starts from the absolute value of the displayed speed and targets
				' speedCmd.tag, with text bounds "0.00" to "300.00".
				Dim newValue As New FormWrite("Speed Reference", Math.Abs(Double.Parse(LblSpeedSet.Text)), speedCmd.tag, "0.00", "300.00", 100, Nothing)
				newValue.Show()
			Else
				MsgBox("Unable to write value. Computer IP address must match drive ""Controller IP Address"" settings. (I/O 140-143)" & Environment.NewLine & Environment.NewLine & "Computer: " & vbTab & MyIP & Environment.NewLine & "Controller:" & vbTab & Octet1.tag.Value & "." & Octet2.tag.Value & "." & Octet3.tag.Value & "." & Octet4.tag.Value, MsgBoxStyle.Exclamation, "IP Mismatch")
			End If
		Catch ex As Exception

		End Try
	End Sub
	Private Sub CreateReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateReportToolStripMenuItem.Click
		' An empty device string means the device has no report support, so both report commands
		' stop here.
		Dim deviceFull As String = getDeviceFullString(deviceID)
		If (deviceFull = "") Then
			MsgBox("No reporting functions are available for this device", MsgBoxStyle.OkOnly, "Unsuported Device")
			Exit Sub
		End If
		' sortListViews(99) is the same call as Undo Sort, so the report reads the lists in their
		' unsorted order whatever sort the user picked.
		sortListViews(99)
		' saveReport returns an empty string when nothing was saved, and then RunReport is
		' skipped.
		Dim newReport As String = saveReport(deviceFull, getDeviceReportTitle(deviceID), Me)
		If (newReport <> "") Then RunReport(getDeviceFullString(deviceID), getDeviceReportTitle(deviceID), True, newReport)
	End Sub
	Private Sub SaveValuesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveValuesToolStripMenuItem.Click
		Dim deviceFull As String = getDeviceFullString(deviceID)
		If (deviceFull = "") Then
			MsgBox("No reporting functions are available for this device", MsgBoxStyle.OkOnly, "Unsuported Device")
			Exit Sub
		End If
		sortListViews(99)
		saveReport(deviceFull, getDeviceReportTitle(deviceID), Me)
	End Sub
	Private Sub DisplayReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DisplayReportToolStripMenuItem.Click
		' Passing an empty last argument lets RunReport run with no freshly saved file, unlike
		' Create Report, which passes the path it just saved.
		RunReport(getDeviceFullString(deviceID), getDeviceReportTitle(deviceID), True, "")
	End Sub
	Private Sub btnMxStart_Click(sender As Object, e As EventArgs) Handles btnMxStart.Click
		' A visible fault reset button is the faulted indicator here, so no run command is sent
		' while it shows.
		If BtnMxFaultReset.Visible Then
			MsgBox("Device Faulted, cannot send run command")
			Exit Sub
		End If
		' A tag value of Nothing means the status hasn't been read yet; the start sequence runs
		' only when the drive reads as not running.
		If Not IsNothing(mxRunning.tag.Value) AndAlso Not mxRunning.tag.Value Then
			' mxControlSourcePc returns the string "true" when the PC may command the drive; any
			' other text is put at the front of the warning.
			Dim val As String = mxControlSourcePc()
			If val = "true" Then
				' Bit value 1 is treated as run. If it already reads high, it is pulsed low then
				' high. For example, mxCmd 5 writes 4, then 5. Otherwise 1 is added, so 4 becomes
				' 5.
				If mxCmdRun.tag.Value Then
					Dim myCMD As Integer = CInt(mxCmd.tag.Value)
					WriteRegister(mxCmd.tag, myCMD - 1, False) 'drop the run bit, clear faults
					WriteRegister(mxCmd.tag, myCMD, False) 'set the run bit and other bits high that were previously high
				Else
					WriteRegister(mxCmd.tag, mxCmd.tag.Value + 1, False) 'assume the first command is always run
				End If
			Else
				MsgBox(val & " Control Source not set to Serial. Unable to send command.", MsgBoxStyle.Exclamation, "Control Source Settings")
			End If
		End If
	End Sub
	Private Sub btnMxStop_Click(sender As Object, e As EventArgs) Handles btnMxStop.Click
		' Acts only when the drive reads as running; a stop is sent by changing bit value 1.
		If Not IsNothing(mxRunning.tag.Value) AndAlso mxRunning.tag.Value Then
			' With the run bit low, bit 1 is pulsed high then low. For example, mxCmd 4 writes 5,
			' then 4.
			If Not mxCmdRun.tag.Value Then
				Dim myCMD As Integer = CInt(mxCmd.tag.Value)
				WriteRegister(mxCmd.tag, myCMD + 1, False) 're-toggle the run bit
				WriteRegister(mxCmd.tag, myCMD, False) 'take the run bit low
			Else 'drive doesn't support stop bit
				' Subtracting 1 assumes bit 1 is high, which mxCmdRun reports in this branch.
				WriteRegister(mxCmd.tag, mxCmd.tag.Value - 1, False) 'on some drives clicking this button just clears actions
			End If
		End If
	End Sub
	Private Sub BtnMxFaultReset_Click(sender As Object, e As EventArgs) Handles BtnMxFaultReset.Click
		If mxRunning.tag.Value Is Nothing Then
			Exit Sub
		End If
		' Which bit means fault reset depends on whether the drive has an unfreeze tag: value 2
		' without one, value 1 with one.
		If mxCmdUnfreeze Is Nothing Then
			' Trace with mxCmd 7 and both status tags high: it writes 5 and holds 5, drops the run
			' bit to 4 without writing, then writes 6 and finally 4. That pulses bit 2 and leaves
			' the run bit cleared.
			Dim myCMD As Integer = CInt(mxCmd.tag.Value)
			If mxCmdFaultReset.tag.Value Then
				WriteRegister(mxCmd.tag, myCMD - 2, False)
				myCMD -= 2
			End If
			If mxCmdRun.tag.Value Then
				myCMD -= 1
			End If
			WriteRegister(mxCmd.tag, myCMD + 2, False)
			' This is the only write in the file that passes True as the third argument.
			WriteRegister(mxCmd.tag, myCMD, True)
		Else
			' This branch only lowers bits that read high (1, then 4); it raises no bit, and myCMD
			' is not used after the last subtraction.
			Dim myCMD As Integer = CInt(mxCmd.tag.Value)
			If mxCmdFaultReset.tag.Value Then
				WriteRegister(mxCmd.tag, myCMD - 1, False)
				myCMD -= 1
			End If
			If mxCmdUnfreeze.tag.Value Then
				WriteRegister(mxCmd.tag, myCMD - 4, False) 'clear the unfreeze bit
				myCMD -= 4
			End If
		End If
	End Sub
	Private Sub btnCaFaultReset_Click(sender As Object, e As EventArgs) Handles btnCaFaultReset.Click
		' Guards on the command tag itself rather than the running tag, since only mxCmd's value
		' is used.
		If mxCmd.tag.Value Is Nothing Then
			Exit Sub
		End If
		Dim myCmd As Integer = CInt(mxCmd.tag.Value)
		' Clears bit 1 first if it already reads high, so the write that follows always makes a
		' rising edge. For example, mxCmd 9 writes 8, then 9; mxCmd 8 writes only 9.
		If mxCmdFaultReset.tag.Value Then
			WriteRegister(mxCmd.tag, myCmd - 1, False)
			myCmd -= 1
		End If
		WriteRegister(mxCmd.tag, myCmd + 1, False)
	End Sub
	Private Sub btnCaUnfreeze_Click(sender As Object, e As EventArgs) Handles btnCaUnfreeze.Click
		If mxCmd.tag.Value Is Nothing Then
			Exit Sub
		End If
		Dim myCmd As Integer = CInt(mxCmd.tag.Value)
		' The same rising-edge pattern as the fault reset, on bit value 4. For example, mxCmd 6
		' writes 2, then 6.
		If mxCmdUnfreeze.tag.Value Then
			WriteRegister(mxCmd.tag, myCmd - 4, False)
			myCmd -= 4
		End If
		WriteRegister(mxCmd.tag, myCmd + 4, False) 'set the unfreeze bit high
	End Sub
	Private Sub XMLProfilesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles XMLProfilesToolStripMenuItem.Click
		Dim xmldir As String = ResourceFolder & "\profiles"
		' deviceID -1 means no device is set, so getDevice is asked instead; any number outside 0
		' to 4 leaves the base profiles folder.
		Dim devicenow As Integer = deviceID
		If devicenow = -1 Then devicenow = getDevice()
		Select Case devicenow
			Case 0
				xmldir = xmldir & "\" & "RSiMV"
			Case 1
				xmldir = xmldir & "\" & "mx2"
			Case 2
				xmldir = xmldir & "\" & "mx3"
			Case 3
				xmldir = xmldir & "\" & "sg"
			Case 4
				xmldir = xmldir & "\" & "sync"
		End Select
		' The folder is created first so that Process.Start always has a path to open in the
		' shell. This call sits outside the Try, so its errors are not caught here.
		If Not Directory.Exists(xmldir) Then Directory.CreateDirectory(xmldir)
		Try
			Process.Start(xmldir)
		Catch ex As Exception
			MsgBox("Failed to open source folder.", MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Private Sub SavedReportsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SavedReportsToolStripMenuItem.Click
		Try
			If Not Directory.Exists(AppDataFolder & "\reports") Then Directory.CreateDirectory(AppDataFolder & "\reports")
			Dim device As String = getDeviceFullString(deviceID)
			' Opens the device's own reports folder when it exists, otherwise the reports root
			' created above.
			If Directory.Exists(AppDataFolder & "\reports\" & device) Then Process.Start(AppDataFolder & "\reports\" & device) Else Process.Start(AppDataFolder & "\reports")
		Catch ex As Exception
			MsgBox("Failed to open source folder.", MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Private Sub ViewConnectionInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewConnectionInfoToolStripMenuItem.Click
		FormConnectionInfo.Show(Me)
	End Sub
	Private Sub PlotMetersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlotMetersToolStripMenuItem.Click
		' An empty tag name opens a trend window with no line yet.
		Dim newWindow As New FormTrend(Me, "", False)
		newWindow.Show()
		' plotWindow always points to the most recently opened trend window, and Add To Window
		' targets that one.
		plotWindow = newWindow
		plotCount += 1
	End Sub
	Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip_meters.Opening
		' Remembers the list item under focus for the New Window and Add To Window clicks that
		' follow. sender is accessed late-bound as the strip's source control.
		clickedItem = sender.sourceControl.focusedItem
		If clickedItem Is Nothing Then
			AddToWindowToolStripMenuItem.Enabled = False
			NewWindowToolStripMenuItem.Enabled = False
		Else
			If plotWindow Is Nothing Then ' no open plotting windows
				AddToWindowToolStripMenuItem.Enabled = False
				NewWindowToolStripMenuItem.Enabled = True
			Else
				AddToWindowToolStripMenuItem.Enabled = True
				NewWindowToolStripMenuItem.Enabled = True
			End If
		End If
	End Sub
	Private Sub NewWindowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
		Try
			' A Nothing clickedItem or a tag with no name throws, and the empty Catch turns the
			' click into a no-op.
			Dim newWindow As New FormTrend(Me, clickedItem.Tag.name, False)
			newWindow.Show()
			plotWindow = newWindow
			plotCount += 1
		Catch ex As Exception
		End Try
	End Sub
	Private Sub AddToWindowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddToWindowToolStripMenuItem.Click
		Try
			' Adds the clicked meter's tag as one more line, with the remaining arguments left at
			' fixed values (factors 1.0, 1.0, offset 0.0, indexes -1).
			plotWindow.addLine(clickedItem.Tag.name, "", Nothing, 1.0, 1.0, 0.0, False, -1, -1, "")
			plotWindow.BringToFront()
			plotWindow.Focus()
		Catch ex As Exception
		End Try
	End Sub
	Private Sub PlotValuesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlotValuesToolStripMenuItem.Click
	End Sub
	Private Sub panel_Resize(sender As Object, e As EventArgs) Handles PnlDI1.Resize, PnlDI8.Resize, PnlDI6.Resize, PnlDI4.Resize, PnlDI2.Resize, PnlDI7.Resize, PnlDI5.Resize, PnlDI3.Resize, PnlDO6.Resize, PnlDO3.Resize, PnlDO4.Resize, PnlDO2.Resize, PnlDO5.Resize, Panel9.Resize, Panel22.Resize, Panel10.Resize, Panel21.Resize, Panel11.Resize, Panel20.Resize, Panel12.Resize, Panel19.Resize, Panel13.Resize, Panel18.Resize, Panel14.Resize, Panel17.Resize, Panel15.Resize, Panel16.Resize, Panel24.Resize, Panel23.Resize, Panel26.Resize, Panel25.Resize, Panel28.Resize, Panel27.Resize, Panel29.Resize, Panel30.Resize, pnlDI1U.Resize, Panel45.Resize, Panel46.Resize, Panel47.Resize, Panel48.Resize, Panel49.Resize, Panel50.Resize, Panel51.Resize, Panel52.Resize, Panel53.Resize, Panel54.Resize, Panel55.Resize, Panel56.Resize, Panel57.Resize, Panel58.Resize
		' Shared by every listed panel; sender is cast to Panel, so the handler must only be
		' attached to panels.
		Dim parent As Panel = CType(sender, Panel)
		Dim sc As Microsoft.VisualBasic.PowerPacks.ShapeContainer
		' The ShapeContainer is taken by position: the only child when there is one, the second
		' when there are exactly two, the third when there are more. Any other child layout makes
		' the cast or index fail.
		If parent.Controls.Count < 2 Then
			sc = parent.Controls.Item(0)
		ElseIf parent.Controls.Count > 2 Then
			sc = parent.Controls.Item(2)
		Else
			sc = parent.Controls.Item(1)
		End If
		' The first shape tracks the panel with a 3-pixel margin. For example, a 100x40 panel
		' gives a 97x37 shape.
		If sc.Shapes.Count > 0 Then sc.Shapes(0).Size = New Size(parent.Size.Width - 3, parent.Size.Height - 3)
	End Sub
	Private Sub ImportParametersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportParametersToolStripMenuItem.Click
		importParameters(getDeviceFullString(deviceID))
	End Sub
	Private Sub TabControl2_selectedIndexChanged(sender As Object, e As EventArgs) Handles tcGraphics.SelectedIndexChanged
		Dim par As TabControl = CType(sender, TabControl)
		' The speed output panel is hidden on the first graphics tab and shown on every other tab.
		If par.SelectedIndex = 0 Then
			PnlPermSpeedOutput.Visible = False
		Else
			PnlPermSpeedOutput.Visible = True
		End If
	End Sub
	Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
		FormVersion.Show(Me)
	End Sub
	Private Sub scanRate_Opening(sender As ToolStripMenuItem, e As EventArgs) Handles ScanRateToolStripMenuItem.DropDownOpening
		' getScanRate returns text, so it is compared with string literals. Exactly one item ends
		' up checked, or none when the rate matches no listed value.
		Dim rate As String = getScanRate()
		If rate = "25" Then
			MsToolStripMenuItem25.Checked = True
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "50" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = True
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "100" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = True
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "250" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = True
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "1000" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = True
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "2000" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = True
			MsToolStripMenuItem5000.Checked = False
		ElseIf rate = "5000" Then
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = True
		Else
			MsToolStripMenuItem25.Checked = False
			MSToolStripMenuItem50.Checked = False
			MsToolStripMenuItem100.Checked = False
			MsToolStripMenuItem250.Checked = False
			MsToolStripMenuItem1000.Checked = False
			MsToolStripMenuItem2000.Checked = False
			MsToolStripMenuItem5000.Checked = False
		End If
	End Sub
	Private Sub FormInterface_keyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		Try
			' Ctrl+F and Ctrl+S both open search, and Ctrl+T opens an empty trend window. The
			' handler only sees keys that reach the form itself.
			If e.Control AndAlso (e.KeyCode = Keys.F Or e.KeyCode = Keys.S) Then
				Dim newForm As New FormSearch(Me, Nothing)
				newForm.Show()
			ElseIf e.Control AndAlso e.KeyCode = Keys.T Then
				Dim newForm As New FormTrend(Me, "", False)
				newForm.Show()
				plotWindow = newForm
				plotCount += 1
			End If
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' The handler names don't follow the rates; each one is bound through its Handles clause, for
	''' example MsToolStripMenuItem6 sets 25 ms.
	''' </summary>
	Private Sub MSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MSToolStripMenuItem50.Click
		setScanRate(50, Me)
	End Sub
	Private Sub MsToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem100.Click
		setScanRate(100, Me)
	End Sub
	Private Sub MsToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem250.Click
		setScanRate(250, Me)
	End Sub
	Private Sub MsToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem1000.Click
		setScanRate(1000, Me)
	End Sub
	Private Sub MsToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem2000.Click
		setScanRate(2000, Me)
	End Sub
	Private Sub MsToolStripMenuItem5_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem5000.Click
		setScanRate(5000, Me)
	End Sub
	Private Sub MsToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles MsToolStripMenuItem25.Click
		setScanRate(25, Me)
	End Sub
	Private Sub ViewHelpFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewHelpFileToolStripMenuItem.Click
		' The help PDF is looked up in a Help folder next to the running assembly, not in the
		' current directory.
		Dim loc As String = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location) & "\Help\RalraNo Help.pdf"

		Try
			If System.IO.File.Exists(loc) Then
				Process.Start(loc)
			Else
				MessageBox.Show("No Help File Found", "Missing File", MessageBoxButtons.OK)
			End If
		Catch ex As Exception
			MessageBox.Show("Failed to open Help file" & Environment.NewLine & loc, "Load Failed", MessageBoxButtons.OK)
		End Try
	End Sub
	''' <summary>
	''' This handler has no Handles clause, so it runs only for lists attached to it with
	''' AddHandler.
	''' </summary>
	Private Sub listView_columnClick(sender As Object, e As ColumnClickEventArgs)
		Try
			Dim descending As Boolean = False
			Dim parent As bcView = CType(sender, bcView)
			' sortState holds the column last sorted ascending. Clicking column 2 sorts ascending
			' and sets 2; clicking it again sorts descending and resets to -1; a third click is
			' ascending again.
			If parent.sortState = e.Column Then descending = True
			parent.ListViewItemSorter = New bcViewItem.BCViewItemComparer(e.Column, descending)
			parent.Sort()
			If descending Then parent.sortState = -1 Else parent.sortState = e.Column
		Catch ex As Exception
		End Try
	End Sub
	Private Sub UndoSortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoSortToolStripMenuItem.Click
		' The argument picks the sort: 99 undoes it, 1 sorts by description, 2 by register and 0
		' by group.
		sortListViews(99)
	End Sub
	Private Sub DescriptionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DescriptionToolStripMenuItem.Click
		sortListViews(1)
	End Sub
	Private Sub RegisterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
		sortListViews(2)
	End Sub
	Private Sub GroupToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GroupToolStripMenuItem.Click
		sortListViews(0)
	End Sub
	Private Sub AdvancedToolStripMenuItem_Opening(sender As System.Windows.Forms.ToolStripMenuItem, e As System.EventArgs) Handles DataToolStripMenuItem.DropDownOpening
		' When getView returns 1, all sort commands are disabled, and they are enabled again for
		' any other view.
		If getView() = 1 Then
			SortToolStripMenuItem.Enabled = False
			UndoSortToolStripMenuItem.Enabled = False
			GroupToolStripMenuItem.Enabled = False
			RegisterToolStripMenuItem.Enabled = False
			DescriptionToolStripMenuItem.Enabled = False
		Else
			SortToolStripMenuItem.Enabled = True
			UndoSortToolStripMenuItem.Enabled = True
			GroupToolStripMenuItem.Enabled = True
			RegisterToolStripMenuItem.Enabled = True
			DescriptionToolStripMenuItem.Enabled = True
		End If
	End Sub
	Private Sub CSVToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CSVToolStripMenuItem.Click
		Dim devicenow As Integer = deviceID
		' Resolves the device the same way as the profiles folder. Each known device gets a fixed
		' report title, and devices 1 and 2 share one.
		If devicenow = -1 Then devicenow = getDevice()
		Select Case devicenow
			Case 0 '"RSi_MV"
				exportReport(getDeviceFullString(devicenow), "Beldanix Medium Voltage Drive Settings", True)
			Case 1 '"RSi_MX2"
				exportReport(getDeviceFullString(devicenow), "Beldanix Soft Starter Settings and Events", True)
			Case 2 '"RSi_MX3"
				exportReport(getDeviceFullString(devicenow), "Beldanix Soft Starter Settings and Events", True)
			Case 3 '"SG"
				exportReport(getDeviceFullString(devicenow), "Beldanix SG Drive Settings", True)
			Case 4 'HoistSync
				exportReport(getDeviceFullString(devicenow), "Synchronous Transfer PLC Settings", True)
			Case Else
				MsgBox("No reporting functions are available for this device", MsgBoxStyle.OkOnly, "Unsuported Device")
		End Select
	End Sub
	Private Sub CurrentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DriveCurrentToolStripMenuItem.Click
		' Standard presets pass 1 as the third argument, while the parallel presets below pass the
		' inverter count.
		Dim newForm As New FormTrend(Me, FormTrend.Presets.StandardCurrent, 1)
		newForm.Show()
		plotWindow = newForm
		plotCount += 1
	End Sub
	Private Sub GroundFaultToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DriveGroundFaultToolStripMenuItem.Click
		Dim newForm As New FormTrend(Me, FormTrend.Presets.StandardGroundFault, 1)
		newForm.Show()
		plotWindow = newForm
		plotCount += 1
	End Sub
	Private Sub KWToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DriveKWToolStripMenuItem.Click
		Dim newForm As New FormTrend(Me, FormTrend.Presets.StandardPower, 1)
		newForm.Show()
		plotWindow = newForm
		plotCount += 1
	End Sub
	Private Sub VoltageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DriveVoltageToolStripMenuItem.Click
		Dim newForm As New FormTrend(Me, FormTrend.Presets.StandardVoltage, 1)
		newForm.Show()
		plotWindow = newForm
		plotCount += 1
	End Sub
	Private Sub FrequencyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DriveFrequencyToolStripMenuItem.Click
		Dim newForm As New FormTrend(Me, FormTrend.Presets.StandardFrequency, 1)
		newForm.Show()
		plotWindow = newForm
		plotCount += 1
	End Sub
	''' <summary>
	''' Parallel Drive and its separator show only for a drive with parallel inverters. The count is
	''' read once per connection (displayConnected clears it), since reading it may poll the drive.
	''' </summary>
	Private Sub TrendToolStripMenuItem_DropDownOpened(sender As Object, e As EventArgs) Handles TrendToolStripMenuItem.DropDownOpened
		' A result of 0 is cached as well, so a drive without parallel inverters is not queried
		' again on later openings.
		If parallelInverterCount < 0 Then parallelInverterCount = getParallelInverterCount()
		DriveParallelHMIToolStripMenuItem.Visible = parallelInverterCount > 0
		ToolStripSeparator4.Visible = parallelInverterCount > 0
	End Sub
	Private Sub VoltageToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles VoltageToolStripMenuItem1.Click
		' Each parallel trend reads the inverter count again instead of using the cached
		' parallelInverterCount.
		Dim inverterCount As Integer = getParallelInverterCount()
		Dim newWindow As New FormTrend(Me, FormTrend.Presets.ParallelVoltage, inverterCount)
		newWindow.Show()
		plotWindow = newWindow
		plotCount += 1
	End Sub
	Private Sub AverageCurrentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AverageCurrentToolStripMenuItem.Click
		Dim inverterCount As Integer = getParallelInverterCount()
		Dim newWindow As New FormTrend(Me, FormTrend.Presets.ParallelAverageCurrent, inverterCount)
		newWindow.Show()
		plotWindow = newWindow
		plotCount += 1
	End Sub
	Private Sub BusCurrentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BusCurrentToolStripMenuItem.Click
		Dim inverterCount As Integer = getParallelInverterCount()
		Dim newWindow As New FormTrend(Me, FormTrend.Presets.ParallelBusCurrent, inverterCount)
		newWindow.Show()
		plotWindow = newWindow
		plotCount += 1
	End Sub
	Private Sub PowerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PowerToolStripMenuItem.Click
		Dim inverterCount As Integer = getParallelInverterCount()
		Dim newWindow As New FormTrend(Me, FormTrend.Presets.ParallelPower, inverterCount)
		newWindow.Show()
		plotWindow = newWindow
		plotCount += 1
	End Sub
	Private Sub CreateHMIFilesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateHMIFilesToolStripMenuItem.Click
		saveToHMIText(Me)
	End Sub
	Private Sub TESTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TESTToolStripMenuItem.Click
		' Opening the test menu relabels the loop item so that it reflects loopConnection.
		If loopConnection Then
			DisconnectLoopToolStripMenuItem.Text = "Stop Disconnect Loop"
		Else
			DisconnectLoopToolStripMenuItem.Text = "Disconnect Loop"
		End If
	End Sub
	Private Sub DisconnectLoopToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DisconnectLoopToolStripMenuItem.Click
		' This item only stops a running loop; when loopConnection is already False, the click
		' does nothing.
		If Not loopConnection Then Exit Sub
		loopConnection = False
		' Closes the test menu so that the next opening relabels the item from the cleared flag.
		TESTToolStripMenuItem.DropDown.Close()
	End Sub
End Class
