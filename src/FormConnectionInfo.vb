Imports MBLink

''' <summary>
''' Shows the connection in use, whether it is connected, the device and profile versions and the
''' scan rate. Like the write dialogs it closes when it loses focus, so the menu opens a fresh one.
''' </summary>
Public Class FormConnectionInfo

    Private Sub FormConnectionInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Dim connection As String = "-" & Environment.NewLine & "-"
        Dim connected As Boolean = False
        Try
            ' The driver set up by SetTCPDevice or SetSerialDevice is the connection in use.
            Dim transport As CommDriver = device.Transport
            If transport.Driver = CommDriver.DRIVERTYPE.TCP Then
                connection = "TCP " & transport.IPAddress & ":" & transport.IPPort
            Else
                connection = "Serial " & transport.Port.ToString & ", " & transport.BaudRate.ToString & ", " & transport.DataBits.ToString & ", " & _
                    transport.parity.ToString & ", " & transport.stopBits.ToString & ", " & transport.Protocol.ToString
            End If
            connection &= Environment.NewLine & device.Path
            ' Disconnect only stops reading and leaves the link open, so both count.
            connected = device.IsConnected And readEnabled
        Catch ex As Exception
        End Try

        Dim deviceVersion As String = getVersion()
        Dim fileVersion As String = getVersionFromFile()
        LblValues.Text = connection & Environment.NewLine & _
            If(connected, "Connected", "Not connected") & Environment.NewLine & _
            If(deviceVersion = "", "-", deviceVersion) & Environment.NewLine & _
            If(fileVersion = "", "-", fileVersion) & Environment.NewLine & _
            If(profileVersionMatch, "Yes", "No") & Environment.NewLine & _
            getScanRate() & " ms"
    End Sub

    Private Sub _btnOK_Click(sender As Object, e As EventArgs) Handles _btnOK.Click
        Me.Close()
    End Sub

    Private Sub Form_lostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub

End Class
