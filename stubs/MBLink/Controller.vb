' Stands in for MBLink.Controller and MBLink.ERROR_CODES of the INGEAR MBLink Modbus library: Modbus TCP and RTU reads and writes.
Imports System.IO
Imports System.Net.Sockets

Namespace Global.MBLink

    ' Codes 1 to 11 are the Modbus exception the drive answered (2 = illegal data address).
    Public Enum ERROR_CODES
        NONE = 0
        ' a malformed or unexpected answer (length, function, unit, transaction or CRC)
        BAD_RESPONSE = 9
        ' no answer in time; the read loop retries a serial read once on it
        TIMEOUT = 997
        ' the link could not be opened or was lost
        NOT_CONNECTED = 998
        ' a tag name that is no Modbus address, or a value that cannot be written
        BAD_TAG = 999
    End Enum

    ' Names: the first digit is the table (0 coils, 1 discrete inputs, 3 input registers, 4 holding
    ' registers), the rest the 1-based number; "40020.3" is bit 3 (1 = lowest) of register 40020.
    Public Class Controller

        Public Property Transport As CommDriver
        ' Modbus unit id, on TCP too
        Public Property Path As Integer = 1
        Public Property Timeout As Integer = 1000
        Public Property MaxBlockRead As Integer = 125
        Public Property MaxBlockWrite As Integer = 123
        Public Property SwapWords As Boolean

        ' One request at a time: the UI thread and the read worker share a Controller.
        Private ReadOnly busy As New Object
        Private client As TcpClient
        Private stream As NetworkStream
        Private serial As Ports.SerialPort
        ' On Unix the serial link is the tty file itself (see Open), with a stream each way: Mono's
        ' FileStream sends its read buffer along when one stream both reads and writes a tty.
        Private tty, ttyOut As FileStream
        Private waitMs As Integer
        Private transaction As Integer
        ' Set when the link fails during a call, so that call sends nothing more; cleared at each call.
        Private linkCode As Integer

        Private Class Item
            Public Tag As Tag
            Public Table, Start, Bit, Count As Integer
        End Class

        Public ReadOnly Property IsConnected As Boolean
            Get
                Dim c As TcpClient = client, s As Ports.SerialPort = serial, f As FileStream = tty
                Return (c IsNot Nothing AndAlso c.Connected) OrElse (s IsNot Nothing AndAlso s.IsOpen) OrElse (f IsNot Nothing AndAlso f.CanRead)
            End Get
        End Property

        ' Throws when the link cannot be opened.
        Public Sub Connect()
            SyncLock busy
                If Not IsConnected Then Open()
            End SyncLock
        End Sub

        Public Sub Disconnect()
            SyncLock busy
                Close()
            End SyncLock
        End Sub

        ' Reads every tag of the groups and returns 0 or the first tag's error code. Never throws;
        ' a closed or lost link is opened again here.
        Public Function GroupRead(ParamArray groups() As TagGroup) As Integer
            SyncLock busy
                linkCode = 0
                Dim result As Integer = 0
                For Each g As TagGroup In groups
                    Dim tags() As Tag
                    SyncLock g.Tags
                        tags = g.Tags.ToArray()
                    End SyncLock
                    g.ErrorCode = ReadTags(tags)
                    If result = 0 Then result = g.ErrorCode
                Next
                Return result
            End SyncLock
        End Function

        Public Function ReadTag(t As Tag) As Integer
            SyncLock busy
                linkCode = 0
                Return ReadTags({t})
            End SyncLock
        End Function

        ' Writes t.Value (any number or text, or an array of them; 16-bit types take the low 16 bits).
        Public Function WriteTag(t As Tag) As Integer
            SyncLock busy
                linkCode = 0
                Dim table, start, bit, code As Integer
                Try
                    Dim values() As Object = If(TypeOf t.Value Is Array, DirectCast(t.Value, Array).Cast(Of Object)().ToArray(), New Object() {t.Value})
                    If Not Parse(t.Name, table, start, bit) OrElse table = 1 OrElse table = 3 Then
                        code = ERROR_CODES.BAD_TAG
                    ElseIf table = 0 Then
                        code = WriteBits(start, values.Select(Function(v) CBool(v)).ToArray())
                    ElseIf bit > 0 Then
                        ' one bit of a register: read the register, change the bit, write it back
                        Dim word() As Integer = ReadRange(4, start, 1, code)
                        If word IsNot Nothing Then
                            Dim mask As Integer = 1 << (bit - 1)
                            code = WriteWords(start, {If(CBool(values(0)), word(0) Or mask, word(0) And Not mask)})
                        End If
                    Else
                        Dim words As New List(Of Integer)
                        For Each v As Object In values
                            words.AddRange(Encode(t.DataType, v))
                        Next
                        code = WriteWords(start, words.ToArray())
                    End If
                Catch ex As Exception
                    code = ERROR_CODES.BAD_TAG
                End Try
                t.ErrorCode = code
                Return code
            End SyncLock
        End Function

        Private Shared Function Parse(name As String, ByRef table As Integer, ByRef address As Integer, ByRef bit As Integer) As Boolean
            Dim parts() As String = If(name, "").Trim().Split("."c)
            bit = 0
            If parts.Length > 2 OrElse parts(0).Length < 2 OrElse Not parts(0).All(AddressOf Char.IsDigit) Then Return False
            If parts.Length = 2 AndAlso Not (Integer.TryParse(parts(1), bit) AndAlso bit >= 1 AndAlso bit <= 16) Then Return False
            table = AscW(parts(0)(0)) - AscW("0"c)
            If Not Integer.TryParse(parts(0).Substring(1), address) Then Return False
            address -= 1
            Return (table = 0 OrElse table = 1 OrElse table = 3 OrElse table = 4) AndAlso address >= 0 AndAlso address <= 65535 AndAlso (bit = 0 OrElse table >= 3)
        End Function

        Private Shared Function IsWide(type As Tag.ATOMIC) As Boolean
            Return type >= Tag.ATOMIC.FLOAT32 AndAlso type <= Tag.ATOMIC.Reg_64bit_float
        End Function

        Private Shared Function Limit(value As Integer, most As Integer) As Integer
            Return If(value > 0 AndAlso value < most, value, most)
        End Function

        ' Reads the tags in as few requests as the block limit allows: sorted by table and address,
        ' a block grows while its span (gaps included) stays within MaxBlockRead.
        Private Function ReadTags(tags() As Tag) As Integer
            Dim items As New List(Of Item)
            For Each t As Tag In tags
                Dim it As New Item With {.Tag = t}
                If Parse(t.Name, it.Table, it.Start, it.Bit) Then
                    it.Count = Math.Max(t.Length, 1) * If(it.Bit = 0 AndAlso it.Table >= 3 AndAlso IsWide(t.DataType), 2, 1)
                    items.Add(it)
                Else
                    t.ErrorCode = ERROR_CODES.BAD_TAG
                    t.QualityCode = 0
                End If
            Next
            items.Sort(Function(a, b) If(a.Table <> b.Table, a.Table.CompareTo(b.Table), a.Start.CompareTo(b.Start)))
            Dim max As Integer = Limit(MaxBlockRead, 125)
            Dim block As New List(Of Item)
            Dim blockEnd As Integer = 0
            For Each it As Item In items
                If block.Count > 0 AndAlso (it.Table <> block(0).Table OrElse Math.Max(blockEnd, it.Start + it.Count) - block(0).Start > max) Then
                    ReadBlock(block)
                    block = New List(Of Item)
                    blockEnd = 0
                End If
                block.Add(it)
                blockEnd = Math.Max(blockEnd, it.Start + it.Count)
            Next
            If block.Count > 0 Then ReadBlock(block)
            For Each t As Tag In tags
                If t.ErrorCode <> 0 Then Return t.ErrorCode
            Next
            Return 0
        End Function

        ' A block the drive refuses is read again tag by tag, so one bad address does not fail the others.
        ' A failed tag keeps its last Value.
        Private Sub ReadBlock(block As List(Of Item))
            Dim start As Integer = block(0).Start
            Dim code As Integer
            Dim data() As Integer = ReadRange(block(0).Table, start, block.Max(Function(x) x.Start + x.Count) - start, code)
            For Each it As Item In block
                If data IsNot Nothing Then
                    Decode(it, data, it.Start - start)
                ElseIf block.Count > 1 AndAlso linkCode = 0 Then
                    ReadBlock(New List(Of Item) From {it})
                Else
                    it.Tag.ErrorCode = code
                    it.Tag.QualityCode = 0
                End If
            Next
        End Sub

        Private Sub Decode(it As Item, data() As Integer, offset As Integer)
            Dim n As Integer = Math.Max(it.Tag.Length, 1)
            Dim width As Integer = it.Count \ n
            Dim values As Array = Nothing
            For k As Integer = 0 To n - 1
                Dim v As Object = Element(it, data, offset + k * width)
                If values Is Nothing Then values = Array.CreateInstance(v.GetType(), n)
                values.SetValue(v, k)
            Next
            it.Tag.NetType = values.GetType().GetElementType()
            it.Tag.Value = If(it.Tag.Length > 1, values, values.GetValue(0))
            it.Tag.ErrorCode = 0
            it.Tag.QualityCode = 192
        End Sub

        Private Function Element(it As Item, d() As Integer, p As Integer) As Object
            If it.Table < 3 Then Return d(p) <> 0
            If it.Bit > 0 Then Return ((d(p) >> (it.Bit - 1)) And 1) = 1
            Select Case it.Tag.DataType
                Case Tag.ATOMIC.HOLDING_REGISTER_16_BIT_SIGNED, Tag.ATOMIC.REAL, Tag.ATOMIC.INT16
                    Return CShort(If(d(p) > 32767, d(p) - 65536, d(p)))
                Case Tag.ATOMIC.FLOAT32 To Tag.ATOMIC.Reg_64bit_float
                    Dim hi As Integer = If(SwapWords, d(p + 1), d(p)), lo As Integer = If(SwapWords, d(p), d(p + 1))
                    Dim raw() As Byte = BitConverter.GetBytes(CUInt(hi) << 16 Or CUInt(lo))
                    Select Case it.Tag.DataType
                        Case Tag.ATOMIC.tpuint
                            Return BitConverter.ToUInt32(raw, 0)
                        Case Tag.ATOMIC.REF
                            Return BitConverter.ToInt32(raw, 0)
                        Case Else
                            Return BitConverter.ToSingle(raw, 0)
                    End Select
                Case Else
                    Return CUShort(d(p))
            End Select
        End Function

        ' Register words of one value for writing
        Private Function Encode(type As Tag.ATOMIC, v As Object) As Integer()
            Dim d As Double = If(TypeOf v Is Boolean, If(CBool(v), 1, 0), CDbl(v))
            If Not IsWide(type) Then Return {CInt(CLng(d) And &HFFFFL)}
            Dim u As Long = If(type = Tag.ATOMIC.FLOAT32 OrElse type = Tag.ATOMIC.Reg_64bit_float, BitConverter.ToUInt32(BitConverter.GetBytes(CSng(d)), 0), CLng(d) And &HFFFFFFFFL)
            Dim hi As Integer = CInt(u >> 16), lo As Integer = CInt(u And &HFFFFL)
            Return If(SwapWords, {lo, hi}, {hi, lo})
        End Function

        ' Registers (0..65535) or bits (0/1) from start, in requests of at most MaxBlockRead; Nothing and code on failure
        Private Function ReadRange(table As Integer, start As Integer, count As Integer, ByRef code As Integer) As Integer()
            Dim data(count - 1) As Integer
            Dim fc As Byte = If(table = 4, 3, If(table = 3, 4, table + 1))
            Dim max As Integer = Limit(MaxBlockRead, 125)
            For done As Integer = 0 To count - 1 Step max
                Dim n As Integer = Math.Min(max, count - done)
                Dim r() As Byte = Transact(Pdu(fc, start + done, n), code)
                If r Is Nothing Then Return Nothing
                If r(1) <> If(table < 3, (n + 7) \ 8, 2 * n) OrElse r.Length <> 2 + r(1) Then
                    code = ERROR_CODES.BAD_RESPONSE
                    Return Nothing
                End If
                For k As Integer = 0 To n - 1
                    data(done + k) = If(table < 3, (r(2 + k \ 8) >> (k Mod 8)) And 1, CInt(r(2 + 2 * k)) << 8 Or r(3 + 2 * k))
                Next
            Next
            Return data
        End Function

        Private Function WriteWords(start As Integer, words() As Integer) As Integer
            Dim code As Integer
            If words.Length = 1 Then
                Transact(Pdu(6, start, words(0)), code)
                Return code
            End If
            Dim max As Integer = Limit(MaxBlockWrite, 123)
            For done As Integer = 0 To words.Length - 1 Step max
                Dim n As Integer = Math.Min(max, words.Length - done)
                Dim data(2 * n) As Byte
                data(0) = 2 * n
                For k As Integer = 0 To n - 1
                    data(1 + 2 * k) = words(done + k) >> 8
                    data(2 + 2 * k) = words(done + k) And &HFF
                Next
                If Transact(Pdu(16, start + done, n, data), code) Is Nothing Then Return code
            Next
            Return 0
        End Function

        Private Function WriteBits(start As Integer, bits() As Boolean) As Integer
            Dim code As Integer
            If bits.Length = 1 Then
                Transact(Pdu(5, start, If(bits(0), &HFF00, 0)), code)
                Return code
            End If
            Dim data(1 + (bits.Length - 1) \ 8) As Byte
            data(0) = data.Length - 1
            For k As Integer = 0 To bits.Length - 1
                If bits(k) Then data(1 + k \ 8) = data(1 + k \ 8) Or (1 << (k Mod 8))
            Next
            Transact(Pdu(15, start, bits.Length, data), code)
            Return code
        End Function

        Private Shared Function Pdu(fc As Byte, address As Integer, n As Integer, Optional data() As Byte = Nothing) As Byte()
            Dim head() As Byte = {fc, CByte(address >> 8 And &HFF), CByte(address And &HFF), CByte(n >> 8 And &HFF), CByte(n And &HFF)}
            Return If(data Is Nothing, head, head.Concat(data).ToArray())
        End Function

        ' Sends one request and returns the answer's PDU, or Nothing with code set. Opens the link when it is closed.
        Private Function Transact(request() As Byte, ByRef code As Integer) As Byte()
            code = linkCode
            If code <> 0 Then Return Nothing
            Dim answer() As Byte = Nothing
            Try
                If Not IsConnected Then Open()
                answer = If(client IsNot Nothing, TcpExchange(request), RtuExchange(request))
            Catch ex As InvalidDataException
                code = ERROR_CODES.BAD_RESPONSE
            Catch ex As Exception When TypeOf ex Is TimeoutException OrElse (TypeOf ex.InnerException Is SocketException AndAlso
                    {SocketError.TimedOut, SocketError.WouldBlock}.Contains(DirectCast(ex.InnerException, SocketException).SocketErrorCode))
                ' (Mono reports a socket receive timeout as WouldBlock)
                code = ERROR_CODES.TIMEOUT
                linkCode = code
            Catch ex As Exception
                code = ERROR_CODES.NOT_CONNECTED
                linkCode = code
            End Try
            If code <> 0 Then
                ' A TCP stream may now be out of step with its answers: start it afresh.
                If client IsNot Nothing OrElse code = ERROR_CODES.NOT_CONNECTED Then Close()
                Return Nothing
            End If
            If answer(0) = (request(0) Or &H80) Then
                code = If(answer(1) > 0, answer(1), ERROR_CODES.BAD_RESPONSE)
            ElseIf answer(0) <> request(0) Then
                code = ERROR_CODES.BAD_RESPONSE
            End If
            Return If(code = 0, answer, Nothing)
        End Function

        Private Function TcpExchange(request() As Byte) As Byte()
            transaction = (transaction + 1) And &HFFFF
            Dim frame(6 + request.Length) As Byte
            frame(0) = transaction >> 8
            frame(1) = transaction And &HFF
            frame(4) = (request.Length + 1) >> 8
            frame(5) = (request.Length + 1) And &HFF
            frame(6) = Path And &HFF
            request.CopyTo(frame, 7)
            stream.Write(frame, 0, frame.Length)
            Dim head() As Byte = ReadExact(7)
            Dim length As Integer = CInt(head(4)) << 8 Or head(5)
            If head(0) <> frame(0) OrElse head(1) <> frame(1) OrElse head(2) <> 0 OrElse head(3) <> 0 OrElse head(6) <> frame(6) OrElse length < 3 OrElse length > 254 Then
                Throw New InvalidDataException("bad MBAP header")
            End If
            Return ReadExact(length - 1)
        End Function

        Private Function RtuExchange(request() As Byte) As Byte()
            Dim frame(request.Length + 2) As Byte
            frame(0) = Path And &HFF
            request.CopyTo(frame, 1)
            Dim crc As Integer = Crc16(frame, frame.Length - 2)
            frame(frame.Length - 2) = crc And &HFF
            frame(frame.Length - 1) = crc >> 8
            ' What is waiting answers an earlier request (a late answer): it is dropped before this one.
            If serial IsNot Nothing Then
                serial.DiscardInBuffer()
            Else
                Do While tty.Read(New Byte(255) {}, 0, 256) > 0
                Loop
            End If
            If serial IsNot Nothing Then
                serial.Write(frame, 0, frame.Length)
            Else
                ttyOut.Write(frame, 0, frame.Length)
                ttyOut.Flush()
            End If
            Dim answer As New List(Of Byte)(ReadExact(2))
            If (answer(1) And &H80) <> 0 Then
                answer.AddRange(ReadExact(3))
            ElseIf answer(1) <= 4 Then
                answer.AddRange(ReadExact(1))
                answer.AddRange(ReadExact(answer(2) + 2))
            Else
                answer.AddRange(ReadExact(6))
            End If
            Dim n As Integer = answer.Count
            If answer(0) <> frame(0) OrElse Crc16(answer.ToArray(), n - 2) <> (answer(n - 2) Or CInt(answer(n - 1)) << 8) Then
                Throw New InvalidDataException("bad RTU frame")
            End If
            Return answer.GetRange(1, n - 3).ToArray()
        End Function

        Private Shared Function Crc16(b() As Byte, n As Integer) As Integer
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To n - 1
                crc = crc Xor b(i)
                For k As Integer = 1 To 8
                    crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
                Next
            Next
            Return crc
        End Function

        Private Function ReadExact(n As Integer) As Byte()
            Dim buffer(n - 1) As Byte
            Dim got As Integer = 0
            Dim watch As Stopwatch = Stopwatch.StartNew()
            Do While got < n
                Dim r As Integer
                If client IsNot Nothing Then
                    r = stream.Read(buffer, got, n - got)
                ElseIf serial IsNot Nothing Then
                    r = serial.Read(buffer, got, n - got)
                Else
                    ' a tty read gives 0 after 0.1 s without data
                    r = tty.Read(buffer, got, n - got)
                    If r = 0 AndAlso watch.ElapsedMilliseconds < waitMs Then Continue Do
                    If r = 0 Then Throw New TimeoutException("no answer")
                End If
                If r <= 0 Then Throw New IOException("link closed")
                got += r
            Loop
            Return buffer
        End Function

        Private Sub Open()
            Close()
            waitMs = If(Timeout > 0, Timeout, If(Transport.Timeout > 0, Transport.Timeout, 1000))
            If Transport.Driver = CommDriver.DRIVERTYPE.TCP Then
                Dim c As New TcpClient()
                Try
                    If Not c.ConnectAsync(Transport.IPAddress, If(String.IsNullOrEmpty(Transport.IPPort), 502, CInt(Transport.IPPort))).Wait(waitMs) Then
                        Throw New TimeoutException("no answer from " & Transport.IPAddress)
                    End If
                Catch
                    c.Close()
                    Throw
                End Try
                c.NoDelay = True
                c.ReceiveTimeout = waitMs
                c.SendTimeout = waitMs
                stream = c.GetStream()
                client = c
            ElseIf Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Dim s As New Ports.SerialPort(Transport.PortName, CInt(Transport.BaudRate), CType(CInt(Transport.Parity), Ports.Parity), CInt(Transport.DataBits), CType(CInt(Transport.StopBits), Ports.StopBits))
                s.ReadTimeout = waitMs
                s.WriteTimeout = waitMs
                s.Open()
                serial = s
            Else
                ' Mono's SerialPort sets modem lines by an ioctl that a pty (e.g. socat's) lacks, so on Unix the
                ' tty is set up by stty and used as a file; with "min 0 time 1" a read waits at most 0.1 s.
                ' stty's complaint is not fatal: a pty takes the rest but keeps 8 data bits and no parity.
                Dim parity() As String = {"-parenb", "parenb parodd", "parenb -parodd"}
                Dim args As String = String.Format("-F ""{0}"" {1} cs{2} {3} {4} raw -echo clocal -crtscts min 0 time 1", Transport.PortName,
                    CInt(Transport.BaudRate), CInt(Transport.DataBits), parity(Transport.Parity), If(Transport.StopBits = CommDriver.STOP_BITS.TWO_BITS, "cstopb", "-cstopb"))
                Using p As Process = Process.Start(New ProcessStartInfo("stty", args) With {.UseShellExecute = False, .RedirectStandardError = True})
                    p.StandardError.ReadToEnd()
                    p.WaitForExit()
                End Using
                Dim reader As New FileStream(Transport.PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ttyOut = New FileStream(Transport.PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
                tty = reader
            End If
        End Sub

        ' Never throws.
        Private Sub Close()
            Try
                If client IsNot Nothing Then client.Close()
                If serial IsNot Nothing Then serial.Close()
                If tty IsNot Nothing Then tty.Close()
                If ttyOut IsNot Nothing Then ttyOut.Close()
            Catch ex As Exception
            End Try
            client = Nothing
            stream = Nothing
            serial = Nothing
            tty = Nothing
            ttyOut = Nothing
        End Sub

    End Class

End Namespace
