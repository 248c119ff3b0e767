Imports MBLink

''' <summary>
''' Connection settings editor, per device: TCP address and port, serial port settings, node,
''' profile and cell count. Opened by the launcher's Settings button, and by loadSettings on the
''' first run while the launcher stays invisible. Closing it brings the launcher back.
''' </summary>
Public Class FormSettings

    ''' <summary>
    ''' Shows the stored settings of the chosen device. MV Drive and Sync PLC connect over TCP only,
    ''' as in the launcher.
    ''' </summary>
    Private Sub cboDeviceType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboDeviceType.SelectedIndexChanged
        Dim dev As Integer = cboDeviceType.SelectedIndex
        Dim tcp() As String = getTCPSettings(dev)
        Dim serial() As Integer = getSerialSettings(dev)

        cboIP.Items.Clear()
        cboIP.Items.AddRange(getIPHistory().ToArray())
        ' A one-element result means nothing is stored yet; 502 is the Modbus TCP port.
        If tcp.Length = 1 Then tcp = {"", "502"}
        cboIP.Text = tcp(0)
        TextBox_port.Text = tcp(1)

        ' The defaults are the settings of the program's own serial test link.
        If serial.Length = 1 Then
            serial = {getNode(dev), CommDriver.COMPORT.COM3, CommDriver.BAUD.BAUD_19200, CommDriver.PARITY_BIT.NO_PARITY, _
                      CommDriver.DATA_BITS.EIGHT_BITS, CommDriver.STOP_BITS.ONE_BIT, CommDriver.PROTOCOL_MSG.Modbus}
        End If
        numNode.Value = getNode(dev)
        fillEnum(cboCom, GetType(CommDriver.COMPORT), serial(1))
        fillEnum(cboBaud, GetType(CommDriver.BAUD), serial(2))
        fillEnum(cboParity, GetType(CommDriver.PARITY_BIT), serial(3))
        fillEnum(cboDataBits, GetType(CommDriver.DATA_BITS), serial(4))
        fillEnum(cboStopBits, GetType(CommDriver.STOP_BITS), serial(5))
        fillEnum(cboProtocol, GetType(CommDriver.PROTOCOL_MSG), serial(6))

        ' readXML needs one of the three profile names, so an empty one shows as customer.
        cboProfile.SelectedIndex = Math.Max(0, cboProfile.Items.IndexOf(getProfile(dev)))
        numCellCount.Value = getCellCount(dev)

        RadioSERIAL.Enabled = (dev <> 0 And dev <> 4)
        If RadioSERIAL.Enabled AndAlso getConnection(dev) = "1" Then
            RadioSERIAL.Checked = True
        Else
            RadioTCP.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The serial values are stored as the MBLink enum values, listed by their names.
    ''' </summary>
    Private Sub fillEnum(ByVal cbo As ComboBox, ByVal enumType As Type, ByVal value As Integer)
        If cbo.Items.Count = 0 Then
            For Each item As Object In [Enum].GetValues(enumType)
                cbo.Items.Add(item)
            Next
        End If
        cbo.SelectedItem = [Enum].ToObject(enumType, value)
    End Sub

    Private Sub RadioTCP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioTCP.CheckedChanged
        GroupTCP.Enabled = RadioTCP.Checked
        GroupSerial.Enabled = Not RadioTCP.Checked
    End Sub

    ''' <summary>
    ''' setTCP and setSerial also make this the stored device and connection type, which the
    ''' launcher reads. The node is stored with the serial settings and is used for TCP as well.
    ''' </summary>
    Private Sub _btnOK_Click(sender As System.Object, e As System.EventArgs) Handles _btnOK.Click
        Dim dev As Integer = cboDeviceType.SelectedIndex
        Try
            If RadioTCP.Checked Then
                ' The address also goes into the file as markup (addIPHistory), so only a plain
                ' IP address is taken.
                If Not (System.Net.IPAddress.TryParse(cboIP.Text, Nothing) AndAlso IsNumeric(TextBox_port.Text)) Then
                    MsgBox("Enter a valid IP address and port.", MsgBoxStyle.Exclamation, "Invalid Settings")
                    Exit Sub
                End If
                ' addIPHistory does not save; setTCP saves it with the rest.
                addIPHistory(cboIP.Text)
                setTCP(dev, cboProfile.Text, cboIP.Text, TextBox_port.Text)
                setNode(dev, numNode.Value)
            Else
                setSerial(dev, cboProfile.Text, numNode.Value, CInt(cboCom.SelectedItem), CInt(cboBaud.SelectedItem), CInt(cboParity.SelectedItem), _
                          CInt(cboDataBits.SelectedItem), CInt(cboStopBits.SelectedItem), CInt(cboProtocol.SelectedItem))
            End If
            setCellCount(dev, numCellCount.Value)
        Catch ex As Exception
            MsgBox("Unable to save settings.", MsgBoxStyle.Exclamation, "Settings")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub _btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles _btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing else shows the launcher again. It comes back with the stored choices; resetting
    ''' cboDevice first makes its SelectedIndexChanged refresh the radios and the IP or port shown.
    ''' With no device stored (first run cancelled) the launcher is closed, which ends the program.
    ''' </summary>
    Private Sub FormSettings_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not checkSettingsExist() Then
            FormLaunch.Close()
            Exit Sub
        End If
        If getTestUnlock() AndAlso FormLaunch.cboDevice.Items.Count < 5 Then FormLaunch.cboDevice.Items.Add("Sync PLC")
        FormLaunch.cboDevice.SelectedIndex = -1
        FormLaunch.cboDevice.SelectedIndex = getDevice()
        FormLaunch.Opacity = 1
        FormLaunch.Show()
        FormLaunch.BringToFront()
    End Sub

End Class
