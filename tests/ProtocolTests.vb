Imports System.Net
Imports System.Net.Sockets

' The Modbus rules the connection jobs rest on: the CRC, the replies MDINGN.ModbusRead/ModbusWrite refuse, a gauge
' that does not answer, and each data type written and read back through the gauge stand-in.
Public Class ProtocolTests

    ' A peer on the program's TCP link that answers every request with the same bytes, or (Nothing) not at all; with a
    ' split, the bytes from there on follow half a second later, as a slow link delivers them.
    Private Class Peer
        Implements IDisposable
        ''' <summary>
        ''' Set from the listener's endpoint after Start, because binding to port 0 lets the system
        ''' pick a free loopback port.
        ''' </summary>
        Public ReadOnly Port As Integer
        ''' <summary>
        ''' Incremented with Interlocked on the accept thread and read by the test thread; each Read
        ''' that returns bytes counts as one request.
        ''' </summary>
        Public Requests As Integer
        Private ReadOnly l As New TcpListener(IPAddress.Loopback, 0)

        ''' <summary>
        ''' Listens at once, so Port is valid before the constructor returns.
        ''' </summary>
        Public Sub New(ByVal reply() As Byte, Optional ByVal split As Integer = 0)
            l.Start()
            Port = CType(l.LocalEndpoint, IPEndPoint).Port
            ' The background thread serves one connection at a time. When the client closes, Read
            ' returns 0 and the loop goes back to accepting. When Dispose stops the listener, the
            ' blocked call throws and the empty Catch ends the thread.
            Dim t As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Using c As TcpClient = l.AcceptTcpClient()
                                                          Dim b(255) As Byte
                                                          Do While c.GetStream().Read(b, 0, b.Length) > 0
                                                              Threading.Interlocked.Increment(Requests)
                                                              ' Continue Do applies to the inner Do While, so a
                                                              ' silent peer keeps reading and counting requests
                                                              ' without answering.
                                                              If reply Is Nothing Then Continue Do
                                                              ' With split 3 and a 7-byte frame, bytes 0–2 go
                                                              ' first and bytes 3–6 follow after the sleep.
                                                              c.GetStream().Write(reply, 0, If(split > 0, split, reply.Length))
                                                              If split = 0 Then Continue Do
                                                              Threading.Thread.Sleep(500)
                                                              c.GetStream().Write(reply, split, reply.Length - split)
                                                          Loop
                                                      End Using
                                                  Loop
                                              Catch
                                              End Try
                                          End Sub) With {.IsBackground = True}
            t.Start()
        End Sub

        ''' <summary>
        ''' Stopping the listener makes AcceptTcpClient throw, which ends the serving thread.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            l.Stop()
        End Sub
    End Class

    ' Runs act on a TCP link to 127.0.0.1:port, set up as PC Setup's Connect leaves it, and closes the link after.
    Private Sub Through(ByVal port As Integer, ByVal act As Action)
        ' Disconnect closes a link left open through PC Setup, and CloseLink drops one left by an
        ' earlier Through, so each act starts on a fresh connection to this port.
        Disconnect()
        CloseLink()
        ' Saved and restored in Finally because the silence test lowers it, and later tests need
        ' the usual timeout.
        Dim timeout As Integer = gTimeoutsec
        gConnectType = Ethernet
        gIPAddress = "127.000.000.001"
        gIPPort = port
        gCommPortOpen = True
        Try
            act()
        Finally
            CloseLink()
            gTimeoutsec = timeout
        End Try
    End Sub

    ''' <summary>
    ''' Sets gTcpIPDisconneted before calling EthernetConnect. A NullReferenceException from that
    ''' call is swallowed, so gCommPortOpen is still cleared.
    ''' </summary>
    Private Sub CloseLink()
        gTcpIPDisconneted = True
        Try
            Main.EthernetConnect()
        Catch ex As NullReferenceException
        End Try
        gCommPortOpen = False
    End Sub

    ''' <summary>
    ''' Appends the four CRC hex digits to the frame text before converting it to bytes. For
    ''' example, "0103020005" becomes seven bytes on the wire.
    ''' </summary>
    Private Function Frame(ByVal hex As String) As Byte()
        Return HexToByte(hex & fnCrcCheck(hex, hex.Length))
    End Function

    <Fact>
    Public Sub CrcOfKnownFramesComesLowByteFirst()
        ' The CRC text comes low byte first. For "010400C80001", B0 is sent before 34.
        Assert.Equal("B034", fnCrcCheck("010400C80001", 12))
        Assert.Equal("C5CD", fnCrcCheck("01030000000A", 12))
        Assert.Equal("78F0", fnCrcCheck("0104020001", 10))
    End Sub

    <Fact>
    Public Sub ExceptionRepliesGiveTheirCodesText()
        ' Indexed by code - 1. The last text belongs to code 9.
        Dim texts() As String = {"Illegal Function", "Illegal Data Address", "Illegal Data Value", "Data Cannot Be Written", "Timeout",
                                 "Slave Device Busy", "Negative Acknowlege", "Memory Parity Error", "High Bit of 2nd Byte set to on ... Error "}
        For code As Integer = 1 To 9
            ' 01 is the address and 83 is function 3 with its high bit set, which is how Modbus
            ' marks an exception, followed by the code.
            Using p As New Peer(Frame("0183" & code.ToString("X2")))
                Through(p.Port, Sub() Assert.False(ReadBack(1, 1, 3, 6)))
            End Using
            ' Codes 1 to 8 come back as their own number, and code 9 comes back as 98.
            Assert.Equal({CStr(If(code < 9, code, 98)), texts(code - 1)}, {CStr(gErrCode), gErrDesc})
        Next
    End Sub

    <Fact>
    Public Sub WrongCrcAndSilenceEndInTheProgramsErrors()
        ' A read reply whose two CRC bytes are zero. The same holds for the write reply at the
        ' next peer.
        Using p As New Peer({1, 3, 2, 0, 5, 0, 0})
            Through(p.Port, Sub() Assert.False(ReadBack(1, 1, 3, 6)))
        End Using
        Assert.Equal({"99", "CRC Error"}, {CStr(gErrCode), gErrDesc})
        Using p As New Peer({1, 16, 0, 0, 0, 1, 0, 0})
            Through(p.Port, Sub() Assert.False(Main.ModbusWrite(1, 1, 16, 2, 0)))
        End Using
        Assert.Equal({"99", "CRC Error"}, {CStr(gErrCode), gErrDesc})

        ' A peer that never answers. With gTimeoutsec 1, the read fails only after at least 2.5 s
        ' and exactly three requests, so the program retries three times in all.
        Using p As New Peer(Nothing)
            Through(p.Port, Sub()
                                gTimeoutsec = 1
                                Dim t0 As Date = Now
                                Assert.False(ReadBack(1, 1, 3, 6))
                                Assert.InRange((Now - t0).TotalSeconds, 2.5, 15)
                                Assert.Equal(3, p.Requests)
                                ' With the port marked closed, ReadBack fails without sending
                                ' anything, so the count stays at 3.
                                gCommPortOpen = False
                                Assert.False(ReadBack(1, 1, 3, 6))
                                Assert.Equal(3, p.Requests)
                            End Sub)
        End Using
    End Sub

    ' A reply that reaches the TCP link in two parts is read whole.
    <Fact>
    Public Sub AReplyInTwoPartsIsReadWhole()
        Using p As New Peer(Frame("0103020005"), 3)
            Through(p.Port, Sub() Assert.True(ReadBack(1, 1, 3, 6)))
            ' Type 6 places the value in the unsigned array.
            Assert.Equal(5UI, gUIntValStruc.IntVal(0))
        End Using
    End Sub

    <Fact>
    Public Sub EachDataTypeIsWrittenAndReadBackThroughTheStandIn()
        Using g As New Gauge("H 0 0")
            Through(g.Port, Sub()
                                gApp = 1
                                gRealValStruc.RealVal(0) = 1.5F : gRealValStruc.RealVal(1) = -2.25F
                                ' Type 0 writes floats. The two values take four registers, 101 to
                                ' 104, as the raw read of four words after them shows.
                                Assert.True(Main.ModbusWrite(101, 2, 16, 0, 0))
                                gIntValStruc.IntVal(0) = -2 : gIntValStruc.IntVal(1) = 32767
                                Assert.True(Main.ModbusWrite(111, 2, 16, 2, 0))
                                gUIntValStruc.IntVal(0) = 65535 : gUIntValStruc.IntVal(1) = 1
                                Assert.True(Main.ModbusWrite(121, 2, 16, 6, 0))
                                gLongValStruc.LongVal(0) = -100000 : gLongValStruc.LongVal(1) = 123456789
                                Assert.True(Main.ModbusWrite(131, 2, 16, 3, 0))
                                gUnsignLongValStruc.LongVal(0) = 4000000000UL : gUnsignLongValStruc.LongVal(1) = 7
                                Assert.True(Main.ModbusWrite(141, 2, 16, 4, 0))

                                ' On the wire: a float goes low word first, a 32-bit integer high word first.
                                Assert.True(ReadBack(101, 4, 3, 6))
                                ' 1.5 is 0x3FC00000, so it goes out as 0 then 3FC0. -2.25 is
                                ' 0xC0100000, so it goes out as 0 then C010.
                                Assert.Equal({0UI, &H3FC0UI, 0UI, &HC010UI}, gUIntValStruc.IntVal.Take(4))
                                Assert.True(ReadBack(131, 4, 3, 6))
                                ' -100000 is 0xFFFE7960 and 123456789 is 0x075BCD15, each sent
                                ' high word first.
                                Assert.Equal({&HFFFEUI, &H7960UI, &H75BUI, &HCD15UI}, gUIntValStruc.IntVal.Take(4))

                                ' Each array is cleared before its read, so a match proves the
                                ' value came from the gauge and not from the earlier write.
                                Array.Clear(gRealValStruc.RealVal, 0, 2)
                                Assert.True(ReadBack(101, 2, 3, 0))
                                Assert.Equal({1.5F, -2.25F}, gRealValStruc.RealVal.Take(2))
                                Array.Clear(gIntValStruc.IntVal, 0, 2)
                                Assert.True(ReadBack(111, 2, 3, 2))
                                Assert.Equal({-2, 32767}, gIntValStruc.IntVal.Take(2))
                                Array.Clear(gUIntValStruc.IntVal, 0, 2)
                                Assert.True(ReadBack(121, 2, 3, 6))
                                Assert.Equal({65535UI, 1UI}, gUIntValStruc.IntVal.Take(2))
                                Array.Clear(gLongValStruc.LongVal, 0, 2)
                                Assert.True(ReadBack(131, 2, 3, 3))
                                Assert.Equal({-100000L, 123456789L}, gLongValStruc.LongVal.Take(2))
                                Array.Clear(gUnsignLongValStruc.LongVal, 0, 2)
                                Assert.True(ReadBack(141, 2, 3, 4))
                                Assert.Equal({4000000000UL, 7UL}, gUnsignLongValStruc.LongVal.Take(2))
                            End Sub)
        End Using
    End Sub

End Class
