' The Talratra application view (frmTalratraProApp, application #1 of type 2) and the vessel profile graphic
' (frmTalratraProfile, toolbar Graphic), against one stand-in holding a Talratra application.
Public Class TalratraTests
    Implements IClassFixture(Of TalratraTests.Stand)

    Public Class Stand
        Inherits Gauge
        Public Sub New()
            MyBase.New(String.Join(vbLf, Regs.Split("|"c)))
        End Sub
    End Class

    ' 50236 (CAL status) starts at 1, idle; 50105 (length unit) 1 = ft; 50106 = 1 shows the Self CAL page.
    Private Const Regs As String =
        "I @157 3 600 0 0|I @161 1|I @201 3|H @209 1|I @4137 u32 0x400|I @4021 f32 1.234 2.5 35.5 4.75|H @2031 2|" &
        "H @6031 0|H @10031 255|H @14031 255|H @4457 f32 1234.5|H @2051 3 2 1 2|H @50101 0 0 0|H @50104 0 1|" &
        "H @50105 1|H @50106 1|H @50107 1|H @50108 2 1 2 3 6|H @50113 10|H @50115 0 1 0 1|H @50119 1 0|H @50121 1|" &
        "H @50019 5|H @50245 1|H @52357 f32 0.5 1.5 2.5 3.5 4.5 5.5 6.5 7.5 8.5 9.5|H @52349 f32 0.05 12|" &
        "H @52341 f32 0.9 0.8 0.7 0.6 0.5 0.4 0.3|H @52317 f32 0 100 2 0 3 1 0 45 10 30 5 120|H @50242 1|H @50237 60|" &
        "H @52543 f32 1.05|H @54085 f32 1.45|H @54083 u32 111|H @55623 u32 222|H @50236 1|" &
        "H @50301 1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16|H @55701 f32 1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16|" &
        "H @2351 0 1 0 1|H @4501 f32 1.1 2.2 3.3 4.4|H @2241 1 1 0 2|H @4361 f32 1.5 1.2 0|" &
        "I @50011 10|I @51823 f32 120|I @51825 f32 0.5 40|I @50020 3|I @51013 u32 0|I @2042 0|I @51827 f32 40|" &
        "I @51019 f32 10 20 30 40 50 60 70 80 90 100|I @54001 f32 1.9 1.8 1.7 1.6 1.5 1.4 1.3 1.2 1.1 1.0|" &
        "I @52833 f32 0 10 20 30 40 50 60 70 80 90"

    Private ReadOnly g As Gauge

    Public Sub New(ByVal stand As Stand)
        g = stand
        If Not (gCommPortOpen AndAlso Main.slblPort.Text.EndsWith(":" & g.Port)) Then ConnectTcp(g)
    End Sub

    ' The view polls once a second until Auto Refresh is unticked; a Point Density takes the density unit,
    ' Interface and the rag layer elevations the length unit, "Not Used" none. The elevation-based types come from
    ' 50115, not from 50108's first value.
    <Fact>
    Public Sub ApplicationOneOfTypeTwoOpensTheTalratraViewWithLiveData()
        Dim f = OpenTal()
        Assert.Equal({"1.234", "2.50", "35.5", "4.75"}, {f.txtMea1ValueA.Text, f.txtMea2ValueA.Text, f.txtMea3ValueA.Text, f.txtMea4ValueA.Text})
        Assert.Equal({"Measurement #1 (Point Density)", "g/cc", "ft", "ft", "N/A"}, {f.lblM1.Text, f.lblUnit1A.Text, f.lblUnit2A.Text, f.lblUnit3A.Text, f.lblUnit4A.Text})
        Assert.False(f.TimerMeasurement.Enabled Or gRefresh)
        Assert.Equal({"1", "2"}, f.cbxCALPoint.Items.Cast(Of String)())
        Assert.Equal({0, 1, 0, 1}, {f.cbxElevationBasedType1.SelectedIndex, f.cbxElevationBasedType2.SelectedIndex, f.cbxElevationBasedType3.SelectedIndex, f.cbxElevationBasedType4.SelectedIndex})
    End Sub

    ' An empty "Number of backfill part" stops General before its block; the real at 52323, which the page does not
    ' show, keeps its value.
    <Fact>
    Public Sub MeasurementSetupGeneralAndUnitsAreWrittenBack()
        Dim f = OpenTal()
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage1)
        Assert.Equal({"3", "Point Density", "0.5", "1.5"}, {f.txtDecimalPlace1.Text, f.cbxMeasurementType1.Text, f.txtMinRagLayerDensity.Text, f.txtMaxRagLayerDensity.Text})
        f.txtMaxRagLayerDensity.Text = "1.75"
        f.txtEBCPDensity4.Text = "0.95"
        Do_(Sub() f.btnSubmitMeaSetup.PerformClick())
        Assert.Equal({1.75F, 0.95F}, {Real(52359), Real(52375)})
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage3)
        Assert.Equal({"100", "47", "0.9", "5"}, {f.txtVesselOuterDiameter.Text, f.txtVesselRadius.Text, f.txtBetaValue.Text, f.txtNumberBFP.Text})
        f.txtSourceElevation.Text = "50"
        f.txtNumberBFP.Text = ""
        Do_(Sub() f.btnSubmitGeneral.PerformClick())
        Assert.Equal(45.0F, Real(52331))
        f.txtNumberBFP.Text = "5"
        Do_(Sub() f.btnSubmitGeneral.PerformClick())
        Assert.Equal({50.0F, 100.0F, 0.0F, 5.0F}, {Real(52331), Real(52319), Real(52323), CSng(Int(50019, 6))})
        f.cbxDensityUnit.SelectedIndex = 3
        f.cbxDetectorLengthUnit.SelectedIndex = 4
        Do_(Sub() f.btnSubmitUnit.PerformClick())
        Assert.Equal({3, 4}, {Int(50104), Int(50105)})
        Poke(50104, 0, 1)
    End Sub

    ' The run follows the gauge's CAL status (holding 50236), which the test moves while the run is polled:
    ' idle, then 3 (started), then 4 (data ready), which ends the run.
    <Fact>
    Public Sub CalibrationRunFollowsTheGaugesStatus()
        Dim f = OpenTal()
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage4)
        Assert.Equal({"1", "60"}, {f.cbxCALPoint.Text, f.txtCycleTimeCAL.Text})
        f.txtCycleTimeCAL.Text = "45"
        f.txtCALDensity.Text = "1.2"
        Soon(Function() gRefresh AndAlso Not f.btnStartCAL.Enabled, Sub() Poke(50236, 3))
        Soon(Function() f.lblStatus.Text = "Calibartion  Started.", Sub() Poke(50236, 4))
        Do_(Sub() f.btnStartCAL.PerformClick())
        Pump(Function() Not gRefresh, 12000)
        Assert.Equal({"Calibration Data Ready", "111", "True"}, {f.lblStatus.Text, f.txtDetAVGCountCAL.Text, CStr(f.btnAcceptCAL.Enabled)})
        Assert.Equal({1, 45, 1}, {Int(50242), Int(50237), Int(50239)})
        Assert.Equal(1.2F, Real(52543))
        Do_(Sub() f.btnAcceptCAL.PerformClick())
        Assert.Equal(1, Int(50241))
        Do_(Sub() f.btnStartCAL.PerformClick())
        Pump(Function() Not gRefresh, 6000)
        Do_(Sub() f.btnRejectCAL.PerformClick())
        Assert.Equal(2, Int(50241))
        Do_(Sub() f.btnStartCAL.PerformClick())
        Pump(Function() Not gRefresh, 6000)
        Do_(Sub() f.btnAbortCAL.PerformClick())
        Assert.Equal(1, Int(50240))
    End Sub

    ' CAL point 1's bin size is the detector length in inches (120 ft = 1440 in) over the bin count.
    <Fact>
    Public Sub CalPointsAndTheSelfTableAreReadAndWritten()
        Dim f = OpenTal()
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage4)
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage6)
        Do_(Sub() f.btnRefreshDG1.PerformClick())
        Assert.Equal({"120", "ft", "10", "1.05", "111", "144"}, {f.txtDetectorLength.Text, f.cbxDetectorLengthUnit.Text, f.txtBinNumber.Text, f.txtCALDensity1.Text, f.txtTotalCount1.Text, f.txtBinSize.Text})
        Assert.Equal(10, f.DataGridView1.Rows.Count)
        f.txtCALDensity1.Text = "1.1"
        Do_(Sub() f.btnSubmitDG1.PerformClick())
        Assert.Equal(1.1F, Real(52543))
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage7)
        Do_(Sub() f.btnRefreshDG2.PerformClick())
        Assert.Equal({"1.45", "222"}, {f.txtCALDensity2.Text, f.txtTotalCount2.Text})
        f.txtCALDensity2.Text = "1.5"
        Do_(Sub() f.btnSubmitDG2.PerformClick())
        Assert.Equal(1.5F, Real(54085))
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage19)
        Do_(Sub() f.btnRefreshSelf.PerformClick())
        Assert.Equal({"3", "0"}, {f.txtStartBin3.Text, f.txtEndBin3.Text})
        f.txtEndBin3.Text = "7"
        Do_(Sub() f.btnSubmitSelf.PerformClick())
        Assert.Equal({3, 7}, {Int(50303, 6), Int(50687, 6)})
    End Sub

    <Fact>
    Public Sub HistogramAlarmsAndActionsAreShownAndWritten()
        Dim f = OpenTal()
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage18)
        Assert.Equal("10", f.txtBinNumberH.Text)
        Assert.Equal(10, f.DataGridView3.Rows.Count)
        Assert.Equal("30.000", CStr(f.DataGridView3.Rows(2).Cells(1).Value))
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage8)
        Assert.Equal({"Live", "1.1", "Greater than"}, {f.cbxHoldDensity.Text, f.txtHoldDensity.Text, f.cbxElevationBasedType1.Text})
        f.cbxHoldDensity.SelectedIndex = 1
        Do_(Sub() f.btnSubmitAction.PerformClick())
        Assert.Equal(1, Int(2351))
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage9)
        Assert.Equal({"1", "1.5"}, {f.txtActionDelay1.Text, f.txtSetPoint1.Text})
        f.txtSetPoint1.Text = "2.25"
        Do_(Sub() f.btnSubmitArm.PerformClick())
        Assert.Equal(2.25F, Real(4361))
    End Sub

    ' An emptied hold value stops the action submit: the value an earlier read left in the buffer is not written.
    <Fact>
    Public Sub AnEmptyHoldValueIsNotWrittenFromAnEarlierRead()
        Dim f = OpenTal()
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage8)
        f.cbxHoldFlow.SelectedIndex = 1
        f.txtHoldFlow.Text = ""
        Dim held As Single = Reals(4501, 2)(1)
        Reals(4361, 2)
        Assert.True(f.btnSubmitAction.Enabled)
        Do_(Sub() f.btnSubmitAction.PerformClick())
        Assert.Equal(held, Reals(4501, 2)(1))
    End Sub

    ' Graphic opens only for a Talratra application #1 (application #2's node, of another type, leaves #1's as it
    ' is) and reads the vessel at once (radius = (OD - insulation - wall - liner) / 2) with the density scale set by
    ' bin 1's density (the block at 54001, which 50106 = 1 selects); a dead zone that is no number becomes 0; a
    ' density refresh with Log Profile appends to Profile.txt beside the program.
    <Fact>
    Public Sub ProfileGraphicShowsTheVesselBinsAndDensityProfile()
        Dim log As String = Path.Combine(App_Path(), "Profile.txt")
        If File.Exists(log) Then File.Delete(log)
        OpenTal()
        Open("Application #2")
        Do_(Sub() Main.tbGraphic.PerformClick())
        Dim f = DirectCast(Main.ActiveMdiChild, frmTalratraProfile)
        Assert.Equal({"10", "100", "47", "ft", "0.5", "1.9000"}, {f.txtBinNumber.Text, f.txtVesselOuterDiameter.Text, f.txtVesselRadius.Text, f.cbxDetectorLengthUnit.Text, f.txtMinRagLayerDensity.Text, f.lblD5.Text})
        Assert.Equal({"Histogram", "Density Profile", "Rag Layer"}, f.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
        f.txtBinNumber.Text = "12"
        Do_(Sub() f.btnSubmitDG.PerformClick())
        Assert.Equal(12, Int(50113))
        Do_(Sub() f.btnRefreshDG.PerformClick())
        Assert.Equal("20.000", CStr(f.DataGridView1.Rows(1).Cells(1).Value))
        Do_(Sub() f.TabControl1.SelectedTab = f.TabPage3)
        f.txtTopDeadZone.Text = "abc"
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtTopDeadZone, {EventArgs.Empty})
        f.txtBottomDeadZone.Text = "2"
        Do_(Sub() f.btnSubmitDen.PerformClick())
        Assert.Equal({0, 2}, {Int(50119, 6), Int(50120, 6)})
        ' Log Profile turns Auto Refresh on; the user turns it off once the profile is logged.
        Soon(Function() File.Exists(log), Sub() f.chkAutoTD.Checked = False)
        f.chkLogProfile.Checked = True
        Pump(Function() Not gRefresh, 8000)
        Assert.False(f.chkLogProfile.Checked)
        Assert.Equal({"40", "30.000", "1.600"}, {f.txtProgress.Text, CStr(f.DataGridView2.Rows(3).Cells(0).Value), CStr(f.DataGridView2.Rows(3).Cells(1).Value)})
        Assert.Contains("***Profile Data**", File.ReadAllText(log))
        Assert.Contains("1.900    1.800", File.ReadAllText(log))
    End Sub

    ' Opens application #1 and unticks Auto Refresh once its one-second poll has run.
    Private Function OpenTal() As frmTalratraProApp
        Soon(Function() TypeOf Main.ActiveMdiChild Is frmTalratraProApp AndAlso gRefresh, Sub() Click(DirectCast(Main.ActiveMdiChild, frmTalratraProApp).chkAutoT))
        Open("Application #1")
        Pump(Function() Not gRefresh, 5000)
        Return Assert.IsType(Of frmTalratraProApp)(Main.ActiveMdiChild)
    End Function

    ' Runs act from a timer once ready, while a polling loop of the program runs; never inside a Modbus exchange.
    Private Sub Soon(ByVal ready As Func(Of Boolean), ByVal act As Action)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               If Not ready() OrElse New Diagnostics.StackTrace().GetFrames().Any(Function(fr) fr.GetMethod().Name = "EthernetWrite") Then Return
                               t.Dispose()
                               act()
                           End Sub
        t.Start()
    End Sub

End Class
