' Stands in for a drive, which this machine does not have: a Modbus TCP server on 127.0.0.1 and,
' on a named serial port, a Modbus RTU server, both over one plain register bank loaded from a
' text file of register=value lines. It answers reads and writes and keeps what is written.
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace Global.StandIn

    Public Class DriveServer
        Implements IDisposable

        ' Indexed by the first digit of a register name: 0 coils, 1 discrete inputs, 3 input
        ' registers, 4 holding registers. Every address of a table holds a value, 0 unless set,
        ' so only an address past the end of a table is refused (exception 2).
        Private ReadOnly tables(4)() As UShort
        Private listener As TcpListener
        Private serial As Stream
        Private serialThread As Thread
        Private ReadOnly clients As New List(Of TcpClient)
        Private running As Boolean

        Public Sub New()
            For Each t As Integer In {0, 1, 3, 4}
                tables(t) = New UShort(65535) {}
            Next
        End Sub

        ''' <summary>The TCP port in use after Start (Start(0) picks a free one).</summary>
        Public ReadOnly Property Port As Integer

        ''' <summary>
        ''' Sets each register=value line of the file. Text after # or ' is a comment.
        ''' </summary>
        Public Sub Load(path As String)
            Dim n As Integer = 0
            For Each line As String In File.ReadAllLines(path)
                n += 1
                Dim text As String = line.Split("#"c, "'"c)(0).Trim()
                If text = "" Then Continue For
                Dim parts() As String = text.Split("="c)
                If parts.Length <> 2 Then Throw New FormatException(path & " line " & n & ": expected register=value")
                SetValue(parts(0).Trim(), Integer.Parse(parts(1).Trim()))
            Next
        End Sub

        ''' <summary>
        ''' Register names as the program writes them: the first digit is the table, the rest the
        ''' 1-based number ("40083"); "40020.3" is bit 3 (1 = lowest) of a 3x/4x register. A word
        ''' keeps the low 16 bits of the value, so -100 is stored as 65436.
        ''' </summary>
        Public Sub SetValue(register As String, value As Integer)
            Dim table, address, bit As Integer
            ParseName(register, table, address, bit)
            SyncLock tables
                Dim words() As UShort = tables(table)
                If bit > 0 Then
                    Dim mask As Integer = 1 << (bit - 1)
                    words(address) = CUShort(If(value <> 0, words(address) Or mask, words(address) And Not mask))
                ElseIf table < 2 Then
                    words(address) = If(value <> 0, 1US, 0US)
                Else
                    words(address) = CUShort(value And &HFFFF)
                End If
            End SyncLock
        End Sub

        ''' <summary>The unsigned word, or 0/1 for a coil, an input or a bit.</summary>
        Public Function GetValue(register As String) As Integer
            Dim table, address, bit As Integer
            ParseName(register, table, address, bit)
            SyncLock tables
                Dim value As Integer = tables(table)(address)
                If bit > 0 Then Return (value >> (bit - 1)) And 1
                Return value
            End SyncLock
        End Function

        Private Shared Sub ParseName(register As String, ByRef table As Integer, ByRef address As Integer, ByRef bit As Integer)
            Dim parts() As String = register.Split("."c)
            Dim number As Integer
            bit = 0
            If parts.Length > 2 OrElse parts(0).Length < 5 OrElse Not Integer.TryParse(parts(0), number) OrElse
                    (parts.Length = 2 AndAlso Not Integer.TryParse(parts(1), bit)) Then
                Throw New FormatException("bad register name: " & register)
            End If
            table = AscW(parts(0)(0)) - AscW("0"c)
            address = Integer.Parse(parts(0).Substring(1)) - 1
            If Array.IndexOf({0, 1, 3, 4}, table) < 0 OrElse address < 0 OrElse address > 65535 OrElse
                    bit < 0 OrElse bit > 16 OrElse (bit > 0 AndAlso table < 3) Then
                Throw New FormatException("bad register name: " & register)
            End If
        End Sub

        ''' <summary>Serves Modbus TCP on 127.0.0.1, one thread per connection.</summary>
        Public Sub Start(Optional tcpPort As Integer = 0)
            listener = New TcpListener(IPAddress.Loopback, tcpPort)
            listener.Start()
            _Port = CType(listener.LocalEndpoint, IPEndPoint).Port
            running = True
            Dim accept As New Thread(AddressOf AcceptLoop)
            accept.IsBackground = True
            accept.Start()
        End Sub

        Private Sub AcceptLoop()
            Try
                While running
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    SyncLock clients
                        clients.Add(client)
                    End SyncLock
                    Dim serve As New Thread(Sub() ServeClient(client))
                    serve.IsBackground = True
                    serve.Start()
                End While
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        Private Sub ServeClient(client As TcpClient)
            Try
                Using client
                    Dim stream As NetworkStream = client.GetStream()
                    Dim head(6) As Byte
                    ' MBAP header: transaction (2), protocol (2), length (2), unit (1), then the PDU.
                    While ReadFull(stream, head)
                        Dim length As Integer = head(4) * 256 + head(5)
                        If length < 2 OrElse length > 254 Then Exit While
                        Dim request(length - 2) As Byte
                        If Not ReadFull(stream, request) Then Exit While
                        Dim response() As Byte = Answer(request)
                        Dim reply(6 + response.Length) As Byte
                        Array.Copy(head, reply, 7)
                        reply(4) = CByte((response.Length + 1) >> 8)
                        reply(5) = CByte((response.Length + 1) And 255)
                        response.CopyTo(reply, 7)
                        stream.Write(reply, 0, reply.Length)
                    End While
                End Using
            Catch ex As Exception
                ' The client went away or Stop closed it.
            Finally
                SyncLock clients
                    clients.Remove(client)
                End SyncLock
            End Try
        End Sub

        Private Shared Function ReadFull(stream As Stream, buffer() As Byte) As Boolean
            Dim count As Integer = 0
            While count < buffer.Length
                Dim n As Integer = stream.Read(buffer, count, buffer.Length - count)
                If n <= 0 Then Return False
                count += n
            End While
            Return True
        End Function

        ''' <summary>
        ''' Serves Modbus RTU (8 data bits, no parity, 1 stop bit) on a serial port, e.g. one end of
        ''' a socat pty pair. It answers any unit address but 0.
        ''' </summary>
        Public Sub StartSerial(portName As String, Optional baudRate As Integer = 19200)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's SerialPort sets the DTR line on open, which a pty refuses, so the tty is set
                ' up by stty and used as a file. "min 0 time 1" ends a read after 0.1 s without data.
                Dim setup As New ProcessStartInfo("stty", "-F """ & portName & """ " & baudRate & " raw -echo min 0 time 1")
                setup.UseShellExecute = False
                Process.Start(setup).WaitForExit()
                serial = New FileStream(portName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Else
                Dim port As New SerialPort(portName, baudRate, Parity.None, 8, StopBits.One)
                port.ReadTimeout = 100
                port.Open()
                serial = port.BaseStream
            End If
            running = True
            serialThread = New Thread(AddressOf SerialLoop)
            serialThread.IsBackground = True
            serialThread.Start()
        End Sub

        Private Sub SerialLoop()
            Dim frame As New List(Of Byte)
            Dim chunk(255) As Byte
            While running
                Try
                    frame.AddRange(chunk.Take(serial.Read(chunk, 0, chunk.Length)))
                    ' Every whole request is taken off the front. Requests are 8 bytes, but FC15/16
                    ' carry a byte count at offset 6. A bad CRC drops one byte, so that the next
                    ' frame is found again.
                    Do
                        Dim size As Integer = 8
                        If frame.Count > 1 AndAlso (frame(1) = 15 OrElse frame(1) = 16) Then
                            size = If(frame.Count > 6, 9 + frame(6), 9)
                        End If
                        If frame.Count < size Then Exit Do
                        If Crc(frame, size - 2) <> frame(size - 2) + frame(size - 1) * 256 Then
                            frame.RemoveAt(0)
                            Continue Do
                        End If
                        If frame(0) <> 0 Then
                            Dim reply As New List(Of Byte) From {frame(0)}
                            reply.AddRange(Answer(frame.GetRange(1, size - 3).ToArray()))
                            Dim sum As Integer = Crc(reply, reply.Count)
                            reply.Add(CByte(sum And 255))
                            reply.Add(CByte(sum >> 8))
                            serial.Write(reply.ToArray(), 0, reply.Count)
                            serial.Flush()
                        End If
                        frame.RemoveRange(0, size)
                    Loop
                Catch ex As TimeoutException
                    ' Nothing came within the read timeout; running is looked at again.
                Catch ex As Exception
                    ' The port was closed.
                    Exit While
                End Try
            End While
        End Sub

        ''' <summary>CRC-16/Modbus of the first count bytes.</summary>
        Private Shared Function Crc(data As List(Of Byte), count As Integer) As Integer
            Dim sum As Integer = &HFFFF
            For i As Integer = 0 To count - 1
                sum = sum Xor data(i)
                For b As Integer = 1 To 8
                    sum = If((sum And 1) <> 0, (sum >> 1) Xor &HA001, sum >> 1)
                Next
            Next
            Return sum
        End Function

        ''' <summary>
        ''' Answers one request PDU (function code first) with its response PDU: FC1-6, 15 and 16,
        ''' otherwise exception 1.
        ''' </summary>
        Public Function Answer(request() As Byte) As Byte()
            Dim fc As Byte = request(0)
            If Array.IndexOf({1, 2, 3, 4, 5, 6, 15, 16}, CInt(fc)) < 0 Then Return Fault(fc, 1)
            If request.Length < 5 OrElse ((fc = 15 OrElse fc = 16) AndAlso request.Length < 6) Then Return Fault(fc, 3)
            Dim start As Integer = request(1) * 256 + request(2)
            Dim count As Integer = request(3) * 256 + request(4)
            SyncLock tables
                Select Case fc
                    Case 1, 2, 3, 4
                        Dim bits As Boolean = fc < 3
                        Dim words() As UShort = tables({0, 1, 4, 3}(fc - 1))
                        If count < 1 OrElse count > If(bits, 2000, 125) Then Return Fault(fc, 3)
                        If start + count > 65536 Then Return Fault(fc, 2)
                        Dim size As Integer = If(bits, (count + 7) \ 8, count * 2)
                        Dim response(1 + size) As Byte
                        response(0) = fc
                        response(1) = CByte(size)
                        For i As Integer = 0 To count - 1
                            If bits Then
                                If words(start + i) <> 0 Then response(2 + i \ 8) = response(2 + i \ 8) Or CByte(1 << (i Mod 8))
                            Else
                                response(2 + 2 * i) = CByte(words(start + i) >> 8)
                                response(3 + 2 * i) = CByte(words(start + i) And 255)
                            End If
                        Next
                        Return response
                    Case 5, 6
                        ' count is the value here.
                        If fc = 5 AndAlso count <> &HFF00 AndAlso count <> 0 Then Return Fault(fc, 3)
                        tables(If(fc = 5, 0, 4))(start) = CUShort(If(fc = 5, If(count <> 0, 1, 0), count))
                        Return request.Take(5).ToArray()
                    Case Else
                        Dim bytes As Integer = request(5)
                        If count < 1 OrElse count > If(fc = 15, 1968, 123) OrElse
                                bytes <> If(fc = 15, (count + 7) \ 8, count * 2) OrElse request.Length < 6 + bytes Then
                            Return Fault(fc, 3)
                        End If
                        If start + count > 65536 Then Return Fault(fc, 2)
                        For i As Integer = 0 To count - 1
                            If fc = 15 Then
                                tables(0)(start + i) = CUShort((request(6 + i \ 8) >> (i Mod 8)) And 1)
                            Else
                                tables(4)(start + i) = CUShort(request(6 + 2 * i) * 256 + request(7 + 2 * i))
                            End If
                        Next
                        Return request.Take(5).ToArray()
                End Select
            End SyncLock
        End Function

        Private Shared Function Fault(fc As Byte, code As Byte) As Byte()
            Return {CByte(fc Or &H80), code}
        End Function

        ''' <summary>Closes the listener, every connection and the serial port.</summary>
        Public Sub [Stop]()
            running = False
            If listener IsNot Nothing Then listener.Stop()
            SyncLock clients
                For Each client As TcpClient In clients.ToArray()
                    client.Close()
                Next
                clients.Clear()
            End SyncLock
            If serial IsNot Nothing Then
                ' The loop ends within one read timeout; until then it could still take a byte.
                serialThread.Join(1000)
                serial.Close()
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            [Stop]()
        End Sub

    End Class

End Namespace
