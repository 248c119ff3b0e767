' Acts as the launcher that picks a device, prepares its link and loads a matching profile before
' the main interface opens. On load it restores the saved device and connection choice. When the
' deployed version differs from the stored one, it copies the deployed profile and code folders
' into local application data, and it sets ResourceFolder for every later lookup. The connect
' handler saves the choices and configures FormInterface and the transport for the device index.
' It then reads IdentityGroup and finds a profile XML by version: exact name, recursive search,
' legacy name, file number, then a file dialog. The selection and radio handlers keep the radios,
' view group, info label and connect button in step with the stored settings.
Imports System.IO

Public Class FormLaunch


    Private Sub FormLaunch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Default start settings
        AppDataFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Beldanix\RalraNo"
        ' When loadSettings returns False the launcher is not closed; it is pushed back and made
        ' fully transparent, and the resource folder logic below still runs.
        If loadSettings() Then
            ' The extra device is appended as index 4, matching Case 4 in the handlers; it must be
            ' added before SelectedIndex is set or a stored index of 4 would be out of range.
            If getTestUnlock() Then
                cboDevice.Items.Add("Sync PLC")
            End If
            ' Setting SelectedIndex raises cboDevice.SelectedIndexChanged, which sets the radios
            ' from stored settings; the lines below then set them again from the stored
            ' connection.
            cboDevice.SelectedIndex = getDevice()
            If getConnection(cboDevice.SelectedIndex) = 0 Then
                RadioTCP.Checked = True
            Else
                ' Checking TCP before Serial makes Serial change state even if it was already
                ' checked (when both share a container), so the CheckedChanged handler refreshes
                ' the info label and connect button.
                RadioTCP.Checked = True
                RadioSerial.Checked = True
            End If
        Else
            Me.SendToBack()
            Me.Opacity = 0
        End If

        Dim sResourceFolder As String
        Try

            ' CurrentDeployment throws InvalidDeploymentException when the application was not
            ' started as a ClickOnce deployment; the Catch handles that case.
            sResourceFolder = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.DataDirectory
            ' GetDirectoryName drops the last segment, so "C:\d\app\Data" becomes "C:\d\app\data".
            sResourceFolder = System.IO.Path.GetDirectoryName((sResourceFolder)) & "\data"
            Dim version = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion
            ' The copy runs only when the stored profile version differs from the deployment
            ' version; setProfileVersion records the new one so later launches skip the copy.
            If Not getProfileVersion.Equals(version.ToString) Then
                updateDirectory(sResourceFolder + "\profiles", AppDataFolder + "\profiles")
                updateDirectory(sResourceFolder + "\Codes", AppDataFolder + "\Codes")
                setProfileVersion(version.ToString)
            End If
            ' After the copy, all profile lookups read from local application data rather than the
            ' deployment folder.
            sResourceFolder = AppDataFolder
        Catch ex As System.Deployment.Application.InvalidDeploymentException
            sResourceFolder = System.Environment.CurrentDirectory
            ' In an undeployed run from a build folder the project folder is used, e.g.
            ' "C:\proj\bin\Debug" becomes "C:\proj".
            sResourceFolder = sResourceFolder.Replace("\bin\Debug", "")
        End Try
        ResourceFolder = sResourceFolder
    End Sub

    Private Sub btnConnect_Click(sender As System.Object, e As System.EventArgs) Handles btnConnect.Click
        Dim sPath As String = ResourceFolder + "\profiles"
        ' Only device 0 replaces this catch-all prefix; it is used solely in the legacy file-name
        ' search.
        Dim searchPattern As String = ".+"
        Dim scanrate As Integer = 500

        ' An empty stored scan rate keeps 500. A stored 1 is replaced by 50 and saved back.
        ' Integer.Parse throws if the stored text is not a number.
        If getScanRate() <> "" Then
            scanrate = Integer.Parse(getScanRate())
            If scanrate = 1 Then
                scanrate = 50
                setScanRate(50, Nothing)
            End If
        End If

        Dim deviceIndex As Integer = cboDevice.SelectedIndex
        Dim deviceProfile As String = getProfile(deviceIndex)

        ' The selection is saved so the next load restores it through getDevice.
        If deviceIndex <> getDevice() Then
            setDevice(deviceIndex)
        End If


        ' When the stored connection (0 is the TCP side) disagrees with the radio choice, the
        ' device's existing serial or TCP settings are passed back through setSerial or setTCP;
        ' nothing is written when they agree.
        If getConnection(deviceIndex) = 0 Then
            If Not RadioTCP.Checked Then
                Dim settings() As Integer = getSerialSettings(deviceIndex)
                setSerial(deviceIndex, deviceProfile, settings(0), settings(1), settings(2), settings(3), settings(4), settings(5), settings(6))
            End If
        Else
            If Not RadioSerial.Checked Then
                Dim tcp() As String = getTCPSettings(deviceIndex)
                setTCP(deviceIndex, deviceProfile, tcp(0), tcp(1))
            End If
        End If

        ' View codes are 1 for graphics, 2 for list and 0 for full, the same values getView is
        ' matched against below and in the selection handler.
        If RadioView_graphics.Checked Then
            setView(cboDevice.SelectedIndex, 1)
        ElseIf RadioView_list.Checked Then
            setView(cboDevice.SelectedIndex, 2)
        Else
            setView(cboDevice.SelectedIndex, 0)
        End If

        ' Each case picks the list layout, the profile subfolder and the transport. Case Else
        ' returns before any connection attempt, so DeviceForm is never shown.
        Dim DeviceForm As FormInterface = New FormInterface(deviceIndex, True)
        Dim badEPROMCheckSum = False
        Select Case cboDevice.SelectedIndex
            Case 0
                DeviceForm.setupListview(2)
                Select Case getView(0)
                    Case "1"
                        DeviceForm.setGraphicsFullScreen()
                    Case "2"
                        DeviceForm.setListViewFullScreen()
                    Case Else
                        DeviceForm.setFullView()
                End Select
                ' Device 0 always uses TCP; the selection handler disables the serial radio for
                ' it.
                Dim tcp() As String = getTCPSettings(0)
                SetTCPDevice(scanrate, 100, tcp(0), tcp(1), getNode(0))
                ' The trailing backslash lets sPath + versionStr + ".xml" form a file path
                ' directly.
                sPath &= "\RSiMV\"
                ' The prefix is used for legacy names of the form prefix(version).xml; an
                ' unmatched profile keeps the catch-all ".+".
                Select Case getProfile(0)
                    Case "customer"
                        searchPattern = "MVRSi"
                    Case "test"
                        searchPattern = "TestMVRSi"
                    Case "config"
                        searchPattern = "ConfigMVRSi"
                End Select
                ReadDriveFaultCodes()
            Case 1
                DeviceForm.setupListview(1)
                DeviceForm.setListViewFullScreen()
                sPath &= "\mx2\"
                If getConnection(1) = 1 Then
                    Dim serialSettings() As Integer = getSerialSettings(1)
                    ' The settings array is not passed in stored order: elements 4 and 5 come
                    ' before element 3.
                    SetSerialDevice(scanrate, 60, serialSettings(0), serialSettings(1), serialSettings(2), serialSettings(4), serialSettings(5), serialSettings(3), serialSettings(6))
                Else
                    Dim tcp() As String = getTCPSettings(1)
                    SetTCPDevice(scanrate, 6, tcp(0), tcp(1), getNode(1))
                End If
            Case 2
                DeviceForm.setupListview(0)
                DeviceForm.setListViewFullScreen()
                sPath &= "\mx3\"
                Dim serialSettings As Integer() = Nothing
                If getConnection(2) = 1 Then
                    serialSettings = getSerialSettings(2)
                    SetSerialDevice(scanrate, 60, serialSettings(0), serialSettings(1), serialSettings(2), serialSettings(4), serialSettings(5), serialSettings(3), serialSettings(6))
                Else
                    Dim tcp() As String = getTCPSettings(2)
                    SetTCPDevice(scanrate, 60, tcp(0), tcp(1), getNode(2))
                End If
            Case 3
                DeviceForm.setupListview(2)
                DeviceForm.setListViewFullScreen()
                sPath &= "\sg\"
                Dim serialSettings As Integer() = Nothing
                If getConnection(3) = 1 Then
                    serialSettings = getSerialSettings(3)
                    SetSerialDevice(scanrate, 8, serialSettings(0), serialSettings(1), serialSettings(2), serialSettings(4), serialSettings(5), serialSettings(3), serialSettings(6))
                Else
                    Dim tcp() As String = getTCPSettings(3)
                    SetTCPDevice(scanrate, 4, tcp(0), tcp(1), getNode(3))
                End If
            Case 4
                DeviceForm.setupListview(2)
                DeviceForm.setListViewFullScreen()
                sPath &= "\sync\"
                ' Device 4 always uses TCP; its serial radio is disabled in the selection handler.
                Dim tcp() As String = getTCPSettings(4)
                SetTCPDevice(scanrate, 20, tcp(0), tcp(1), getNode(4))
            Case Else
                MsgBox("No connection settings are available for this device", , "Unsupported Device")
                Return
        End Select


        'First connection via Modbus
        FormLoading.Show()
        FormLoading.BringToFront()
        Dim result As Integer = 0
        ' With an empty IdentityGroup no read is tried and result stays 0. On an exception the
        ' link is closed and the group's ErrorCode becomes the result.
        If IdentityGroup.Count > 0 Then
            Try
                device.Connect()
                result = device.GroupRead(New MBLink.TagGroup() {IdentityGroup})
            Catch ex As Exception
                device.Disconnect()
                result = IdentityGroup.ErrorCode
            End Try
        End If
        ' A non-empty version string skips the prompt below, because OrElse only evaluates MsgBox
        ' when the left side is False.
        Dim versionStr As String = getVersion()
        Dim message As String = "Failed to Connect. Select a profile and launch interface offline?"
        Dim title As String = "Bad Connection"
        ' With view 1 the generic offline message is kept. Otherwise result codes 2 and 9 switch
        ' to the identify message, and badEPROMCheckSum is set only for devices 1 or 2 stored with
        ' connection 0.
        If getView() = 1 Then
            message = "Failed to Connect. Launch interface offline?"
        Else

            If result = 2 Or result = 9 Then
                message = "Failed to identify connected device. Select a profile to continue."
                title = "Unknown Device Version"
                If (getDevice() = 1 Or getDevice() = 2) And getConnection() = 0 Then
                    badEPROMCheckSum = True
                End If
            End If
        End If
        ' Cancel on the prompt only closes the loading form, leaving the launcher open for another
        ' attempt.
        If versionStr <> "" OrElse MsgBox(message, MsgBoxStyle.OkCancel, title) = MsgBoxResult.Ok Then

            ' Launch Profile browser
            FormLoading.BringToFront()
            ' The launcher stays disabled while loading; each early exit below re-enables it and
            ' restores the cursor.
            Me.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ' With view 1 no profile is loaded at all; the interface opens straight after the
            ' offline step.
            If (getView() <> "1") Then

                Dim profileFound = False
                ' For device 1 and version "2.10", the first try is
                ' ResourceFolder\profiles\mx2\2.10.xml, then any file named 2.10.xml in its
                ' subfolders.
                Dim fileName As String = sPath + versionStr + ".xml"
                If File.Exists(fileName) Then
                    profileFound = True
                    readXML(getProfile, fileName, DeviceForm, True, badEPROMCheckSum)
                    profileVersionMatch = True
                Else
                    Dim myRegex As New System.Text.RegularExpressions.Regex("^.+[\\/]" + versionStr + ".xml$")
                    ' The first file the search returns is used (Exit For), so with duplicates the
                    ' enumeration order decides which one loads.
                    For Each sAlarmFile As String In My.Computer.FileSystem.GetFiles(sPath, FileIO.SearchOption.SearchAllSubDirectories)
                        Dim myMatch As System.Text.RegularExpressions.Match = myRegex.Match(sAlarmFile)
                        If myMatch.Success Then

                            profileFound = True
                            readXML(getProfile, sAlarmFile, DeviceForm, True, badEPROMCheckSum)
                            profileVersionMatch = True
                            Exit For
                        End If
                    Next

                    If Not profileFound Then
                        ' Legacy files look like "MVRSi(2.10).xml" for a customer profile on
                        ' device 0; other devices accept any prefix. They go through readLegacyXML
                        ' instead of readXML.
                        myRegex = New System.Text.RegularExpressions.Regex("^.+[\\/]" + searchPattern + "\(" + versionStr + "\).xml$")
                        For Each sAlarmFile As String In My.Computer.FileSystem.GetFiles(sPath, FileIO.SearchOption.SearchAllSubDirectories)
                            Dim myMatch As System.Text.RegularExpressions.Match = myRegex.Match(sAlarmFile)
                            If myMatch.Success Then

                                profileFound = True
                                readLegacyXML(sAlarmFile, DeviceForm)
                                profileVersionMatch = True
                                Exit For
                            End If
                        Next
                    End If

                    If Not profileFound Then
                        If deviceIndex = 0 Then
                            ' For device 0 only, identity tag 2 holds a file number that
                            ' getFileFromInterface resolves. Because the match was not by version,
                            ' profileVersionMatch stays False.
                            If Not IdentityGroup.Tags(2).value Is Nothing Then
                                Dim fileNumber As Integer = IdentityGroup.Tags(2).value
                                Dim xmlFile = getFileFromInterface(fileNumber, sPath)
                                If xmlFile <> "" Then
                                    profileFound = True
                                    readXML(getProfile, xmlFile, DeviceForm, True, badEPROMCheckSum)
                                    profileVersionMatch = False
                                End If
                            End If
                        End If
                    End If

                End If
                If Not profileFound Then
                    profileVersionMatch = False
                    Dim noFile As Boolean = False
                    ' noFile is True only when a version was read but no file matched, and it is
                    ' passed as readXML's fourth argument; the automatic loads above always pass
                    ' True.
                    If versionStr <> "" Then
                        MsgBox("No file found for '" + versionStr + "'" + Environment.NewLine + "Please select a compatible file", MsgBoxStyle.Information, "File Not Found")
                        noFile = True
                    End If
                    ' Configure open file dialog box
                    Dim dlg As New OpenFileDialog()
                    dlg.InitialDirectory = sPath
                    dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
                    dlg.FilterIndex = 0
                    dlg.ShowHelp = True

                    ' Show open file dialog box and process the results
                    Try
                        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' Any chosen name ending in "(something).xml" is treated as legacy,
                            ' the same form the search above uses.
                            Dim myRegex As New System.Text.RegularExpressions.Regex("^.+\(.+\).xml$")
                            Dim myMatch As System.Text.RegularExpressions.Match = myRegex.Match(dlg.FileName)
                            If myMatch.Success Then
                                readLegacyXML(dlg.FileName, DeviceForm)
                            Else
                                readXML(getProfile, dlg.FileName, DeviceForm, noFile, badEPROMCheckSum)
                            End If
                            ' A manual choice counts as a match only when the file's own version
                            ' equals the version read from the device.
                            If getVersionFromFile() = versionStr Then
                                profileVersionMatch = True
                            End If
                        Else
                            ' Closing the dialog without a file restores the launcher and aborts
                            ' the launch.
                            FormLoading.Close()
                            Me.Enabled = True
                            Me.Cursor = Cursors.Default
                            Me.BringToFront()
                            Exit Sub
                        End If
                    Catch ex As Exception
                        ' Any exception while reading the chosen file aborts the same way, after
                        ' the error message.
                        MsgBox("Failed To Open File", MsgBoxStyle.Exclamation, "File Error")
                        FormLoading.Close()
                        Me.Enabled = True
                        Me.Cursor = Cursors.Default
                        Me.BringToFront()
                        Exit Sub
                    End Try

                End If

            End If

            'Running Offline Files
            If getDevice() = 3 AndAlso getConnection(3) = "0" Then
                ' This applies only to device 3 stored with connection 0; extraGroup and each read
                ' group get the same shiftRegisters call.
                shiftRegisters(extraGroup, 1)
                For Each taggroup As KeyValuePair(Of Integer, MBLink.TagGroup) In readGroups
                    shiftRegisters(taggroup.Value, 1)
                Next
            End If

            FormLoading.Close()
            DeviceForm.Show()
            ' loading is set only after Show, before the UI is built and Connect runs.
            DeviceForm.loading = True
            ' List-only view 2 skips building the UI, and devices 3 and 4 build none in any view.
            If getView() <> "2" Then
                Select Case cboDevice.SelectedIndex
                    Case 0
                        DeviceForm.showPages()
                        DeviceForm.uiPresent = True
                        CreateMvUi(DeviceForm)
                    Case 1
                        DeviceForm.uiPresent = True
                        createMxUI(DeviceForm)
                    Case 2
                        DeviceForm.uiPresent = True
                        createMxUI(DeviceForm)
                    Case 3
                End Select
            End If
            Connect(DeviceForm)
            ' The launcher closes before the title is set; DeviceForm stays open on its own.
            Me.Close()
            ' With a device version "2.10" and a file reporting "2.08" but no match, the suffix is
            ' " - *2.08"; a match gives " - 2.10"; with both versions empty it stays "".
            Dim verstr = versionStr
            If Not profileVersionMatch And getVersionFromFile() <> "" Then
                verstr = " - *" & getVersionFromFile()
            ElseIf Not versionStr.Equals("") Then
                verstr = " - " & versionStr
            End If
            ' The title ends with the IP address for connection 0, otherwise with "Node " and the
            ' first serial setting.
            If getConnection() = "0" Then
                DeviceForm.Text = getDeviceFullString(-1) & verstr & "      " & getTCPSettings()(0)
            Else
                DeviceForm.Text = getDeviceFullString(-1) & verstr & "      " & "Node " & CStr(getSerialSettings()(0))
            End If
        Else
            FormLoading.Close()
        End If
    End Sub

    ''' <summary>
    ''' Devices 0 and 4 allow only TCP. Devices 1 to 3 pick serial when the stored connection is
    ''' empty or 1. The view group is enabled only for device 0, and every other device is forced to
    ''' the full view.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboDevice.SelectedIndexChanged
        Select Case cboDevice.SelectedIndex
            Case 0
                RadioSerial.Enabled = False
                RadioTCP.Enabled = True
                ' Unchecking and then checking TCP guarantees a CheckedChanged event even if TCP
                ' was already checked, so the info label refreshes for the new device.
                RadioTCP.Checked = False
                RadioTCP.Checked = True
                GroupView.Enabled = True
                Dim view As String = getView(0)
                Select Case view
                    Case "1"
                        RadioView_graphics.Checked = True
                    Case "2"
                        RadioView_list.Checked = True
                    Case Else
                        RadioView_full.Checked = True
                End Select

            Case 1
                RadioSerial.Enabled = True
                RadioTCP.Enabled = True
                Dim connection As String = getConnection(1)
                ' Checking TCP first makes the Serial assignment a real change, which raises
                ' RadioTCP.CheckedChanged and shows the port.
                If connection = "" OrElse connection = 1 Then
                    RadioTCP.Checked = True
                    RadioSerial.Checked = True
                Else
                    RadioTCP.Checked = False
                    RadioTCP.Checked = True
                End If
                GroupView.Enabled = False
                RadioView_full.Checked = True
            Case 2
                RadioSerial.Enabled = True
                RadioTCP.Enabled = True
                Dim connection As String = getConnection(2)
                If connection = "" OrElse connection = 1 Then
                    RadioTCP.Checked = True
                    RadioSerial.Checked = True
                Else
                    RadioTCP.Checked = False
                    RadioTCP.Checked = True
                End If
                GroupView.Enabled = False
                RadioView_full.Checked = True
            Case 3

                RadioSerial.Enabled = True
                RadioTCP.Enabled = True
                Dim connection As String = getConnection(3)
                If connection = "" OrElse connection = 1 Then
                    RadioTCP.Checked = True
                    RadioSerial.Checked = True
                Else
                    RadioTCP.Checked = False
                    RadioTCP.Checked = True
                End If
                GroupView.Enabled = False
                RadioView_full.Checked = True
            Case 4
                RadioSerial.Enabled = False
                RadioTCP.Enabled = True
                RadioTCP.Checked = False
                RadioTCP.Checked = True
                GroupView.Enabled = False
                RadioView_full.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' This runs both when TCP is checked and when it is unchecked by choosing serial, so the Else
    ''' branch shows the serial port.
    ''' </summary>
    Private Sub RadioTCP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioTCP.CheckedChanged
        If RadioTCP.Checked Then
            lblInfoType.Text = "IP:"
            Dim tcp() As String = getTCPSettings(cboDevice.SelectedIndex)
            ' A one-element array stands for no stored TCP settings, so connecting is blocked.
            If tcp.Length = 1 Then
                lblInfo.Text = "-"
                btnConnect.Enabled = False
            Else
                lblInfo.Text = tcp(0)
                btnConnect.Enabled = True
            End If
        Else
            lblInfoType.Text = "Port:"
            Dim serialSet() As Integer = getSerialSettings(cboDevice.SelectedIndex)
            If serialSet.Length = 1 Then
                lblInfo.Text = "-"
                btnConnect.Enabled = False
            Else
                ' The + is applied before &, so a stored 2 displays as "COM3".
                lblInfo.Text = "COM" & serialSet(1) + 1
                btnConnect.Enabled = True
            End If
        End If

    End Sub

    Private Sub BtnSettings_Click(sender As System.Object, e As System.EventArgs) Handles BtnSettings.Click
        ' The settings form gets the same extra device and the same index, so index 4 is valid
        ' there as well.
        Dim settingsForm As FormSettings = New FormSettings()
        If getTestUnlock() Then
            settingsForm.cboDeviceType.Items.Add("Sync PLC")
        End If
        settingsForm.cboDeviceType.SelectedIndex = cboDevice.SelectedIndex
        If RadioTCP.Checked Then
            ' The same double assignment raises CheckedChanged on the settings form's radios so
            ' its fields load for the current choice.
            settingsForm.RadioTCP.Checked = False
            settingsForm.RadioTCP.Checked = True
        Else
            settingsForm.RadioTCP.Checked = True
            settingsForm.RadioSERIAL.Checked = True
        End If
        settingsForm.Show()
        ' The launcher is hidden, not closed.
        Me.Hide()
    End Sub

End Class
