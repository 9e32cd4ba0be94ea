' The setup screens (Communication Setup, System Status, alarms, inputs, outputs), the password and restart
' windows and the rules they rest on: each job from its tree node, toolbar button or menu, against one stand-in.
Public Class SetupTests
    Implements IClassFixture(Of SetupTests.Stand)

    ''' <summary>The stand-in all tests of this class share (engineer level 3); a test connects to it when needed.</summary>
    Public Class Stand
        Implements IDisposable
        Public ReadOnly G As New Gauge(Regs())
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
            G.Dispose()
        End Sub
    End Class

    Private ReadOnly s As Stand

    ''' <summary>
    ''' xUnit builds a new instance for each test with the same Stand. The link is reopened when the
    ''' status bar shows another port, as after a test that used its own gauge, or when the link is
    ''' closed.
    ''' </summary>
    Public Sub New(ByVal stand As Stand)
        s = stand
        If Not Main.slblPort.Text.EndsWith(":" & s.G.Port) OrElse Not gCommPortOpen Then ConnectTcp(s.G)
    End Sub

    ' A float as the program puts it on the wire: low word first, then high word.
    Private Shared Function F(ByVal ParamArray v() As Single) As String
        ' Splits the IEEE bits of each float into low and high 16-bit words. For example, F(1.5)
        ' gives 0x3FC00000, written as "0 16320".
        Return String.Join(" ", v.Select(Function(x) BitConverter.ToUInt32(BitConverter.GetBytes(x), 0)).Select(Function(u) (u And &HFFFF) & " " & (u >> 16)))
    End Function

    ''' <summary>
    ''' Joins fn(0) to fn(n - 1) with spaces. For example, Seq(4, i =&gt; i Mod 2) gives "0 1 0 1".
    ''' </summary>
    Private Shared Function Seq(ByVal n As Integer, ByVal fn As Func(Of Integer, String)) As String
        Return String.Join(" ", Enumerable.Range(0, n).Select(fn))
    End Function

    Private Shared Function Regs() As String
        Return String.Join(vbLf, {
            "I @157 3 600 65 66", "I @161 15", "I @201 3", "I @4137 u32 0x410", "H @2031 0", "H @4457 " & F(1234.5),
            "H @6031 1", "H @10031 255", "H @14031 255", "H @6067 1", "H @6092 2 0 3 0 255",
            "H @151 1 2 0 1 0 0 7 1 0", "I @101 11 22 33", "H @162 1 4 1 2 2 3 9 0 1", "I @108 44 55 66",
            "H @173 1 1 0 0 127 0 255 255 255 254 0 0 127 0xCC 0xBB 0xAA 0x22 0x11 0x00 502 5002 1 0",
            "H @209 1", "I @162 3 15 24 10 30 45 1 2 3 4 5 6 7 8 9 10", "H @1015 1 20 67 68", "I @3081 " & F(41.5, 4.096, 3),
            "H @2241 " & Seq(64, Function(i) CStr(If(i Mod 4 = 1, 10 + i \ 4, (i \ 4) Mod 5))),
            "H @4361 " & F(Enumerable.Range(0, 48).Select(Function(i) CSng(100 + i)).ToArray()), "I @2051 0x8005",
            "H @241 " & Seq(26, Function(i) CStr(i Mod 2)), "H @267 " & Seq(24, Function(i) CStr((i + 1) Mod 2)),
            "I @221 " & Seq(25, Function(i) CStr(i Mod 2)), "H @2311 " & Seq(26, Function(i) CStr((i \ 2) Mod 2)),
            "I @2061 " & Seq(13, Function(i) CStr(i Mod 2)),
            "H @1 1 0 0 0 0 0 1 0", "H @3001 " & F(4, 20, 0, 100, 50, 0, 4.001, 50, 12.002, 100, 19.998), "I @3001 " & F(42.5, 12.25, 3.125),
            "H @31 4 0 0 0 1 0 0 0", "H @3097 " & F(7, 23, 0, 400, 53), "I @16 32", "I @3019 " & F(45.5, 15.25, 6.125),
            "H @62 1 1 0 0 0 0 1 1 0 0", "H @3145 " & F(4, 20, 0.5, 1.5, 12), "I @3033 " & F(1.025, 8.5),
            "H @82 1 3 0 0 0 0 1 1 0", "H @1008 0x12 0x34 0x56"})
    End Function

    ' The save to flash frmWriteFlash makes after a Submit: 228 = 54321; cleared again for the next check.
    Private Sub AssertFlashed()
        ' Read as type 6 (unsigned), because 54321 is above 32767 and a signed type 2 read would
        ' come back negative.
        Assert.Equal(54321, Int(228, 6))
        Poke(228, 0)
    End Sub

    <Fact>
    Public Sub CommunicationSetupShowsThePortsAndSubmitsTheSelectedTab()
        Dim f = DirectCast(Open("Communication Setup"), frmNGNSetup)
        ' Port 1 comes from the entry at 151 and its counters from the entry at 101. Port 2 comes
        ' from the entries at 162 and 108.
        Assert.Equal({"Enabled", "38400", "Even", "7", "RTU", "11", "33"},
                     {f.cbxPortEnabled1.Text, f.cbxCommBaudrate1.Text, f.cbxCommParity1.Text, f.txtCommID1.Text, f.cbXCommProtocol1.Text, f.txtRxCount1.Text, f.txtErrorCount1.Text})
        Assert.Equal({"115200", "7", "Odd", "4-Wire RS485", "9", "Reverse", "44"},
                     {f.cbxCommBaudrate2.Text, f.cbxCommDataBits2.Text, f.cbxCommParity2.Text, f.cbxCommPortMode2.Text, f.txtCommID2.Text, f.cbxCommFloatFormat2.Text, f.txtRxCount2.Text})
        Assert.Equal({"127.000.000.001", "255.255.255.000", "127.000.000.254", "001122AABBCC", "502", "5002"},
                     {f.mtxtIPAddress.Text, f.mtxtEthernetSubnet.Text, f.mtxtIPGateway.Text, f.mtxtMACAddress.Text, f.txtEnIPPort.Text, f.txtIPPort.Text})
        f.cbxCommBaudrate1.SelectedIndex = 1
        f.txtCommID1.Text = "12"
        Answering(Sub() f.btnSubmit1.PerformClick())
        AssertFlashed()
        ' Baud index 1 lands in 152 and ID 12 lands in 157. Nothing else in the port 1 block
        ' changes.
        Assert.Equal(New Integer() {1, 1, 0, 1, 0, 0, 12, 1, 0}, Ints(151, 9))
        f.TabControl1.SelectedTab = f.tpEthernet
        f.mtxtIPAddress.Text = "010.001.002.003"
        f.txtIPPort.Text = "5003"
        Answering(Sub() f.btnSubmit1.PerformClick())
        AssertFlashed()
        ' The new IP is stored reversed as 3 2 1 10 in 174–177. The port in 193 reads back as
        ' 5003.
        Assert.Equal(New Integer() {1, 3, 2, 1, 10, 0, 255, 255, 255, 254, 0, 0, 127}, Ints(173, 13))
        Assert.Equal(New Integer() {502, 5003, 1, 0}, Ints(192, 4))
        ' The port 2 block at 162 is read back unchanged, which shows that only the selected tab's
        ' registers are submitted.
        Assert.Equal(New Integer() {1, 4, 1, 2, 2, 3, 9, 0, 1}, Ints(162, 9))
    End Sub

    <Fact>
    Public Sub MacAddressChangeNeedsItsCodeAndTwelveHexDigits()
        Dim f = DirectCast(Open("Communication Setup"), frmNGNSetup)
        f.TabControl1.SelectedTab = f.tpEthernet
        Assert.False(f.btnMAC.Enabled)
        ' The button stays disabled until this code is typed, and the code is written to 196 on
        ' success.
        f.txtpasswordMAC.Text = "23130"
        Assert.True(f.btnMAC.Enabled)
        f.mtxtMACAddressNew.Text = "0A1B2C3D4E5G"
        Answering(Sub() f.btnMAC.PerformClick())
        ' Messages are compared whole, so the program's texts, including the leading space and the
        ' doubled comma, must match exactly.
        Assert.Equal({" Wrong format of HART ID, Please enter only hexadecimal characters"}, Messages)
        f.mtxtMACAddressNew.Text = "0A1B2C"
        Answering(Sub() f.btnMAC.PerformClick())
        Assert.Equal({" Wrong size of MAC address,, only 12 hexadecimal characters allow"}, Messages)
        ' Both rejected entries leave the stored MAC and 196 untouched.
        Assert.Equal(New Integer() {&HCC, &HBB, &HAA, &H22, &H11, 0}, Ints(186, 6))
        Assert.Equal(0, Ints(196, 1)(0))
        f.mtxtMACAddressNew.Text = "0A1B2C3D4E5F"
        Answering(Sub() f.btnMAC.PerformClick())
        Assert.Equal({"*** Please wait system restart ***"}, Messages)
        ' Stored in reverse byte order, like the value the screen first showed.
        Assert.Equal(New Integer() {&H5F, &H4E, &H3D, &H2C, &H1B, &HA}, Ints(186, 6))
        Assert.Equal(23130, Ints(196, 1)(0))
        Assert.Equal(2, Ints(301, 1)(0))
        Assert.False(f.btnMAC.Enabled)
        f.btnRefreshAI1.PerformClick()
        Assert.Equal("0A1B2C3D4E5F", f.mtxtMACAddress.Text)
        ' Restores the stand's MAC for the other tests.
        Poke(186, &HCC, &HBB, &HAA, &H22, &H11, 0)
    End Sub

    <Fact>
    Public Sub SystemStatusShowsTheGaugeAndRefreshesByHandAndByTimer()
        Dim f = DirectCast(Open("System Status"), frmSystemStatus)
        ' Versions are built as major.minor plus two letters. For example, 1 20 67 68 from 1015
        ' gives 01.020CD. The summary 1040 is the 0x410 held at 4137.
        Assert.Equal({"03.600AB", "01.020CD", "41.5", "4.096", "03/15/24  10:30:45", "1", "10", "1040"},
                     {f.txtSystemVersion.Text, f.txtFieldbusIOVersion.Text, f.txtCPUTemp.Text, f.txtVRef4096.Text, f.txtLastDateTime.Text, f.txtSIOBoard.Text, f.txtEthernetPort.Text, f.txtSystemStatusSummary.Text})
        Assert.Equal({"Power Supply board error  (1 of 2)", "HV ctl stable  (2 of 2)"}, f.cbxSystemStatusSummary.Items.Cast(Of String)())
        Assert.Equal("High Voltage Control is stable", f.lblHVControl.Text)
        Poke(1015, 2, 30, 88, 89)
        f.btnRefreshAI1.PerformClick()
        Assert.Equal("02.030XY", f.txtFieldbusIOVersion.Text)
        ' Auto refresh runs the form's Timer1 and stops the main window's RunTopTimer, and
        ' unticking it reverses both.
        Click(f.chkAuto1)
        Assert.True(f.Timer1.Enabled)
        Assert.False(Main.RunTopTimer.Enabled)
        Poke(1015, 4, 40, 90, 90)
        ' Pump lets Timer1 fire so the new version is read in without pressing Refresh.
        Pump(Function() f.txtFieldbusIOVersion.Text = "04.040ZZ", 5000)
        Assert.Equal("04.040ZZ", f.txtFieldbusIOVersion.Text)
        Click(f.chkAuto1)
        Assert.False(f.Timer1.Enabled)
        Assert.True(Main.RunTopTimer.Enabled)
        ' Puts back the version the stand started with.
        Poke(1015, 1, 20, 67, 68)
        f.btnCancel.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("", Main.lblinfo.Text)
    End Sub

    ' Up to system version 3 (here 03.000 with its two letters) the bootloader build date is not read.
    <Fact>
    Public Sub SystemStatusReadsNoBootloaderDateUpToVersionThree()
        Using g As New Gauge("H @2031 0" & vbLf & "H @4457 " & F(1) & vbLf & "I @157 3 0 65 66" & vbLf & "I @1725 " & Seq(19, Function(i) "50"))
            ConnectTcp(g)
            Dim f = DirectCast(Open("System Status"), frmSystemStatus)
            Assert.Equal("03.000AB", f.txtSystemVersion.Text)
            Assert.Equal("", f.txtBootloaderDT.Text)
            f.btnCancel.PerformClick()
            Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub ProcessAlarmsSubmitWritesTheIntegersAndTheReals()
        Dim f = DirectCast(Open("Process Alarm Setup"), frmAlarmSetup)
        ' Each alarm holds four integers from 2241: source, delay, action and one more. For alarm
        ' 3, index 8 gives (8\4) Mod 5 = 2, which shows as Detector #2, and index 9 gives 10 + 9\4
        ' = 12. Each alarm also holds three floats from 4361, so alarm 3 shows 106, 107 and 108.
        Assert.Equal({"Detector #2", "Relay 2", "12", "2", "106", "107", "108", "Set", "Clear", "Set"},
                     {f.cbxSourceID3.Text, f.cbxAction3.Text, f.txtActionDelay3.Text, f.cbxMSG3.Text, f.txtSetPoint3.Text, f.txtClearPoint3.Text, f.txtHoldValue3.Text, f.txtAlarmStatus1.Text, f.txtAlarmStatus2.Text, f.txtAlarmStatus16.Text})
        f.cbxAction3.SelectedIndex = 7
        f.txtActionDelay16.Text = "99"
        f.txtSetPoint16.Text = "250.5"
        f.txtClearPoint2.Text = "abc"
        ' The non-numeric clear point is refused with one message. The set point entered for alarm
        ' 16 (float 45) is not written and keeps its 145.
        Answering(Sub() f.btnSubmitArm.PerformClick())
        Assert.Single(Messages)
        Assert.Equal(145.0F, Reals(4361, 48)(45))
        f.txtClearPoint2.Text = "104"
        Answering(Sub() f.btnSubmitArm.PerformClick())
        AssertFlashed()
        Assert.Empty(Messages)
        Dim i = Ints(2241, 64)
        ' Index 10 is alarm 3's action and index 61 is alarm 16's delay. Index 1 keeps its 10.
        Assert.Equal({7, 99, 10}, {i(10), i(61), i(1)})
        Dim r = Reals(4361, 48)
        ' Index 45 is alarm 16's set point and index 4 is alarm 2's clear point. Index 0 is
        ' unchanged.
        Assert.Equal({250.5F, 104.0F, 100.0F}, {r(45), r(4), r(0)})
        ' Register 2249 is index 8, alarm 3's source, so Refresh must show Detector #4.
        Poke(2249, 4)
        f.btnRefreshArm.PerformClick()
        Assert.Equal("Detector #4", f.cbxSourceID3.Text)
        f.btnCancel.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ModeSetupReadsTheSelectedTabAndSubmitsIt()
        Dim f = DirectCast(Open("Mode/Fault Alarm Setup"), frmModeSetup)
        Assert.True(f.TabPage2.Visible)
        Assert.Equal({"Disable", "Relay Output A", "Enable", "Do Nothing"}, {f.cbxHoldMode.Text, f.cbxHoldAction.Text, f.cbxAOMinAlmA.Text, f.cbxAOHighActionC.Text})
        f.TabControl1.SelectedTab = f.TabPage3
        Assert.Equal({"No", "Yes"}, {f.cbxSTDModeS.Text, f.cbxCALModeS.Text})
        ' Submit is off on this tab while it is on the others, so the assertion checks it per tab.
        Assert.False(f.btnSubmit.Enabled)
        f.TabControl1.SelectedTab = f.TabPage4
        Assert.Equal({"Disable", "Enable", "Yes"}, {f.cbxSTDMode1.Text, f.cbxCALMode1.Text, f.cbxCALModeS1.Text})
        f.cbxSTDMode1.SelectedIndex = 2
        f.cbxSensorUnderAction1.SelectedIndex = 4
        Answering(Sub() f.btnSubmit.PerformClick())
        AssertFlashed()
        ' 2311 starts as 0 0 1 1 0 0…. STD mode index 2 sets a(0) and sensor-under action index 4
        ' sets a(25). The rest stay as they were.
        Dim a = Ints(2311, 26)
        Assert.Equal({2, 0, 1, 1, 4}, {a(0), a(1), a(2), a(3), a(25)})
        f.TabControl1.SelectedTab = f.TabPage2
        f.cbxHoldMode.SelectedIndex = 2
        f.cbxAOHighActionC.SelectedIndex = 5
        Answering(Sub() f.btnSubmit.PerformClick())
        AssertFlashed()
        ' 241–290 hold both the @241 and @267 entries. Hold mode lands at 245 and the high action
        ' C lands at 290.
        Dim sys = Ints(241, 50)
        Assert.Equal({2, 1, 5}, {sys(4), sys(5), sys(49)})
        f.btnCancel.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub CurrentInputShowsEachTabAndSubmitsIt()
        Dim f = DirectCast(Open("Current/Vdc Input"), frmAI)
        ' Input type value 1 at register 1 shows as Temperature, and value 4 at 31 shows as
        ' Density on tab 4.
        Assert.Equal({"Temperature", "°C", "4", "20", "100", "42.5", "12.25", "3.125", "Live", "3 Point CAL"},
                     {f.cboInputType1.Text, f.cboEU1.Text, f.txtMinVolt1.Text, f.txtMaxVolt1.Text, f.txtMaxValue1.Text, f.txtLiveValue1.Text, f.txtCurrentValue1.Text, f.txtRawValue1.Text, f.txtStatus1.Text, f.cbxCALPoint1.Text})
        f.TabControl1.SelectedTab = f.TabPage4
        Assert.Equal({"Density", "g/cc", "7", "400", "45.5", "Live, High Alarm", "Manual"},
                     {f.cboInputType4.Text, f.cboEU4.Text, f.txtMinVolt4.Text, f.txtMaxValue4.Text, f.txtLiveValue4.Text, f.txtStatus4.Text, f.cbxManual4.Text})
        f.cboInputType4.SelectedIndex = 2
        f.cboEU4.SelectedIndex = 1
        f.txtMinVolt4.Text = "1.5"
        f.txtMaxValue4.Text = "750"
        Answering(Sub() f.btnSubmitAI4.PerformClick())
        AssertFlashed()
        ' Input type index 2 writes 2 at 31 and EU index 1 writes 1 at 33.
        Assert.Equal(New Integer() {2, 0, 1, 0, 1, 0, 0, 0}, Ints(31, 8))
        ' Only the min volt and max value floats change, the first and fourth of the five from
        ' 3097.
        Assert.Equal({1.5F, 23.0F, 0.0F, 750.0F, 53.0F}, Reals(3097, 5))
        Click(f.chkAuto4)
        Assert.True(f.Timer1.Enabled)
        Poke(31, 1)
        Pump(Function() f.cboInputType4.Text = "Temperature", 4000)
        Assert.Equal("Temperature", f.cboInputType4.Text)
        ' Leaving the tab stops Timer1 and unticks Auto, so no refresh keeps running against a
        ' hidden tab.
        f.TabControl1.SelectedTab = f.TabPage1
        Assert.False(f.Timer1.Enabled)
        Assert.False(f.chkAuto4.Checked)
    End Sub

    <Fact>
    Public Sub CurrentInputSubmitSendsNoStaleValueForAnEmptyBox()
        Dim f = DirectCast(Open("Current/Vdc Input"), frmAI)
        f.TabControl1.SelectedTab = f.TabPage4
        ' Reals settles and reads before the box is cleared, so the comparison is against the
        ' gauge's stored values.
        Dim before = Reals(3097, 5)
        f.btnRefreshAI4.PerformClick()
        f.txtMinVolt4.Text = ""
        Answering(Sub() f.btnSubmitAI4.PerformClick())
        Assert.Equal(before, Reals(3097, 5))
    End Sub

    <Fact>
    Public Sub CurrentOutputFollowsItsSourceAndSubmitsEachOutput()
        Disconnect()
        ' Opened while disconnected, the form comes up with Submit off.
        Assert.False(DirectCast(Open("Current Output"), frmAO).btnSubmitAO.Enabled)
        ConnectTcp(s.G)
        Dim f = DirectCast(Open("Current Output"), frmAO)
        Assert.True(f.btnSubmitAO.Enabled)
        Assert.Equal({"Application #1", "Measurement #1", "Density", "g/cc", "0.5", "1.025", "8.500", "Live", "Hold at Fault Low"},
                     {f.cbxSourceID1.Text, f.cbxMeasurementID1.Text, f.txtOutputType1.Text, f.txtEU1.Text, f.txtMinValue1.Text, f.txtLiveValue1.Text, f.txtCurrentValue1.Text, f.txtStatus1.Text, f.cbxAlarmAction1.Text})
        ' The output type and EU follow the chosen source and measurement at once, without a
        ' submit.
        f.cbxSourceID1.SelectedIndex = 2
        Assert.Equal({"Level", "ft"}, {f.txtOutputType1.Text, f.txtEU1.Text})
        f.cbxMeasurementID1.SelectedIndex = 3
        Assert.Equal({"Level", "yd"}, {f.txtOutputType1.Text, f.txtEU1.Text})
        f.cbxAlarmAction1.SelectedIndex = 4
        f.txtMaxValue1.Text = "1.9"
        Answering(Sub() f.btnSubmitAO.PerformClick())
        AssertFlashed()
        Dim a = Ints(62, 8)
        ' Source index 2 writes to 62, measurement index 3 writes to 63 and alarm action index 4
        ' writes to 69.
        Assert.Equal({2, 3, 4}, {a(0), a(1), a(7)})
        Assert.Equal({4.0F, 20.0F, 0.5F, 1.9F, 12.0F}, Reals(3145, 5))
        f.TabControl1.SelectedTab = f.TabPage3
        ' The HART ID is shown from the bytes 0x12 0x34 0x56 at 1008–1010.
        Assert.Equal({"123456", "Measurement #3", "1"}, {f.txtHARTID.Text, f.cbxMeasurementID3.Text, f.cbxMode3.Text})
        f.txtHARTID.Text = "12G45Z"
        Answering(Sub() f.btnSubmitAO.PerformClick())
        Assert.Equal({" Wrong format of HART ID, Please enter only hexadecimal characters"}, Messages)
        f.txtHARTID.Text = "12345"
        Answering(Sub() f.btnSubmitAO.PerformClick())
        Assert.Equal({" Wrong size of HART ID, only 6 hexadecimal characters allow"}, Messages)
        f.txtHARTID.Text = "ABCDEF"
        f.cbxMode3.SelectedIndex = 0
        Answering(Sub() f.btnSubmitAO.PerformClick())
        AssertFlashed()
        Assert.True(ReadBack(1008, 3, 3, 6))
        ' ABCDEF is stored a byte per register: 0xAB = 171, 0xCD = 205, 0xEF = 239.
        Assert.Equal({171UI, 205UI, 239UI}, gUIntValStruc.IntVal.Take(3))
        Assert.Equal(New Integer() {1, 0}, Ints(88, 2))
        ' Restores the stand's HART ID.
        Poke(1008, &H12, &H34, &H56)
    End Sub

    ' A setting the gauge holds outside its list ends the read: Submit stays off over the box it could not set, in
    ' Mode Setup (its mode) and in Current Output (a CAL point), there also after Refresh.
    <Fact>
    Public Sub AValueOutOfItsListKeepsSubmitOff()
        ' 241 is the mode register read first by Mode Setup, and 67 is a CAL point of Current
        ' Output. Both start at 0, which the Finally block restores.
        Poke(241, 99)
        Poke(67, 99)
        Try
            Dim m = DirectCast(Open("Mode/Fault Alarm Setup"), frmModeSetup)
            Assert.False(m.btnSubmit.Enabled)
            m.btnCancel.PerformClick()
            Dim f = DirectCast(Open("Current Output"), frmAO)
            Assert.False(f.btnSubmitAO.Enabled)
            f.btnRefreshAO.PerformClick()
            Assert.False(f.btnSubmitAO.Enabled)
            f.btnCancel.PerformClick()
        Finally
            Poke(241, 0)
            Poke(67, 0)
        End Try
    End Sub

    <Fact>
    Public Sub PasswordWindowSendsThePasswordAndShowsTheLevel()
        Main.tbPasswordMode.PerformClick()
        Dim f = DirectCast(Main.ActiveMdiChild, frmCheckPWD)
        ' A non-numeric password is refused and nothing reaches 227.
        f.txtpasswordRegister.Text = "12ab"
        Answering(Sub() f.OK.PerformClick())
        Assert.Equal({"Please Enter correct Password!!!"}, Messages)
        Assert.Equal(0, Ints(227, 1)(0))
        ' Cleared so the ENGINEERS text seen below can only come from this OK.
        Main.slbPasswordMode.Text = ""
        f.txtpasswordRegister.Text = "4321"
        Answering(Sub() f.OK.PerformClick())
        Assert.Equal({"Please click the button again"}, Messages)
        Assert.Equal(4321, Ints(227, 1)(0))
        Assert.Equal(" Password Mode : ENGINEERS", Main.slbPasswordMode.Text)
        ' The window is hidden rather than closed, so the toolbar password button brings the same
        ' form back as the active child.
        Assert.False(f.Visible)
        Main.ToolStripPassword.PerformClick()
        Assert.IsType(Of frmCheckPWD)(Main.ActiveMdiChild)
        ' Clears the password for the other tests.
        Poke(227, 0)
    End Sub

    <Fact>
    Public Sub RestartSendsTheWarmAndTheColdStartCode()
        Main.ToolStripRestart.PerformClick()
        Dim f = DirectCast(Main.ActiveMdiChild, frmRestart)
        f.txtWarm.Text = "12345"
        Answering(Sub() f.btnWarm.PerformClick())
        Assert.Equal({"Warm start Successful!!!"}, Messages)
        Assert.Equal(12345, Ints(210, 1)(0))
        f.txtCold.Text = "12345"
        ' The confirmation box is only closed, not answered with Yes, so nothing is written to
        ' 211.
        Answering(Sub() f.btnCold.PerformClick())
        Assert.Equal({"Warning!!! All data will be force to system default. Continue???"}, Messages)
        Assert.Equal(0, Ints(211, 1)(0))
        Answering("Yes", Sub() f.btnCold.PerformClick())
        Assert.Equal(12345, Ints(211, 1)(0))
        ' Clears both 210 and 211.
        Poke(210, 0, 0)
    End Sub

    <Fact>
    Public Sub RestartRefusesAWrongCodeAndSendsNothing()
        Main.ToolStripRestart.PerformClick()
        Dim f = DirectCast(Main.ActiveMdiChild, frmRestart)
        f.txtWarm.Text = "1234"
        f.txtCold.Text = "1234"
        Answering(Sub() f.btnWarm.PerformClick())
        Assert.Equal({"Wrong Code, Please Try Again!!!"}, Messages)
        Answering(Sub() f.btnCold.PerformClick())
        Assert.Equal({"Wrong Code, Please Try Again!!!"}, Messages)
        ' Neither code register receives the rejected 1234.
        Assert.Equal(New Integer() {0, 0}, Ints(210, 2))
    End Sub

    <Fact>
    Public Sub EngineerPasswordCheckPassesLevelThreeAndAsksOtherwise()
        ' At block 3 the check passes without a message box or a password write, and it leaves
        ' gApp as it was.
        gApp = 3
        Answering(Sub() Assert.True(Main.CheckEngPassword()))
        Assert.Empty(Messages)
        Assert.Equal(3, gApp)
        Assert.Equal(0, Ints(227, 1)(0))
        Using g As New Gauge("I @201 1" & vbLf & "H @2031 0" & vbLf & "H @4457 " & F(1) & vbLf & "H @151 1 2 0 1 0 0 7 1 0", "--password 4321")
            ConnectTcp(g)
            Dim f = DirectCast(Open("Communication Setup"), frmNGNSetup)
            Answering(Sub() f.btnSubmit1.PerformClick(), "abc")
            Assert.Equal({"Please Enter correct Password!!!"}, Messages)
            Assert.Equal(" Password Mode : OPERATORS", Main.slbPasswordMode.Text)
            Assert.Equal(0, Ints(227, 1)(0))
            f.txtCommID1.Text = "99"
            Answering(Sub() f.btnSubmit1.PerformClick(), "777")
            ' A wrong password is still written to 227. No flash window opens and the port ID at
            ' 157 keeps its 7.
            Assert.Equal({"Enter Password Communication Fail!!!"}, Messages)
            Assert.False(Application.OpenForms.OfType(Of frmWriteFlash)().Any())
            Assert.Equal(777, Ints(227, 1)(0))
            Assert.Equal(7, Ints(151, 9)(6))
            ' With the stand's password, the mode shows ENGINEERS and the submit goes through to
            ' the flash write.
            Answering(Sub() f.btnSubmit1.PerformClick(), "4321")
            Assert.Equal(" Password Mode : ENGINEERS", Main.slbPasswordMode.Text)
            AssertFlashed()
            Assert.Equal(99, Ints(151, 9)(6))
            Disconnect()
            ' With no link the check fails silently.
            Answering(Sub() Assert.False(Main.CheckEngPassword()))
            Assert.Empty(Messages)
        End Using
    End Sub

End Class
