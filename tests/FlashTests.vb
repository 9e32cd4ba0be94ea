' Firmware flash (frmFlash): an S19 or Intel Hex file goes to the gauge's bootloader over the serial line at
' 57600, in frames AA FF <len> 00 <cmd> <addr32> [data] <CRC>, each answered with an 11-byte status frame.
' The line is a socat pty pair; the stand-in serves the far end and dumps each data frame it accepts.
' Mono's SerialPort.Open needs the modem-line shim (stubs/ptyshim) in LD_PRELOAD of this process.
Public Class FlashTests
    Implements IClassFixture(Of FlashTests.Line)

    Public Class Line
        Implements IDisposable
        Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' A /dev/ttyUSB name, so that the port list that Tools>Flash needs is never empty.
        Public ReadOnly Link As String = "/dev/ttyUSB" & Process.GetCurrentProcess().Id
        Public ReadOnly Dump As String = Path.Combine(Dir, "flash.txt")
        Private ReadOnly socat As Process
        Private ReadOnly g As Gauge
        Public Sub New()
            Directory.CreateDirectory(Dir)
            Dim far As String = Path.Combine(Dir, "gauge.tty")
            socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", Link, far)) With {.UseShellExecute = False})
            For i As Integer = 1 To 50
                If File.Exists(Link) AndAlso File.Exists(far) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            g = New Gauge("", "--serial " & far & " --flashdump " & Dump)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
            If Main.MySerialPort.IsOpen Then Main.MySerialPort.Close()
            g.Dispose()
            socat.Kill()
            File.Delete(Link)
            Directory.Delete(Dir, True)
        End Sub
    End Class

    Private ReadOnly pty As Line

    Public Sub New(ByVal l As Line)
        pty = l
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim"), "run with LD_PRELOAD=libptyshim.so (stubs/ptyshim)")
    End Sub

    ' Opens Tools>Flash, chooses the file with the radio button's dialog and starts the flash on the line.
    Private Function Flash(ByVal radio As String, ByVal name As String, ByVal text As String) As frmFlash
        Disconnect()
        Dim file As String = Path.Combine(pty.Dir, name)
        IO.File.WriteAllText(file, text)
        IO.File.Delete(pty.Dump)
        Main.tbFlash.PerformClick()
        Dim f As frmFlash = MyProject.Forms.frmFlash
        f.cboPCPort.Text = pty.Link
        Choosing(file, Sub() Click(If(radio = "S19", f.rbSelectS19, CType(f.rbSelectHex, RadioButton))))
        Assert.Equal(file, f.txtFileName.Text)
        f.chkProtocol.Checked = True
        f.btnStartFlash.PerformClick()
        Return f
    End Function

    ' The data frames the stand-in accepted, as "address data" lines.
    Private Function Frames() As String()
        Return If(File.Exists(pty.Dump), File.ReadAllLines(pty.Dump), New String() {})
    End Function

    ' An S-record line of type 3: count, 4-byte address, data and checksum.
    Private Shared Function S3(ByVal address As Integer, ByVal data As String) As String
        Dim body As String = (data.Length \ 2 + 5).ToString("X2") & address.ToString("X8") & data
        Return "S3" & body & Checksum(body, True)
    End Function

    ' An Intel Hex line: ":" count, 2-byte address, type, data, checksum.
    Private Shared Function IHex(ByVal address As Integer, ByVal type As Integer, ByVal data As String) As String
        Dim body As String = (data.Length \ 2).ToString("X2") & address.ToString("X4") & type.ToString("X2") & data
        Return ":" & body & Checksum(body, False)
    End Function

    Private Shared Function Checksum(ByVal hex As String, ByVal ones As Boolean) As String
        Dim sum As Integer = 0
        For i As Integer = 0 To hex.Length - 1 Step 2
            sum += Convert.ToInt32(hex.Substring(i, 2), 16)
        Next
        Return (If(ones, Not sum, -sum) And &HFF).ToString("X2")
    End Function

    Private Shared Function Bytes(ByVal first As Integer, ByVal n As Integer) As String
        Return String.Concat(Enumerable.Range(first, n).Select(Function(b) (b And &HFF).ToString("X2")))
    End Function

    ' n contiguous records of 16 bytes from address a; record k holds the byte values first + 16k onwards.
    Private Shared Function S3s(ByVal a As Integer, ByVal n As Integer, ByVal first As Integer) As IEnumerable(Of String)
        Return Enumerable.Range(0, n).Select(Function(k) S3(a + 16 * k, Bytes(first + 16 * k, 16)))
    End Function

    <Fact>
    Public Sub S19FileFlashesInBlocksAndTheLineGoesBackTo9600()
        ' 20 contiguous records (blocks of at most 8), a gap, 4 records, then the final region from the record
        ' whose address digits read 4000.
        Dim s19 As String = String.Join(vbLf, {"S00600004844521B"}.Concat(S3s(&H1000, 20, 0)).Concat(S3s(&H3000, 4, 320)).Concat(S3s(&H40000, 2, 384)).Concat({"S70500000000FA"}))
        Dim f As frmFlash = Flash("S19", "main.S19", s19)
        Assert.EndsWith("Flash Successful!!!" & vbCrLf, f.txtStatus.Text)
        Assert.Equal({"00001000 " & Bytes(0, 128), "00001080 " & Bytes(128, 128), "00001100 " & Bytes(256, 64), "00003000 " & Bytes(320, 64), "00040000 " & Bytes(384, 32)}, Frames())
        Assert.Contains("Sending-> AA FF 0B 00 04 00 00 00 00 88 53 " & vbCrLf & "Receiving: AA FF 0B 00 04 00 00 00 00", f.txtStatus.Text)
        Assert.Equal(9600, Main.MySerialPort.BaudRate)
        Assert.Equal("Port Open: " & pty.Link & " 9600 N81", Main.slblPort.Text)
        Assert.Equal(Path.Combine(pty.Dir, "main.S19"), ZENBEZO.My.MySettingsProperty.Settings.S19Folder)
    End Sub

    <Fact>
    Public Sub HexFileFlashesWithTheUpperAddressOfItsType04Records()
        ' 60 records below 0x10000, a type 04 record for 0x0001xxxx, 40 more, then the type 05 record.
        Dim recs = Function(n As Integer, first As Integer) Enumerable.Range(0, n).Select(Function(k) IHex(16 * k, 0, Bytes(first + 16 * k, 16)))
        Dim hex As String = String.Join(vbCrLf, {IHex(0, 4, "0000")}.Concat(recs(60, 0)).Concat({IHex(0, 4, "0001")}).Concat(recs(40, 0)).Concat({IHex(0, 5, "00000000"), IHex(0, 1, "")}))
        Dim f As frmFlash = Flash("Hex", "ibp.Hex", hex)
        Assert.EndsWith("Flash Successful!!!" & vbCrLf, f.txtStatus.Text)
        Dim block = Function(a As String, first As Integer, n As Integer) a & " " & Bytes(first, 16 * n)
        Assert.Equal({block("00000000", 0, 13), block("000000D0", 208, 13), block("000001A0", 416, 13), block("00000270", 624, 13), block("00000340", 832, 8),
                      block("00010000", 0, 13), block("000100D0", 208, 13), block("000101A0", 416, 13), block("00010270", 624, 1)}, Frames())
    End Sub

    ' The record with address digits 4000 right after a full block of 8 starts the final region; the full block
    ' is sent once.
    <Fact>
    Public Sub S19FullBlockBeforeTheFinalRegionIsSentOnce()
        Dim s19 As String = String.Join(vbLf, {"S00600004844521B"}.Concat(S3s(&H1000, 8, 0)).Concat(S3s(&H40000, 2, 128)).Concat({"S70500000000FA"}))
        Dim f As frmFlash = Flash("S19", "eight.S19", s19)
        Assert.EndsWith("Flash Successful!!!" & vbCrLf, f.txtStatus.Text)
        Assert.Equal({"00001000 " & Bytes(0, 128), "00040000 " & Bytes(128, 32)}, Frames())
    End Sub

    ' A small Hex file: one full block of 13 records, then the end-of-file record and no type 05 record.
    <Fact>
    Public Sub SmallHexFileEndingWithItsEndRecordFlashes()
        Dim hex As String = String.Join(vbCrLf, {IHex(0, 4, "0000")}.Concat(Enumerable.Range(0, 13).Select(Function(k) IHex(16 * k, 0, Bytes(16 * k, 16)))).Concat({IHex(0, 1, "")}))
        Dim f As frmFlash = Flash("Hex", "small.Hex", hex)
        Assert.EndsWith("Flash Successful!!!" & vbCrLf, f.txtStatus.Text)
        Assert.Equal({"00000000 " & Bytes(0, 208)}, Frames())
    End Sub

    <Fact>
    Public Sub AnEmptyBlockIsRefusedAndTheFlashFailsAfterItsRetries()
        Dim f As frmFlash = Flash("S19", "empty.S19", String.Join(vbLf, {"S00600004844521B", S3(&H1000, ""), "S70500000000FA"}))
        Assert.Equal(5, Text.RegularExpressions.Regex.Matches(f.txtStatus.Text, "Receiving: AA FF 0B 00 FB 00 00 10 00 .. ..  EMPTY BLOCK ERROR").Count)
        Assert.EndsWith("Retry 5 Times already" & vbCrLf & "Flash Fail, Please Try again" & vbCrLf, f.txtStatus.Text)
        Assert.Equal("Comm Status: EMPTY BLOCK ERROR", Main.slbComStatus.Text)
        Assert.Empty(Frames())
        Assert.Equal(57600, Main.MySerialPort.BaudRate)
    End Sub

    <Fact>
    Public Sub StopEndsTheFlashBeforeTheNextBlock()
        Disconnect()
        Main.tbFlash.PerformClick()
        Dim f As frmFlash = MyProject.Forms.frmFlash
        f.cboPCPort.Text = pty.Link
        Dim s19 As String = String.Join(vbLf, {"S00600004844521B"}.Concat(S3s(&H1000, 80, 0)).Concat(S3s(&H40000, 2, 0)).Concat({"S70500000000FA"}))
        Dim file As String = Path.Combine(pty.Dir, "long.S19")
        IO.File.WriteAllText(file, s19)
        Choosing(file, Sub() Click(f.rbSelectS19))
        IO.File.Delete(pty.Dump)
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               If Frames().Length < 2 Then Return
                               t.Stop()
                               f.btnStop.PerformClick()
                           End Sub
        t.Start()
        f.btnStartFlash.PerformClick()
        t.Dispose()
        Assert.Contains("Force to stop Flash", f.txtStatus.Text)
        Assert.DoesNotContain("Flash Successful!!!", f.txtStatus.Text)
        Assert.InRange(Frames().Length, 2, 9)
        Assert.False(f.btnStop.Enabled)
    End Sub

    <Fact>
    Public Sub StartStaysOffUntilAFileIsChosen()
        Disconnect()
        ZENBEZO.My.MySettingsProperty.Settings.S19Folder = ""
        Main.tbFlash.PerformClick()
        Dim f As frmFlash = MyProject.Forms.frmFlash
        f.cboPCPort.Text = pty.Link
        Assert.False(f.btnStartFlash.Enabled)
        Choosing(Nothing, Sub() Click(f.rbSelectHex))
        Assert.Equal("", f.txtFileName.Text)
        Assert.False(f.btnStartFlash.Enabled)
        IO.File.Delete(pty.Dump)
        f.btnStartFlash.PerformClick()
        Assert.Equal("", f.txtStatus.Text)
        Assert.False(File.Exists(pty.Dump))
    End Sub

    ' The frame's length is one byte (two hex digits). Eight S3 records of 32 bytes make a 267-byte frame
    ' whose length takes three digits: the frame's hex text is then one digit long, cannot be turned into
    ' bytes, and the flash stops after the erase without sending it and reports the failure (the run's
    ' ArgumentException catch).
    ' The fixed frames carry the CRC-16 of their first 9 bytes, low byte first.
    <Fact>
    Public Sub FrameLengthAndCrcRules()
        Assert.Equal({"0053", "3C07", "8853"}, {fnCrcCheck("AAFF0B000200000000", 18), fnCrcCheck("AAFF0B0003FFFFFFFF", 18), fnCrcCheck("AAFF0B000400000000", 18)})
        Dim recs = Enumerable.Range(0, 8).Select(Function(k) S3(&H1000 + 32 * k, Bytes(32 * k, 32)))
        Dim f As frmFlash = Flash("S19", "wide.S19", String.Join(vbLf, {"S00600004844521B"}.Concat(recs).Concat(S3s(&H40000, 2, 0)).Concat({"S70500000000FA"})))
        Assert.Contains("Sending-> AA FF 10 B0 00 30 00 01 00 00 00 10 20", f.txtStatus.Text)
        Assert.DoesNotContain("Receiving", f.txtStatus.Text.Substring(f.txtStatus.Text.IndexOf("AA FF 10 B0")))
        Assert.EndsWith("Flash Fail, Please Try again" & vbCrLf, f.txtStatus.Text)
        Assert.Empty(Frames())
        Assert.Equal("Comm Status: Flash Fail", Main.slbComStatus.Text)
        Assert.IsType(Of ArgumentOutOfRangeException)(Record.Exception(Sub() HexToByte("AAF")))
    End Sub

End Class
