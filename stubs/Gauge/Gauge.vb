' Gauge.vb: a plain stand-in for the industrial gauge (a device on the other end of the line, not a rebuild).
' It keeps two tables of 16-bit registers, holding (FC03 read, FC16 write) and input (FC04 read), keyed by the
' 0-based wire address 0..65535. Reads return what is stored (0 where nothing is), writes store.
' It answers Modbus RTU frames (any unit id; the reply carries the request's id; frames with a wrong CRC are
' ignored) and the flash bootloader frames `AA FF <len> 00 <cmd> <addr32> [data] <crc>` that frmFlash sends.
' Transports: raw RTU over TCP on 127.0.0.1 (no MBAP header) and a serial line (a pty path opened as a file).
'
' Usage: mono Gauge.exe [--regs FILE] [--port N] [--serial PATH] [--log] [--flashdump FILE] [--password N]
'   --port N         TCP port on 127.0.0.1 (default 5002; 0 = no TCP)
'   --serial PATH    also serve this serial line, e.g. the gauge.tty end of
'                    socat -d pty,raw,echo=0,link=/dev/ttyUSB9 pty,raw,echo=0,link=gauge.tty
'   --log            one line per frame on stdout (request -> reply)
'   --flashdump FILE each flash data frame appends "AAAAAAAA <hex data>" (erase empties the file)
'   --password N     writing N to the password register (index 227, wire 226) sets the password level
'                    (input index 201, wire 200) to 3, ENGINEERS
'
' Register file (--regs), one entry a line, '#' starts a comment:
'   <H|I> <addr> [type] <value> [<value> ...]
'   H = holding register, I = input register.
'   addr = the 0-based WIRE address (decimal, or 0x hex). Written as @n it is the program's 1-based index n of
'          the application-1 block (wire n-1); for block gApp the program uses wire = n - 1 + 4000*(gApp-1).
'   type = u16 (default) or i16: one register per value; u32, i32, f32: two registers per value, u32/i32
'          high word first, f32 low word first (the gauge's float order, as the program's SwapRxBytes reads
'          it). Each register is big-endian on the wire. Several values fill consecutive registers.
'   Values: decimal, negative or 0x hex integers; f32 takes a decimal number (1.5, -2e3).
'   Examples:  H 2030 0        I @161 15        H 4456 f32 1.5        I 4154 u32 12345
Public Module Program
    ReadOnly Holding(65535) As UShort
    ReadOnly InputRegs(65535) As UShort
    ReadOnly Gate As New Object
    Dim LogFrames As Boolean
    Dim FlashDump As String
    Dim Password As Integer = -1
    Dim FlashFrames As Integer, FlashBytes As Integer

    Function Main(ByVal args() As String) As Integer
        Dim port As Integer = 5002, serial As String = Nothing
        Try
            Dim i As Integer = 0
            While i < args.Length
                Select Case args(i)
                    Case "--regs" : i += 1 : LoadRegs(args(i))
                    Case "--port" : i += 1 : port = CInt(args(i))
                    Case "--serial" : i += 1 : serial = args(i)
                    Case "--flashdump" : i += 1 : FlashDump = args(i)
                    Case "--log" : LogFrames = True
                    Case "--password" : i += 1 : Password = CInt(args(i))
                    Case Else : Throw New ArgumentException("unknown argument " & args(i))
                End Select
                i += 1
            End While
        Catch ex As Exception
            Console.Error.WriteLine("Gauge: " & ex.Message)
            Console.Error.WriteLine("usage: mono Gauge.exe [--regs FILE] [--port N] [--serial PATH] [--log] [--flashdump FILE] [--password N]")
            Return 2
        End Try
        If serial IsNot Nothing Then
            Dim t As New Threading.Thread(Sub() ServeSerial(serial))
            t.IsBackground = True
            t.Start()
        End If
        If port = 0 Then
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End If
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Gauge: listening on 127.0.0.1:" & port)
        Do
            Dim client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub()
                                              Using client
                                                  Dim ns As Net.Sockets.NetworkStream = client.GetStream()
                                                  Session(ns, ns, "tcp")
                                              End Using
                                          End Sub)
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    Sub LoadRegs(ByVal path As String)
        Dim n As Integer = 0
        For Each raw As String In File.ReadAllLines(path)
            n += 1
            Dim line As String = raw
            If line.IndexOf("#"c) >= 0 Then line = line.Substring(0, line.IndexOf("#"c))
            Dim f() As String = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length = 0 Then Continue For
            Try
                Dim table() As UShort = If(f(0).ToUpper() = "H", Holding, If(f(0).ToUpper() = "I", InputRegs, Nothing))
                If table Is Nothing Then Throw New FormatException("H or I expected")
                Dim a As Integer = If(f(1).StartsWith("@"), CInt(ParseInt(f(1).Substring(1))) - 1, CInt(ParseInt(f(1))))
                Dim type As String = "u16", k As Integer = 2
                If Array.IndexOf(New String() {"u16", "i16", "u32", "i32", "f32"}, f(2).ToLower()) >= 0 Then type = f(2).ToLower() : k = 3
                If k >= f.Length Then Throw New FormatException("no value")
                For j As Integer = k To f.Length - 1
                    Dim v As Long
                    If type = "f32" Then
                        v = BitConverter.ToUInt32(BitConverter.GetBytes(Single.Parse(f(j), Globalization.CultureInfo.InvariantCulture)), 0)
                    Else
                        v = ParseInt(f(j))
                    End If
                    If type.EndsWith("16") Then
                        table(a) = CUShort(v And &HFFFF) : a += 1
                    ElseIf type = "f32" Then
                        table(a) = CUShort(v And &HFFFF) : table(a + 1) = CUShort((v >> 16) And &HFFFF) : a += 2
                    Else
                        table(a) = CUShort((v >> 16) And &HFFFF) : table(a + 1) = CUShort(v And &HFFFF) : a += 2
                    End If
                Next
            Catch ex As Exception
                Throw New FormatException(path & " line " & n & ": " & raw.Trim() & " (" & ex.Message & ")")
            End Try
        Next
    End Sub

    Function ParseInt(ByVal s As String) As Long
        If s.ToLower().StartsWith("0x") Then Return Convert.ToInt64(s.Substring(2), 16)
        Return Long.Parse(s, Globalization.CultureInfo.InvariantCulture)
    End Function

    ' The serial line: the pty path is opened as two files (one reads, one writes). When the other end goes
    ' away (socat stopped) it is opened again as soon as the path is back.
    Sub ServeSerial(ByVal path As String)
        Dim said As Boolean = False
        Do
            Try
                Using rd As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1),
                      wr As New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                    Console.WriteLine("Gauge: serving serial line " & path)
                    said = False
                    Session(rd, wr, "serial")
                End Using
            Catch ex As Exception
                If Not said Then Console.WriteLine("Gauge: serial line " & path & ": " & ex.Message & " (retrying)")
                said = True
            End Try
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    ' One connection: a reader thread queues what arrives; complete frames are answered at once. RTU has no
    ' length field, so the length comes from the FC (or the flash header); bytes that make no complete frame
    ' are taken as one frame after 200 ms of silence (the RTU frame gap) and then answered or dropped.
    Sub Session(ByVal src As Stream, ByVal dst As Stream, ByVal name As String)
        Dim q As New Collections.Concurrent.BlockingCollection(Of Byte())
        Dim rt As New Threading.Thread(Sub()
                                           Dim b(4095) As Byte
                                           Try
                                               Do
                                                   Dim n As Integer = src.Read(b, 0, b.Length)
                                                   If n <= 0 Then Exit Do
                                                   Dim c(n - 1) As Byte
                                                   Array.Copy(b, c, n)
                                                   q.Add(c)
                                               Loop
                                           Catch
                                           End Try
                                           q.CompleteAdding()
                                       End Sub)
        rt.IsBackground = True
        rt.Start()
        Dim buf As New List(Of Byte)
        Do
            Dim chunk() As Byte = Nothing
            Dim frames As New List(Of Byte())
            If q.TryTake(chunk, If(buf.Count > 0, 200, -1)) Then
                buf.AddRange(chunk)
                Do
                    Dim need As Integer = FrameLength(buf)
                    If need = 0 OrElse buf.Count < need Then Exit Do
                    frames.Add(buf.GetRange(0, need).ToArray())
                    buf.RemoveRange(0, need)
                Loop
            ElseIf q.IsCompleted Then
                Exit Do
            Else
                frames.Add(buf.ToArray())
                buf.Clear()
            End If
            For Each fr As Byte() In frames
                Dim reply() As Byte = Answer(fr, name)
                If reply IsNot Nothing Then
                    dst.Write(reply, 0, reply.Length)
                    dst.Flush()
                End If
            Next
        Loop
    End Sub

    ' Total length of the frame at the start of buf, or 0 while it cannot be known.
    Function FrameLength(ByVal buf As List(Of Byte)) As Integer
        If buf.Count < 2 Then Return 0
        If buf(0) = &HAA AndAlso buf(1) = &HFF Then Return If(buf.Count >= 3 AndAlso buf(2) >= 11, CInt(buf(2)), 0)
        Select Case buf(1)
            Case 3, 4 : Return 8
            Case 16 : Return If(buf.Count >= 7, 9 + buf(6), 0)
        End Select
        Return 0
    End Function

    Function Answer(ByVal f() As Byte, ByVal name As String) As Byte()
        Dim note As String = ""
        Dim reply() As Byte
        SyncLock Gate
            If f.Length >= 2 AndAlso f(0) = &HAA AndAlso f(1) = &HFF Then
                reply = Flash(f, note)
            Else
                reply = Modbus(f, note)
            End If
        End SyncLock
        If LogFrames Then
            Console.WriteLine(Now.ToString("HH:mm:ss.fff") & " " & name & " " & HexOf(f) & " -> " &
                              If(reply Is Nothing, "(none)", HexOf(reply)) & "  " & note)
        End If
        Return reply
    End Function

    Function Modbus(ByVal f() As Byte, ByRef note As String) As Byte()
        If f.Length < 4 OrElse Crc(f, f.Length - 2) <> (f(f.Length - 2) Or (CInt(f(f.Length - 1)) << 8)) Then
            note = "no answer (short frame or bad CRC)"
            Return Nothing
        End If
        Dim id As Byte = f(0), fc As Byte = f(1)
        If fc <> 3 AndAlso fc <> 4 AndAlso fc <> 16 Then note = "illegal function" : Return WithCrc(id, fc Or &H80, 1)
        If f.Length < 8 Then note = "short frame" : Return Nothing
        Dim a As Integer = (CInt(f(2)) << 8) Or f(3), qty As Integer = (CInt(f(4)) << 8) Or f(5)
        Dim table() As UShort = If(fc = 4, InputRegs, Holding)
        Dim kind As String = If(fc = 4, "I", "H")
        If qty < 1 OrElse qty > If(fc = 16, 123, 125) OrElse (fc = 16 AndAlso f(6) <> qty * 2) Then
            note = "illegal data value" : Return WithCrc(id, fc Or &H80, 3)
        End If
        If a + qty > 65536 Then note = "illegal address" : Return WithCrc(id, fc Or &H80, 2)
        If fc = 16 Then
            For i As Integer = 0 To qty - 1
                table(a + i) = CUShort((CInt(f(7 + 2 * i)) << 8) Or f(8 + 2 * i))
            Next
            note = "write H " & a & " x" & qty
            If Password >= 0 AndAlso a <= 226 AndAlso 226 < a + qty AndAlso Holding(226) = Password Then InputRegs(200) = 3
            Return WithCrc(f(0), f(1), f(2), f(3), f(4), f(5))
        End If
        Dim r As New List(Of Byte) From {id, fc, CByte(qty * 2)}
        For i As Integer = 0 To qty - 1
            r.Add(CByte(table(a + i) >> 8)) : r.Add(CByte(table(a + i) And &HFF))
        Next
        note = "read " & kind & " " & a & " x" & qty
        Return WithCrc(r.ToArray())
    End Function

    ' Bootloader frame: AA FF <len = whole frame> 00 <cmd> <addr32 BE> [data] <CRC lo, hi>. The reply is
    ' 11 bytes AA FF 0B 00 <status> <addr32> <CRC over bytes 0-8, lo, hi>; the status is the command
    ' echoed (high nibble 0 = OK) or an error code: F9 download (bad length/CRC), FB empty block, FF bad
    ' function. cmd 02 erase, 03 data (address FFFFFFFF = end of data), 04 run.
    Function Flash(ByVal f() As Byte, ByRef note As String) As Byte()
        Dim st As Byte
        Dim addr As UInteger = 0
        If f.Length >= 9 Then addr = (CUInt(f(5)) << 24) Or (CUInt(f(6)) << 16) Or (CUInt(f(7)) << 8) Or f(8)
        If f.Length < 11 OrElse f(2) <> f.Length OrElse Crc(f, f.Length - 2) <> (f(f.Length - 2) Or (CInt(f(f.Length - 1)) << 8)) Then
            st = &HF9 : note = "flash: bad length or CRC"
        Else
            Dim data As Integer = f.Length - 11
            Select Case f(4)
                Case 2
                    st = 2 : FlashFrames = 0 : FlashBytes = 0 : note = "flash: erase"
                    If FlashDump IsNot Nothing Then File.WriteAllText(FlashDump, "")
                Case 3
                    If addr = &HFFFFFFFFUI Then
                        st = 3 : note = "flash: end of data, " & FlashFrames & " data frames, " & FlashBytes & " bytes"
                    ElseIf data = 0 Then
                        st = &HFB : note = "flash: empty block"
                    Else
                        st = 3 : FlashFrames += 1 : FlashBytes += data
                        note = "flash: data " & addr.ToString("X8") & " " & data & " bytes"
                        If FlashDump IsNot Nothing Then
                            Dim d(data - 1) As Byte
                            Array.Copy(f, 9, d, 0, data)
                            File.AppendAllText(FlashDump, addr.ToString("X8") & " " & HexOf(d).Replace(" ", "") & vbLf)
                        End If
                    End If
                Case 4
                    st = 4 : note = "flash: run"
                Case Else
                    st = &HFF : note = "flash: bad function"
            End Select
        End If
        If Not LogFrames Then Console.WriteLine("Gauge: " & note)
        Return WithCrc(&HAA, &HFF, 11, 0, st, CByte(addr >> 24), CByte((addr >> 16) And &HFF), CByte((addr >> 8) And &HFF), CByte(addr And &HFF))
    End Function

    ' CRC-16/Modbus of the first n bytes.
    Function Crc(ByVal b() As Byte, ByVal n As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            c = c Xor b(i)
            For k As Integer = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

    ' The bytes with their CRC appended, low byte first.
    Function WithCrc(ByVal ParamArray b() As Byte) As Byte()
        Dim c As Integer = Crc(b, b.Length)
        Dim r(b.Length + 1) As Byte
        b.CopyTo(r, 0)
        r(b.Length) = CByte(c And &HFF) : r(b.Length + 1) = CByte(c >> 8)
        Return r
    End Function

    Function HexOf(ByVal b() As Byte) As String
        Return BitConverter.ToString(b).Replace("-", " ")
    End Function
End Module
