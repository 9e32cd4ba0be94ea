' PC Setup's connection jobs against the gauge stand-in.
Public Class ConnectionTests

    ''' <summary>
    ''' 4457 holds a nonzero count, unlike the wizard test's 0. Input 157 gives the two version
    ''' numbers.
    ''' </summary>
    Private Const Regs As String = "H @2031 0" & vbLf & "H @4457 f32 1234.5" & vbLf & "I @157 3 600"

    <Fact>
    Public Sub ConnectOverTcpReadsTheGaugeAndOpensTheApplication()
        ' Application types 1, 255 and 2 go into blocks 2–4 at 2031 + 4000·(n−1).
        Using g As New Gauge(Regs & vbLf & "H @6031 1" & vbLf & "H @10031 255" & vbLf & "H @14031 2")
            ConnectTcp(g)
            Assert.True(gCommPortOpen)
            Assert.Equal("Port Open: 127.000.000.001:" & g.Port, Main.slblPort.Text)
            ' gApplication holds one byte per block, in block order, taken from the four type
            ' registers.
            Assert.Equal(New Byte() {0, 1, &H63, 2}, gApplication)
            Assert.IsType(Of frmAPP1)(Main.ActiveMdiChild)
            ' PC Setup opened while connected loads the connection's port into gIPPort.
            Main.tbPCComm.PerformClick()
            Assert.Equal(g.Port, gIPPort)
            Disconnect()
            Assert.False(gCommPortOpen)
            Assert.Equal("No Comm Port Open", Main.slblPort.Text)
            Assert.True(MyProject.Forms.frmPCSetup.ckPort.Enabled)
            ' After Disconnect a read no longer succeeds.
            Assert.False(ReadBack(201, 1, 4, 2))
        End Using
    End Sub

    <Fact>
    Public Sub ConnectOpensTheWizardWhileTheGaugeHasNoCount()
        ' A zero count at 4457 opens the wizard instead of an application.
        Using g As New Gauge("H @2031 0" & vbLf & "H @4457 f32 0")
            ConnectTcp(g)
            Assert.IsType(Of frmWizard)(Main.ActiveMdiChild)
            Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithTheStandInStoppedEndsInTheProgramsTimeOut()
        ' Disposed before connecting, so the port no longer answers and the connect reaches the
        ' program's own time-out.
        Dim g As New Gauge(Regs)
        g.Dispose()
        ConnectTcp(g)
        ' The time-out goes to the status text only, with no message box.
        Assert.Empty(Messages)
        Assert.EndsWith("Unable to connect,Time out..." & vbCrLf, Main.txtStatus.Text)
        Assert.False(gCommPortOpen)
        Dim pc As frmPCSetup = MyProject.Forms.frmPCSetup
        Assert.True(pc.ckPort.Enabled)
        Assert.False(pc.ckPort.Checked)
        Assert.False(pc.btnDisconnect.Enabled)
        Assert.Equal("No Comm Port Open", Main.slblPort.Text)
    End Sub

    ' A gauge of another material than PC Setup shows keeps its primary and second measurement.
    <Fact>
    Public Sub ConnectKeepsTheMeasurementsOfAGaugeOfAnotherMaterial()
        ' As at start: a wizard made anew runs its primary-list handler from the designer, which writes gM1type1
        ' unless gTabpage is 0 (a page an earlier wizard left).
        gTabpage = 0
        ' The material is 1, 2063 holds 4, and the list at 2091 starts with 9.
        Using g As New Gauge("H @2031 0" & vbLf & "H @4457 f32 0" & vbLf & "H @2035 1" & vbLf & "H @2063 4" & vbLf & "H @2091 9 0")
            ConnectTcp(g)
            Assert.IsType(Of frmWizard)(Main.ActiveMdiChild)
            Assert.Equal({"% by weight Solute", "Temperature"}, {gM1type1(0), gM2type1(0)})
            Disconnect()
        End Using
    End Sub

    ' A read whose link is lost fails and leaves the bus free for the next tree click.
    <Fact>
    Public Sub ALinkLostAfterConnectFailsTheReadAndFreesTheBus()
        Dim g As New Gauge(Regs)
        ConnectTcp(g)
        ' The link is broken after the connect succeeded, so the next tree click's read fails.
        g.Dispose()
        Open("System Status")
        ' gModbusActive false shows the failed read released the bus.
        Assert.False(gModbusActive)
        Disconnect()
    End Sub

    ' The serial line: a socat pty pair in a temp dir; the user types the program's end into the Port box.
    ' Mono's SerialPort.Open needs the modem-line shim (stubs/ptyshim) in LD_PRELOAD of this process.
    <Fact>
    Public Sub ConnectOverSerialShowsThePasswordLevelThenDisconnects()
        ' /proc/self/maps lists the libraries mapped into this process, so the shim must already
        ' be loaded.
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim"), "run with LD_PRELOAD=libptyshim.so (stubs/ptyshim)")
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' A fresh random directory, so parallel or earlier runs cannot collide on the links.
        Directory.CreateDirectory(dir)
        Dim link As String = Path.Combine(dir, "ttyGAUGE"), far As String = Path.Combine(dir, "gauge.tty")
        Using socat As Process = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", link, far)) With {.UseShellExecute = False})
            Try
                ' socat creates both pty links asynchronously; this waits up to 50 × 100 ms = 5 s
                ' for them.
                For i As Integer = 1 To 50
                    If File.Exists(link) AndAlso File.Exists(far) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' The gauge serves the far pty. Input 201 = 2 is the level shown as TECHNICIANS,
                ' while 1 gives OPERATORS in the status-bar test.
                Using g As New Gauge(Regs & vbLf & "I @201 2", "--serial " & far)
                    ' Time-out "8", enough for the gauge to answer over the pty.
                    ConnectSerial(link, "8")
                    Assert.Empty(Messages)
                    Assert.Equal("Port Open: " & link & " 9600 N81", Main.slblPort.Text)
                    Assert.Equal(" Password Mode : TECHNICIANS", Main.slbPasswordMode.Text)
                    Assert.IsType(Of frmAPP1)(Main.ActiveMdiChild)
                    ' Reopened while connected, PC Setup shows the open port, though its list doesn't hold it.
                    Main.tbPCComm.PerformClick()
                    Assert.Equal(link, MyProject.Forms.frmPCSetup.cboPCPort.Text)
                    Disconnect()
                    Assert.False(Main.MySerialPort.IsOpen)
                    Assert.Equal("No Comm Port Open", Main.slblPort.Text)
                End Using
                ' The gauge has stopped; the line is still there and nothing answers.
                ConnectSerial(link, "1")
                Assert.Equal({"Communication Fail!!!"}, Messages)
                Assert.Equal("Comm Status: Time out", Main.slbComStatus.Text)
                Assert.True(MyProject.Forms.frmPCSetup.ckPort.Enabled)
                Disconnect()
                ' A port that cannot be opened: its error, then the failed connect; nothing shows it open.
                ConnectSerial(Path.Combine(dir, "none"), "1")
                Dim pc As frmPCSetup = MyProject.Forms.frmPCSetup
                Assert.Equal({"No such file or directory", "Communication Fail!!!"}, Messages)
                Assert.DoesNotContain("Port opened", pc.txtStatus.Text)
                Assert.Equal("No Comm Port Open", Main.slblPort.Text)
                Assert.False(gCommPortOpen OrElse pc.ckPort.Checked)
                Assert.True(pc.ckPort.Enabled)
            Finally
                ' Killed before the directory is removed, so the pty links are no longer held.
                socat.Kill()
                Directory.Delete(dir, True)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Drives PC Setup as a user would: any open link is dropped first, then the port and time-out
    ''' are typed in.
    ''' </summary>
    Private Sub ConnectSerial(ByVal link As String, ByVal timeout As String)
        Disconnect()
        Main.tbPCComm.PerformClick()
        Dim pc As frmPCSetup = MyProject.Forms.frmPCSetup
        pc.cboPCPort.Text = link
        pc.txtTimeout.Text = timeout
        ' OnLostFocus raises the box's LostFocus event, as leaving the box would, so the form's
        ' handling of the typed time-out runs before the connect.
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pc.txtTimeout, New Object() {EventArgs.Empty})
        Answering(Sub() Click(pc.ckPort))
    End Sub

    ' Save to List, Open, double-click and Delete keep CFG\pccomm.ini beside the program.
    <Fact>
    Public Sub SavedProfilesAreKeptOpenedAndDeleted()
        Dim file As String = Path.Combine(Application.StartupPath, "CFG", "pccomm.ini")
        ' The current file and directory are saved so that the Finally block can restore them.
        Dim before As String = If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
        Dim hadDir As Boolean = Directory.Exists(Path.GetDirectoryName(file))
        Try
            ' Starts with no saved profiles, so the file's contents below come only from this
            ' test.
            IO.File.Delete(file)
            Disconnect()
            Main.tbPCComm.PerformClick()
            Dim pc As frmPCSetup = MyProject.Forms.frmPCSetup
            pc.cboPCPort.SelectedIndex = pc.cboPCPort.Items.IndexOf("TCP/IP")
            pc.txtName.Text = "Lab"
            pc.txtPCId.Text = ""
            Answering(Sub() pc.btnSave.PerformClick())
            ' With the Unit ID empty, Save stops with this message.
            Assert.Equal({"Please enter Name and Unit ID"}, Messages)
            pc.txtPCId.Text = "1"
            ' Typing the Unit ID updates gUnitAddress at once, before any save.
            Assert.Equal(1, gUnitAddress)
            pc.mtxtIPAddress.Text = "127.000.000.001"
            pc.txtIPPort.Text = "5109"
            pc.btnSave.PerformClick()
            pc.txtName.Text = "Bench"
            pc.txtIPPort.Text = "6000"
            pc.btnSave.PerformClick()
            ' The override keeps an empty Unit ID in its column.
            pc.txtPCId.Text = ""
            pc.txtIPPort.Text = "6001"
            Answering(Sub() pc.btnSave.PerformClick())
            Assert.Equal({"Setup Name already exists. override this setup?"}, Messages)
            Dim lab As String = "Lab,1,TCP/IP,9600,None,8,1,127.000.000.001,5109"
            ' Lab is untouched and Bench is rewritten in place with port 6001, not added twice.
            ' The trailing "" shows the file ends with a line break.
            Assert.Equal({lab, "Bench,,TCP/IP,9600,None,8,1,127.000.000.001,6001", ""}, IO.File.ReadAllLines(file))

            Main.tbPCComm.PerformClick()
            ' Fetched again so the test holds the PC Setup form now shown.
            pc = MyProject.Forms.frmPCSetup
            Assert.Equal({"Lab", "Bench"}, pc.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            ' Junk values that Open must overwrite.
            pc.txtName.Text = "x"
            pc.txtIPPort.Text = "1"
            pc.ListView1.Items(0).Selected = True
            pc.btnOpen.PerformClick()
            Assert.Equal({"Lab", "TCP/IP", "5109"}, {pc.txtName.Text, pc.cboPCPort.Text, pc.txtIPPort.Text})
            Assert.Equal(5109, gIPPort)
            ' A TCP/IP profile enables the IP panel and disables the baud rate.
            Assert.True(pc.panIP.Enabled)
            Assert.False(pc.cboPCBaudrate.Enabled)
            pc.ListView1.Items(0).Selected = False
            pc.ListView1.Items(1).Selected = True
            ' Raises the list's DoubleClick event, which loads the selected profile (Bench) as
            ' Open does.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pc.ListView1, New Object() {EventArgs.Empty})
            Assert.Equal({"Bench", "", "6001"}, {pc.txtName.Text, pc.txtPCId.Text, pc.txtIPPort.Text})
            pc.btnDelete.PerformClick()
            Assert.Equal({"Lab"}, pc.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            ' Delete removes the selected profile from both the list and the file.
            Assert.Equal({lab, ""}, IO.File.ReadAllLines(file))
        Finally
            ' Restores the file as it was, or removes it if it did not exist.
            If before Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, before)
            ' Removes the CFG directory only if the test created it and it is now empty.
            If Not hadDir AndAlso Not Directory.EnumerateFileSystemEntries(Path.GetDirectoryName(file)).Any() Then Directory.Delete(Path.GetDirectoryName(file))
        End Try
    End Sub

    ' The status bar: the password level on a click, the protocol view, the frame counters and the version read.
    <Fact>
    Public Sub StatusBarShowsLevelProtocolCountersAndVersion()
        ' Input 201 = 1 shows OPERATORS, and the version comes from input 157 as 3 and 612.
        Using g As New Gauge("I @201 1" & vbLf & "H @4457 f32 1" & vbLf & "I @157 3 612")
            ConnectTcp(g)
            ' PC Setup closes the application window, whose polling keeps the status bar from reading.
            Main.tbPCComm.PerformClick()
            ' Puts the debug panel into a known hidden state first, so the next click always shows
            ' it.
            If Main.panDebug.Visible Then Main.tslblEnable.PerformClick()
            Main.tslblEnable.PerformClick()
            Assert.True(Main.panDebug.Visible AndAlso gDebugFlag)
            Assert.Equal("View Protocol: Yes", Main.tslblEnable.Text)
            ' Clicking the RX counter resets both counters to 0.
            Main.StatusRX.PerformClick()
            Assert.Equal({"TX: 0", "RX: 0"}, {Main.StatusTX.Text, Main.StatusRX.Text})
            Main.txtStatus.Clear()
            Main.slbPasswordMode.PerformClick()
            Assert.Equal(" Password Mode : OPERATORS", Main.slbPasswordMode.Text)
            ' A Modbus RTU read of input registers: unit 01, function 04, start address 0x00C8 =
            ' 200 for register 201, one register, then the CRC.
            Assert.Contains("-> Read Data(sending): 01 04 00 C8 00 01 B0 34", Main.txtStatus.Text)
            ' The reply holds 2 bytes carrying 0x0001 = 1, the value in 201, which gives
            ' OPERATORS. One frame each way moves both counters to 1.
            Assert.Contains("-> Read Data(receiving): 01 04 02 00 01 78 F0", Main.txtStatus.Text)
            Assert.Equal({"TX: 1", "RX: 1"}, {Main.StatusTX.Text, Main.StatusRX.Text})
            Main.DebugMenuItem.PerformClick()
            ' The debug menu item turns the panel and gDebugFlag off together.
            Assert.False(Main.panDebug.Visible OrElse gDebugFlag)
            Assert.Equal("View Protocol: No", Main.tslblEnable.Text)
            Main.txtStatus.Clear()
            ' Cleared so that the timer tick reads the version again.
            fReadVersion = False
            Main.timer_Tick(Main, EventArgs.Empty)
            Assert.Equal({3, 612}, {Variables.FM_Major, Variables.FM_Minor})
            Assert.True(Variables.STD_CAL_InUSU)
            ' With protocol view off, the tick's read logs nothing.
            Assert.Equal("", Main.txtStatus.Text)
            Disconnect()
        End Using
    End Sub

End Class
