' The detector views (tree nodes Detector #1-#4): frmDetector1-4, frmIP2010Det1-4 and frmTalratraDetector,
' each reached from the program's start through PC Setup's Connect and a tree click, against the stand-in.
' One stand-in serves the class (a connect costs seconds); every test opens its view afresh and leaves
' application #1's type as it found it.
Public Class DetectorTests
    Implements IClassFixture(Of DetectorTests.SharedGauge)

    ' Identity, engineer level, application #1 density and a last STD count (Connect opens frmAPP1, not the wizard).
    Private Const Start As String = "I @157 3 600 0 0" & vbLf & "I @201 3" & vbLf & "H @2031 0" & vbLf & "H @4457 f32 1234.5" & vbLf

    ' Detectors #1, #3 and #4 present (#2 absent). #1 standard (or Talratra while application #1 is of type 2),
    ' #3 IP2010, #4 standard; a value in every block their tabs read. Blocks 3 and 4 are given by index with
    ' Block(), which moves @n to @(n + 4000 x (block - 1)).
    Public Const Values As String = Start & "I @161 13
I @2082 1
H @2141 1 30
H @2145 5 10
H @2151 100 9000 1
H @4211 f32 12.5
H @4215 f32 99.5
H @2371 1 0 0 1 1 20 60
H @4541 f32 1100.5 1050.25 1.5 2.5 25.5
H @4521 u32 8888 777
H @2036 1
H @4095 f32 2.5
H @2001 1 0 1 0 0 0 1 0
H @4001 f32 4 20 0 100 50 0 4.1 50 12.2 100 19.9
I @2001 0x21
I @4001 f32 42.5 10.8 2345.678
H @2011 1 0 1 0 0 0 0 1
H @4033 f32 0 5 0 0 77 0 100.1 50 200.2 100 300.3
I @2006 0x4
I @4007 f32 36.6 1234.5
H @2040 1
I @4171 f32 36.6 1.1 40.2 1010 0 2.2 3.3 0 0 3.6 1005 0 0 1
I @2901 2 15 65 66
I @2905 74 97 110 32 48 49 32 50 48 50 48 32 49 50 58 48 48 58 48 48
I @4137 u32 0x400
I @2081 3 3 0 0 7 2
I @4131 u32 0 0 0 0x400 100 200 12000 150 0 0 0 210 12345 55
I @2100 7
H @2376 20
I @4195 f32 3.5
H @4545 f32 1.5 2.5 25.5
I @3081 f32 45.5
I @4021 f32 1.025 0.998 45.2 22.5
H @50011 1 0 1 1
H @50114 2
H @52217 f32 1150.5
H @50105 1
H @52333 f32 10.5 45 20.25
H @50020 2 3
H @50101 0 0 1
H @50106 1
H @52355 f32 30 0.9
H @52377 f32 1 2 3 4 5 6 7 8 9 10
H @50215 100 900 1
H @52501 f32 88.5
H @52329 f32 1.5
H @50022 1 2 3 4 5 6 7 8 11 12 13 14 15 16 17 18 21 22 23 24 25 26 27 28
H @52201 f32 0.5 0.6 0.7 0.8 0.9 1.1 1.2 1.3
I @51795 f32 1.024 5 12 0.5 30 4.096 100 2 3 0.1 5 1 2 40
I @51015 f32 25.5
I @51791 f32 0.8 0.7
I @50001 100 200 300 400 500 600 700 800 900 1000 0 1100 1200 1300 1400 1500 1600 1 0 0 5 6
I @50011 128
I @51823 f32 4 0.5
"

    Public Class SharedGauge
        Implements IDisposable
        Public ReadOnly G As New Gauge(Values & Block(3, "I @2082 0
H @2141 1 33
H @4541 f32 1100.5 1050.25 1.5 2.5 25.5
H @4529 u32 11 12 13 14 15
H @4561 u32 21 22 23 24
H @4545 f32 1.5 2.5 25.5
H @4551 f32 3.25 4.75
I @2100 8
") & Block(4, "I @2082 1
H @2141 1 44
I @2100 9
"))
        Public Sub Dispose() Implements IDisposable.Dispose
            G.Dispose()
        End Sub
    End Class

    Private ReadOnly g As Gauge

    Public Sub New(ByVal fixture As SharedGauge)
        g = fixture.G
        If Not (gCommPortOpen AndAlso Main.slblPort.Text.EndsWith(":" & g.Port)) Then ConnectTcp(g)
    End Sub

    <Fact>
    Public Sub DetectorNodeOpensTheViewThatPresenceBitsAndDetectorTypeChoose()
        Open("Detector #2")
        Assert.Equal({"Detector doesn't exist"}, Messages)
        Assert.Null(Main.ActiveMdiChild)
        Open("Detector #1")
        Assert.IsType(Of frmDetector1)(Main.ActiveMdiChild)
        Open("Detector #3")
        Assert.IsType(Of frmIP2010Det3)(Main.ActiveMdiChild)
        Assert.Equal(3, gApp)
        Open("Detector #4")
        Assert.IsType(Of frmDetector4)(Main.ActiveMdiChild)
        Assert.Equal(4, gApp)
        ' Application #1 of type 2 (Talratra) gives detector #1 the Talratra view.
        AsTalratra(Sub()
                       Open("Detector #1")
                       Assert.IsType(Of frmTalratraDetector)(Main.ActiveMdiChild)
                   End Sub)
        Main.ActiveMdiChild.Dispose()
    End Sub

    <Fact>
    Public Sub DetectorViewReadsEachTabAndSubmitsEachBlock()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        ' Setup (the first tab) is read on opening; Refresh reads it again.
        Assert.Same(f.TabPage2, f.TabControl2.SelectedTab)
        f.txtDensityTC.Text = ""
        Click(f.btnRefreshDet)
        Assert.Equal({"5", "10", "100", "Enable", "12.5", "99.5"},
                     {f.txtDensityTC.Text, f.txtFlowTC.Text, f.txtMinThresholdHold.Text, f.cbxXrayThreshold.Text, f.txtDynamicThreshold.Text, f.txtSafeguardThreshold.Text})
        Assert.Equal({"Yes", "4 Wire RTD", "start CAL or STD", "20", "60", "1050.25", "777", "8888"},
                     {f.cbxHV0.Text, f.cbxRTDWireType.Text, f.cbxCALSTDControl.Text, f.txtLastTC.Text, f.txtCALSTDTime.Text,
                      f.txtHVValue1.Text, f.txtMinWCount1.Text, f.txtWCount1.Text})
        f.cbxDynamicTracking.SelectedIndex = 0
        f.txtDynamicTC.Text = "45"
        f.txtHVValue0.Text = "1200.25"
        f.txtMaxThresholdHold.Text = "8000"
        f.txtDetectorLength.Text = "3.75"
        Assert.True(Submit(f.btnSubmitDet))
        Assert.True(ReadBack(2141, 2, 3, 2))
        Assert.Equal({0, 45}, gIntValStruc.IntVal.Take(2))
        Assert.True(ReadBack(2151, 3, 3, 2))
        Assert.Equal({100, 8000, 1}, gIntValStruc.IntVal.Take(3))
        Assert.True(ReadBack(4541, 2, 3, 0))
        Assert.Equal({1200.25F, 1050.25F}, gRealValStruc.RealVal.Take(2))
        Assert.True(ReadBack(4095, 1, 3, 0))
        Assert.Equal(3.75F, gRealValStruc.RealVal(0))

        ' Current input: settings, scaling, the status word spelt out and the live values.
        f.TabControl2.SelectedTab = f.TabPage14
        Assert.Equal({"Temperature", "°F", "3 Point CAL", "4", "Manual, High Alarm", "42.5", "10.8", "2345.678"},
                     {f.cboInputTypeD.Text, f.cboEUD.Text, f.cbxCALPointD.Text, f.txtMinVoltD.Text,
                      f.txtStatusD.Text, f.txtLiveValueD.Text, f.txtCurrentValueD.Text, f.txtRawValueD.Text})
        f.txtMaxValueD.Text = "250"
        f.cbxManualD.SelectedIndex = 1
        Assert.True(Submit(f.btnSubmitAID))
        Assert.True(ReadBack(2001, 8, 3, 2))
        ' The form sets slots 0, 2 and 4-7 (type, unit, manual, calibration, CAL points, flow time unit).
        Assert.Equal({1, 1, 1, 0, 1, 0}, {0, 2, 4, 5, 6, 7}.Select(Function(i) gIntValStruc.IntVal(i)))
        Assert.True(ReadBack(4001, 5, 3, 0))
        Assert.Equal({4.0F, 250.0F, 50.0F}, {0, 3, 4}.Select(Function(i) gRealValStruc.RealVal(i)))

        ' RTD input.
        f.TabControl2.SelectedTab = f.TabPage15
        Assert.Equal({"Temperature", "°F", "100", "Live, I/O Failed", "36.6", "1234.5"},
                     {f.cboInputTypeR.Text, f.cboEUR.Text, f.txtEUMaxValueR.Text, f.txtStatusR.Text, f.txtLiveValueR.Text, f.txtRawValueR.Text})
        f.txtMaxVoltR.Text = "10"
        Assert.True(Submit(f.btnSubmitAIR))
        Assert.True(ReadBack(4033, 2, 3, 0))
        Assert.Equal(10.0F, gRealValStruc.RealVal(1))

        ' Status: counts, board version and compile date, decoded status words; Auto Refresh reads it every 3 s.
        f.TabControl2.SelectedTab = f.TabPage16
        Assert.Equal({"12345", "55", "02.015AB", "Jan 01 2020 12:00:00", "HV ctl stable  (1 of 1)", "High Voltage Control is stable"},
                     {f.txtFilterDataCount.Text, f.txtCountPerSec.Text, f.txtIBPVersion.Text, f.txtCompileDTIBP.Text,
                      f.cbxSystemStatusSummary.Text, f.lblHVControl1.Text})
        Click(f.chkAuto1)
        Assert.True(f.Timer1.Enabled AndAlso gRefresh)
        f.txtIBPVersion.Text = ""
        Assert.True(Pump(Function() f.txtIBPVersion.Text = "02.015AB", 4000))
        Click(f.chkAuto1)
        Assert.False(f.Timer1.Enabled OrElse gRefresh)

        ' Diagnosis/HV: Submit HV control asks first; "No" sends nothing, any other answer writes the block.
        f.TabControl2.SelectedTab = f.TabPage17
        Assert.Equal({"7", "45.5", "1.5", "2.5", "3.5"},
                     {f.txtHVControlTC.Text, f.txtCPUTemp.Text, f.txtLasHVControl1D.Text, f.txtLastHVStep1D.Text, f.txtStableHVStep1.Text})
        f.TabControl2.SelectedTab = f.TabPage2
        f.txtLastTemp.Text = "30.5"
        f.txtMinWCount1.Text = "999"
        Answering("No", Sub() Click(f.btnSubmitHVC))
        Assert.True(ReadBack(4545, 3, 3, 0))
        Assert.Equal(25.5F, gRealValStruc.RealVal(2))
        Assert.True(Submit(f.btnSubmitHVC))
        Assert.True(ReadBack(4545, 3, 3, 0))
        Assert.Equal({1.5F, 2.5F, 30.5F}, gRealValStruc.RealVal.Take(3))
        Assert.True(ReadBack(4521, 2, 3, 4))
        Assert.Equal({8888UL, 999UL}, gUnsignLongValStruc.LongVal.Take(2))
        Click(f.btnCancelDet)
        Assert.Null(Main.ActiveMdiChild)
    End Sub

    <Fact>
    Public Sub CountChartRunsOnTheDataRateTimerAndFreezes()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        f.TabControl2.SelectedTab = f.TabPage1
        f.samplePeriod.Value = 250
        Click(f.runPB)
        Assert.True(f.dataRateTimer.Enabled)
        Assert.Equal(250, f.dataRateTimer.Interval)
        ' Each tick shifts the count read from 4155 (12345) into the last place of the series the chart draws.
        Dim series As Double() = DirectCast(GetType(frmDetector1).GetField("dataSeries1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Double())
        Assert.True(Pump(Function() series(series.Length - 1) = 12345, 5000))
        Click(f.freezePB)
        Assert.False(f.dataRateTimer.Enabled)
        ' Leaving the Count tab while the chart runs freezes it too.
        Click(f.runPB)
        f.TabControl2.SelectedTab = f.TabPage16
        Assert.True(f.freezePB.Checked)
        Assert.False(f.dataRateTimer.Enabled)
        Click(f.btnCancel)
    End Sub

    <Fact>
    Public Sub IP2010ViewAlsoReadsAndSubmitsItsAgcAndHvBlocks()
        ' Detector #3: everything in block 3 except the CPU temperature (system block).
        Open("Detector #3")
        Dim f As frmIP2010Det3 = DirectCast(Main.ActiveMdiChild, frmIP2010Det3)
        Assert.Equal({"1100.5", "11", "12", "13", "14", "15", "21", "22", "23", "24", "3.25", "4.75"},
                     {f.txtHVValue0.Text, f.txtLastAWinCnt0.Text, f.txtLastATailCnt0.Text, f.txtLastAWinCnt1.Text,
                      f.txtLastATailCnt1.Text, f.txtLastStabCnt.Text, f.txtAGCFastHVThres.Text, f.txtAGCLowEvtLimit.Text, f.txtAGCTime.Text,
                      f.txtAGCExtraWinCnt.Text, f.txtLasHV1Ctrl.Text, f.txtAGCHVStabThres.Text})
        f.txtAGCTime.Text = "33"
        f.txtAGCHVStabThres.Text = "5.5"
        Assert.True(Submit(f.btnSubmitDet))
        Assert.True(ReadBack(4561, 4, 3, 4, block:=3))
        Assert.Equal({21UL, 22UL, 33UL, 24UL}, gUnsignLongValStruc.LongVal.Take(4))
        Assert.True(ReadBack(4551, 2, 3, 0, block:=3))
        Assert.Equal({3.25F, 5.5F}, gRealValStruc.RealVal.Take(2))
        ' HV control: "No" sends nothing; otherwise the window counts and HV #2 control go out as well.
        f.txtLastStabCnt.Text = "16"
        f.txtLasHV1Ctrl.Text = "6.5"
        Answering("No", Sub() Click(f.btnSubmitHVC))
        Assert.True(ReadBack(4529, 5, 3, 4, block:=3))
        Assert.Equal(15UL, gUnsignLongValStruc.LongVal(4))
        Assert.True(Submit(f.btnSubmitHVC))
        Assert.True(ReadBack(4529, 5, 3, 4, block:=3))
        Assert.Equal({11UL, 12UL, 13UL, 14UL, 16UL}, gUnsignLongValStruc.LongVal.Take(5))
        ' Diagnosis: its own HV time constant, the system's CPU temperature, HV #2's last control (4551).
        f.TabControl2.SelectedTab = f.TabPage17
        Assert.Equal({"8", "45.5", "6.5"}, {f.txtHVControlTC.Text, f.txtCPUTemp.Text, f.txtLasHVControl2D.Text})
        Click(f.btnCancelDet)
    End Sub

    <Fact>
    Public Sub TalratraDetectorReadsAndSubmitsItsTabs()
        AsTalratra(Sub()
                       Open("Detector #1")
                       Dim f As frmTalratraDetector = DirectCast(Main.ActiveMdiChild, frmTalratraDetector)
                       Assert.Equal({"Yes", "Co60", "start CAL or STD", "2", "1150.5", "Detector Start Position(ft)", "45", "1.00 in", "4 ft", "Down",
                                     "Brute Force(BF)", "30", "10", "900", "Enable", "88.5", "1.5"},
                                    {f.cbxHV0.Text, f.cbxSourceType.Text, f.cbxCALSTDControl.Text, f.cbxProjectPolyOrder.Text, f.txtHVValue0.Text,
                                     f.lblStartPosition.Text, f.txtTouchAngle.Text, f.cbxBinSize.Text, f.cbxDetectorLength.Text, f.cbxDetectorDirection.Text,
                                     f.cbxReconstructionMethod.Text, f.txtHistogramTimeConstant.Text, f.txtDetectorCoeffa9.Text, f.txtMaxThresholdHold.Text,
                                     f.cbxXrayThreshold.Text, f.txtSafeguardThreshold.Text, f.txtDetectorDeadZone.Text})
                       f.cbxDetectorDirection.SelectedIndex = 0
                       f.txtHistogramTimeConstant.Text = "45"
                       f.txtDetectorCoeffa0.Text = "1.5"
                       Assert.True(Submit(f.btnSubmitSetup))
                       Assert.True(ReadBack(50101, 3, 3, 2))
                       Assert.Equal({0, 0, 0}, gIntValStruc.IntVal.Take(3))
                       ' The histogram period is one value: the next one (52357) keeps what it held.
                       Assert.True(ReadBack(52355, 2, 3, 0))
                       Assert.Equal({45.0F, 0.9F}, gRealValStruc.RealVal.Take(2))
                       Assert.True(ReadBack(52377, 2, 3, 0))
                       Assert.Equal({1.5F, 2.0F}, gRealValStruc.RealVal.Take(2))

                       f.TabControl1.SelectedTab = f.TabPage2
                       Assert.Equal({"1", "11", "28", "0.5", "1.3"},
                                    {f.txtAMPLowThreshold0.Text, f.txtAMPHighThreshold0.Text, f.txtAMPSumThreshold7.Text, f.txtResistanceRatio0.Text, f.txtResistanceRatio7.Text})
                       f.txtAMPHighThreshold0.Text = "111"
                       f.txtResistanceRatio0.Text = "0.55"
                       Assert.True(Submit(f.btnSubmitGeneral))
                       Assert.True(ReadBack(50022, 24, 3, 6))
                       Assert.Equal({1UI, 111UI, 28UI}, {gUIntValStruc.IntVal(0), gUIntValStruc.IntVal(8), gUIntValStruc.IntVal(23)})
                       Assert.True(ReadBack(52201, 1, 3, 0))
                       Assert.Equal(0.55F, gRealValStruc.RealVal(0))

                       f.TabControl1.SelectedTab = f.TabPage3
                       Assert.Equal({"Temperature", "°F", "4 Wire RTD", "77", "Live, I/O Failed", "36.6"},
                                    {f.cboInputTypeR.Text, f.cboEUR.Text, f.cbxRTDWireType.Text, f.txtManualValueR.Text, f.txtStatusR.Text, f.txtLiveValueR.Text})
                       f.txtManualValueR.Text = "80"
                       Assert.True(Submit(f.btnSubmitAIR))
                       Assert.True(ReadBack(4033, 5, 3, 0))
                       Assert.Equal(80.0F, gRealValStruc.RealVal(4))

                       f.TabControl1.SelectedTab = f.TabPage4
                       Assert.Equal({"TalratraPro Power Supply", "TalratraPro", "7", "2", "02.015AB", "40", "25.5", "0.7"},
                                    {f.txtPowerType.Text, f.txtPrempType.Text, f.txtCPLDVersion.Text, f.txtTalratraProBoardRev.Text, f.txtIBPVersion.Text,
                                     f.txtADCBoardTemp.Text, f.txtRTDTemperature.Text, f.txtPulsesignalAmpavg.Text})
                       f.TabControl1.SelectedTab = f.TabPage5
                       Assert.Equal({"100", "1200", "6", "128", "4.000", "0.500", "Detector Length (ft)"},
                                    {f.txtADCCountVref1024V.Text, f.txtDACCount.Text, f.txtBottomDeadZone.Text, f.txtBinNumber.Text, f.txtDetectorLength.Text,
                                     f.txtBinSize.Text, f.lblDetectorLength.Text})
                       Click(f.Button4)
                   End Sub)
        Assert.Null(Main.ActiveMdiChild)
    End Sub

    <Fact>
    Public Sub OtherNumberedViewsUseTheirOwnBlock()
        ' frmDetector2-4 differ from frmDetector1 in the block: their settings sit at index + 4000 x (n - 1), the
        ' CPU temperature stays in the system block, and they have no detector length.
        Open("Detector #4")
        Dim f As frmDetector4 = DirectCast(Main.ActiveMdiChild, frmDetector4)
        Assert.Equal("44", f.txtDynamicTC.Text)
        f.txtDynamicTC.Text = "45"
        Assert.True(Submit(f.btnSubmitDet))
        Assert.True(ReadBack(2141, 2, 3, 2, block:=4))
        Assert.Equal({1, 45}, gIntValStruc.IntVal.Take(2))
        f.TabControl2.SelectedTab = f.TabPage17
        Assert.Equal({"9", "45.5"}, {f.txtHVControlTC.Text, f.txtCPUTemp.Text})
        Click(f.btnCancelDet)
    End Sub

    <Fact>
    Public Sub SubmitNeedsItsTabReadAndTheEngineerLevel()
        ' With the port closed nothing is read, so Submit stays disabled.
        Disconnect()
        Open("Detector #1")
        Dim d As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        Click(d.btnRefreshDet)
        Assert.False(d.btnSubmitDet.Enabled OrElse d.btnSubmitHVC.Enabled)
        Click(d.btnCancelDet)
        ' Level 2 (technicians): Submit asks for the password and sends it to 227; it goes on only if 201 then
        ' reads 3 (the stand-in's password is 4321).
        Using pw As New Gauge(Start & "I @201 2" & vbLf & "H @2031 2" & vbLf & "I @161 1" & vbLf & "I @2082 1" & vbLf & "H @50022 5", "--password 4321")
            ConnectTcp(pw)
            Open("Detector #1")
            Dim f As frmTalratraDetector = DirectCast(Main.ActiveMdiChild, frmTalratraDetector)
            f.TabControl1.SelectedTab = f.TabPage2
            f.txtAMPLowThreshold0.Text = "6"
            Assert.False(Submit(f.btnSubmitGeneral, "abc"))
            Assert.Equal({"Please Enter correct Password!!!"}, Messages)
            Assert.False(Submit(f.btnSubmitGeneral, "1111"))
            Assert.Equal({"Enter Password Communication Fail!!!"}, Messages)
            Assert.Equal(" Password Mode : TECHNICIANS", Main.slbPasswordMode.Text)
            Assert.True(ReadBack(50022, 1, 3, 6))
            Assert.Equal(5UI, gUIntValStruc.IntVal(0))
            Assert.True(Submit(f.btnSubmitGeneral, "4321"))
            Assert.Equal(" Password Mode : ENGINEERS", Main.slbPasswordMode.Text)
            Assert.True(ReadBack(50022, 1, 3, 6))
            Assert.Equal(6UI, gUIntValStruc.IntVal(0))
            Click(f.Button1)
            Disconnect()
        End Using
    End Sub

    ' Load swaps Setup into the first place and hides three pages; the Setup page shows at once (Mono left it
    ' hidden until another tab was chosen).
    <Fact>
    Public Sub DetectorViewsOpenShowingTheirSetupPage()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        Assert.Same(f.TabPage2, f.TabControl2.SelectedTab)
        Assert.True(f.TabPage2.Visible)
        Open("Detector #3")
        Dim d As frmIP2010Det3 = DirectCast(Main.ActiveMdiChild, frmIP2010Det3)
        Assert.True(d.TabPage2.Visible)
        Click(d.btnCancelDet)
    End Sub

    ' A tree click that comes while a view's read waits for its reply opens nothing and leaves that view as it
    ' was; the next click opens the node.
    <Fact>
    Public Sub TreeClickDuringAViewsReadLeavesTheViewRunning()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        f.TabControl2.SelectedTab = f.TabPage1
        f.txtDensityTC.Text = ""
        Dim clicked As Boolean
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               If clicked OrElse Not New Diagnostics.StackTrace().GetFrames().Any(Function(fr) fr.GetMethod().Name = "EthernetWrite") Then Return
                               clicked = True
                               Open("Detector #3")
                           End Sub
        t.Start()
        f.TabControl2.SelectedTab = f.TabPage2
        t.Dispose()
        Assert.True(clicked)
        Assert.Same(f, Main.ActiveMdiChild)
        Assert.NotEqual("", f.txtDensityTC.Text)
        Open("Detector #3")
        Assert.IsType(Of frmIP2010Det3)(Main.ActiveMdiChild)
        Click(DirectCast(Main.ActiveMdiChild, frmIP2010Det3).btnCancelDet)
    End Sub

    ' A setup box that holds no number stops Submit before its block: nothing is flashed and the density time
    ' constant keeps its value instead of taking the slot the block before left in the buffer.
    <Fact>
    Public Sub SubmitWithABoxThatIsNotANumberWritesNoStaleValue()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        f.txtDensityTC.Text = "abc"
        Assert.False(Submit(f.btnSubmitDet))
        Assert.Equal({5, 10}, Ints(2145, 2))
        Click(f.btnCancelDet)
    End Sub

    ' The D and R pages own six of their eight settings and the R page three of its five reals: Submit sends the
    ' others (2002/2004, 2012/2014, the R min/max values at 4037/4039) as the gauge holds them, not as another
    ' read left the shared buffer.
    <Fact>
    Public Sub InputPagesSendTheGaugesOwnValuesForSlotsTheyDoNotShow()
        Poke(2002, 3) : Poke(2004, 4) : Poke(2012, 5) : Poke(2014, 6)
        gRealValStruc.RealVal(0) = -10 : gRealValStruc.RealVal(1) = 150
        Assert.True(Main.ModbusWrite(4037, 2, 16, 0, 0))
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        f.TabControl2.SelectedTab = f.TabPage15
        Assert.True(ReadBack(2001, 8, 3, 2) AndAlso ReadBack(4001, 5, 3, 0))
        Assert.True(Submit(f.btnSubmitAIR))
        Assert.Equal({5, 6}, {Int(2012), Int(2014)})
        Assert.Equal({-10.0F, 150.0F}, Reals(4037, 2))
        f.TabControl2.SelectedTab = f.TabPage14
        Assert.True(ReadBack(2011, 8, 3, 2))
        Assert.True(Submit(f.btnSubmitAID))
        Assert.Equal({3, 4}, {Int(2002), Int(2004)})
        Click(f.btnCancelDet)
    End Sub

    ' HV control likewise: a last time constant that holds no number sends no stale value to 2376 and nothing to
    ' flash.
    <Fact>
    Public Sub HvControlWithABoxThatIsNotANumberWritesNoStaleValue()
        Open("Detector #1")
        Dim f As frmDetector1 = DirectCast(Main.ActiveMdiChild, frmDetector1)
        f.txtLastTC.Text = ""
        Assert.False(Submit(f.btnSubmitHVC))
        Assert.Equal(20, Int(2376))
        Click(f.btnCancelDet)
    End Sub

    ' The IP2010 view's CPLD status lists "None" only with no flag up: switch 1 set beside both (active-low)
    ' voltage bits shows that switch alone.
    <Fact>
    Public Sub CpldStatusShowsASetSwitchRatherThanNone()
        Using own As New Gauge(Start & "I @161 1" & vbLf & "I @2082 0" & vbLf & "I @2084 0x61")
            ConnectTcp(own)
            Open("Detector #1")
            Dim f As frmIP2010Det1 = DirectCast(Main.ActiveMdiChild, frmIP2010Det1)
            f.TabControl2.SelectedTab = f.TabPage16
            Assert.Equal({"SW1  (1 of 1)"}, f.cbxCPLDStatus.Items.Cast(Of String)())
            Click(f.btnCancelDet)
            Disconnect()
        End Using
    End Sub

    ' A count read that fails adds no point: with the gauge gone, the IP2010 chart keeps the last count it read
    ' rather than plotting 0.
    <Fact>
    Public Sub CountChartAddsNoPointForAFailedRead()
        Using own As New Gauge(Start & "I @161 2" & vbLf & Block(2, "I @2082 0|I @4155 u32 12345"))
            ConnectTcp(own)
            Open("Detector #2")
            Dim f As frmIP2010Det2 = DirectCast(Main.ActiveMdiChild, frmIP2010Det2)
            f.TabControl2.SelectedTab = f.TabPage1
            ' One second between ticks leaves the message loop idle time while reads fail.
            f.samplePeriod.Value = 1000
            Click(f.runPB)
            Dim series As Double() = DirectCast(GetType(frmIP2010Det2).GetField("dataSeries1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Double())
            Assert.True(Pump(Function() series(series.Length - 1) = 12345, 5000))
            own.Dispose()
            ' Each tick that gets past Freeze sets the flag before its read.
            gReadContinue = False
            Assert.True(Pump(Function() gReadContinue, 15000))
            Click(f.freezePB)
            Assert.Equal(12345.0, series(series.Length - 1))
            Click(f.btnCancel)
            Disconnect()
        End Using
    End Sub

    ' A tick whose count read fails (here the gauge has gone) adds no sample: the count before is not charted
    ' again with a new time.
    <Fact>
    Public Sub CountChartAddsNoSampleWhenTheCountReadFails()
        Using gone As New Gauge(Values & Block(3, "I @2082 0"))
            ConnectTcp(gone)
            Open("Detector #3")
            Dim f As frmIP2010Det3 = DirectCast(Main.ActiveMdiChild, frmIP2010Det3)
            f.TabControl2.SelectedTab = f.TabPage1
            ' A tick whose read fails takes longer than 250 ms: at that period the next tick is always due.
            f.samplePeriod.Value = 1000
            Click(f.runPB)
            Dim stamps As Date() = DirectCast(GetType(frmIP2010Det3).GetField("timeStamps", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Date())
            Assert.True(Pump(Function() stamps(stamps.Length - 1) <> Nothing, 5000))
            Dim failed As Integer
            Dim counting As EventHandler = Sub(s, e) If Main.txtStatus.Text.EndsWith("Unable to connect,Time out..." & vbCrLf) Then failed += 1
            AddHandler Main.txtStatus.TextChanged, counting
            Try
                gone.Dispose()
                Assert.True(Pump(Function() failed >= 1, 30000))
                Dim last As Date = stamps(stamps.Length - 1)
                Assert.True(Pump(Function() failed >= 3, 30000))
                Assert.Equal(last, stamps(stamps.Length - 1))
            Finally
                RemoveHandler Main.txtStatus.TextChanged, counting
                Click(f.btnCancel)
            End Try
            Disconnect()
        End Using
    End Sub

    ' ---- helpers ----

    ''' <summary>Runs an action while application #1 is of type 2 (Talratra), as the wizard sets it.</summary>
    Private Sub AsTalratra(ByVal act As Action)
        gApp = 1
        gIntValStruc.IntVal(0) = 2
        Main.ModbusWrite(2031, 1, 16, 2, 0)
        Try
            act()
        Finally
            gApp = 1
            gIntValStruc.IntVal(0) = 0
            Main.ModbusWrite(2031, 1, 16, 2, 0)
            gApplication(0) = 0
        End Try
    End Sub

    ''' <summary>Presses an enabled Submit button (message boxes closed, input boxes answered with inputs), waits
    ''' for the flash window to finish and tells whether it reported a successful write to flash.</summary>
    Private Function Submit(ByVal button As Button, ByVal ParamArray inputs() As String) As Boolean
        Assert.True(button.Enabled)
        Main.txtStatus.Clear()
        Answering(Sub()
                      Click(button)
                      Pump(Function() Not Application.OpenForms.OfType(Of frmWriteFlash)().Any() AndAlso
                               (Not Main.txtStatus.Text.Contains("Please wait") OrElse Main.txtStatus.Text.Contains("Write to Flash S") OrElse
                                Main.txtStatus.Text.Contains("Write to Flash F")), 5000)
                  End Sub, inputs)
        Return Main.txtStatus.Text.Contains("Write to Flash Successful")
    End Function

End Class
