' The application views frmAPP1-4 (density and level), opened from the tree as a user does, against one stand-in:
' application #1 density, #2 level, #3 "Not Used" (a density block whose STD the gauge aborts), #4 not present.
Public Class ApplicationTests
    Implements IClassFixture(Of ApplicationTests.Stand)

    ''' <summary>
    ''' Shared fixture: xUnit builds one Stand for the whole class and hands it to every test's
    ''' constructor, so register writes made by one test stay visible to the tests after it. Tests
    ''' that change a register they did not mean to change put the old value back for that reason.
    ''' </summary>
    Public Class Stand
        Inherits Gauge
        Public Sub New()
            ' Regs is a Shared field of the outer class, so it is built before this call. It in
            ' turn reads only the constants Density and Level, which exist at compile time.
            MyBase.New(Regs)
        End Sub
    End Class

    ' Application-block registers, written for block 1 (@index); Block(n) moves them to application n.
    Private Const Density As String =
        "I @4137 u32 0x400|I @4155 u32 5000|I @4021 f32 1.025 0.998 45.2 22.5|I @4007 f32 25.5|I @4071 f32 24 0 3000.5 0.875|" &
        "I @4091 f32 100.25 200.5 0 0|I @4029 u32 7 9|H @2032 2|H @2373 1|H @4141 f32 1 0.077 2.65 0.08|H @2034 2|" &
        "H @4149 f32 0.1 0.2 0.3 0.4|H @2051 3 2 1 2|H @2121 1 5 0 2 0 1 1 2 0 0 1 0 0 1|H @2066 1|H @4157 f32 1.6|" &
        "H @2013 1|H @2191 1 0 1 1|H @4231 f32 20.5|H @4005 f32 0 100|H @4265 f32 20 0.0003|H @2171 2 60|" &
        "H @2177 15 6 24 10 30 45|H @4457 f32 1234.5|H @4463 f32 1200.25|H @2201 0 120|H @4281 f32 1 0.9 3000 1.5 0.7 2000 -2.5|" &
        "H @2221 1 1 2 2 0 0 0 0 1 1 1 0 0|H @4341 f32 10 20 30 40 1 2 3 4|H @2091 8 0 11 0 15 0|H @4181 f32 1 2 3 4 5 6|" &
        "H @2351 0 1 0 1|H @4501 f32 1.1 2.2 3.3 4.4|H @2241 1 1 0 2|H @4361 f32 1.5 1.2 0|H @2036 1 0 1 0 1|" &
        "H @4091 f32 30.1 12.5 4.5 7.5 100 0.9|H @4525 u32 100 200"
    ''' <summary>
    ''' Level fields sit at the same block-1 addresses as Density fields (4281, 4287, 2051, 2171);
    ''' only Block(2, …) gives them their own place in application 2.
    ''' </summary>
    Private Const Level As String =
        "I @4137 u32 0x400|I @4021 f32 2.5 0 0 0|H @2031 1|H @2032 2|H @2373 1|H @2036 1|H @4095 f32 4.5|H @2067 1 0 0 0|" &
        "H @2092 0 0 0 0 0|H @4281 f32 1|H @4287 f32 1.5|H @2051 2 2 2 2|H @2171 0 60|H @2201 0 120|H @2209 3|" &
        "H @4295 f32 1 0.95 1.1 0.9 1.2 0.85|H @4471 f32 3000 2900 2800"
    ''' <summary>
    ''' Density carries no type register 2031, so application 1's type 0 (the density layout) is set
    ''' here on its own. Block 2 takes its type 1 from the Level text's own 2031. Block 3 gets the
    ''' Density text plus input 2039 = 1. Block n lands at index + 4000·(n−1): application 3's 2031
    ''' is 2031 + 8000 = 10031, which gets 255, and 14031 is the same register in block 4.
    ''' </summary>
    Private Shared ReadOnly Regs As String = String.Join(vbLf, {"I @157 3 600 0 0", "I @161 7", "I @201 3", "H @209 1",
        Block(1, Density), "H @2031 0", Block(2, Level), Block(3, Density & "|I @2039 1"), "H @10031 255", "H @14031 0"})

    ''' <summary>
    ''' The fixture's Gauge, kept only to learn its port when connecting.
    ''' </summary>
    Private ReadOnly g As Gauge

    ''' <summary>
    ''' Runs before each test, because xUnit makes a new instance of the class per test.
    ''' </summary>
    Public Sub New(ByVal stand As Stand)
        g = stand
        ' Connects only when no port is open or the open one ends in this gauge's port. Tests
        ' after the first therefore reuse the link the first one opened, and a link left to
        ' another gauge by another class is replaced.
        If Not (gCommPortOpen AndAlso Main.slblPort.Text.EndsWith(":" & g.Port)) Then ConnectTcp(g)
    End Sub

    <Fact>
    Public Sub EachApplicationNodeOpensWhatTheGaugeReports()
        ' Opening a tree node sets the global gApp to the chosen application and names it in
        ' lblinfo.
        Open("Application #1")
        Assert.IsType(Of frmAPP1)(Main.ActiveMdiChild)
        Assert.Equal({"Application #1", "1"}, {Main.lblinfo.Text, CStr(gApp)})
        Open("Application #2")
        Dim f2 = DirectCast(Main.ActiveMdiChild, frmAPP2)
        Assert.Equal(2, gApp)
        ' A level application puts TabLevelSetup first in TabControl2.
        Assert.Same(f2.TabLevelSetup, f2.TabControl2.TabPages(0))
        Open("Application #4")
        ' Application #4 yields exactly one message and leaves no MDI child open.
        Assert.Equal({"Detector doesn't exist"}, Messages)
        Assert.Null(Main.ActiveMdiChild)
    End Sub

    ' Timer3 shows the live values with each measurement's decimal places; Refresh adds the units of each measurement.
    <Fact>
    Public Sub LiveDataRefreshesUntilAutoRefreshIsTurnedOff()
        Open("Application #1")
        Dim f = DirectCast(Main.ActiveMdiChild, frmAPP1)
        ' And evaluates both sides, so the assert needs the box checked and Timer3 running.
        Assert.True(f.chkAutoT.Checked And f.Timer3.Enabled)
        ' Cleared so that Pump waits for a fresh write by Timer3 rather than passing on the value
        ' the form showed when it opened.
        f.txtMea1ValueA.Text = ""
        Pump(Function() f.txtMea1ValueA.Text <> "", 10000)
        ' Values are input 4021 on, shown with the decimal places of 2051 (3 2 1 2). For example,
        ' 0.998 with 2 places shows as "1.00" and 22.5 shows as "22.50".
        Assert.Equal({"1.025", "1.00", "45.2", "22.50"}, {f.txtMea1ValueA.Text, f.txtMea2ValueA.Text, f.txtMea3ValueA.Text, f.txtMea4ValueA.Text})
        Assert.Equal("High Voltage Control is stable", f.lblHVControl.Text)
        Click(f.chkAutoT)
        ' Unchecking auto refresh stops Timer3 and clears gRefresh, so the button click that
        ' follows is the only read.
        Assert.False(f.Timer3.Enabled Or gRefresh)
        Do_(Sub() f.btnRefreshAction.PerformClick())
        ' Bulk Mass Flow, Bulk Volume Flow and Temperature take the mass, flow and temperature units of Input Configuration.
        Assert.Equal({"g/cc", "Short Tons/Hours", "US Gallon/Minutes", "°C"}, {f.lblUnit1A.Text, f.lblUnit2A.Text, f.lblUnit3A.Text, f.lblUnit4A.Text})
    End Sub

    <Fact>
    Public Sub DensityInputAndTemperatureSetupAreWrittenBack()
        ' OpenApp1 has already turned live polling off.
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpSetup)
        ' The pipe ID 12.5 is register 4093, the second float of the holding block at 4091.
        Assert.Equal({"5193 source head", "Co60", "Slurry", "12.5", "0.4"}, {f.cbxSourceHead.Text, f.cbxisotope.Text, f.cbxMaterialType.Text, f.txtPipeID.Text, f.txtSolPolyD.Text})
        f.txtPipeID.Text = "15.25"
        Do_(Sub() f.btnSubmitD.PerformClick())
        ' A float takes two registers, so the pipe ID written here is the one read at 4093.
        Assert.Equal(15.25F, Real(4093))
        ' Besides the pipe ID, the submit leaves 54321 in the register read as Int(228, 6), the
        ' same value the material-type submit leaves there.
        Assert.Equal(54321, Int(228, 6))
        Do_(Sub() f.TabControl2.SelectedTab = f.TabInputConfig)
        Assert.Equal({"Main Board 4-20mA #1", "m/sec", "1.6", "25.5"}, {f.cbxDensityInput.Text, f.cbxVelocityUnit.Text, f.txtBulkDensityValue.Text, f.txtRTDTemp.Text})
        f.cbxVelocityUnit.SelectedIndex = 0
        f.txtBulkDensityValue.Text = "1.75"
        Do_(Sub() f.btnSubmitDet1.PerformClick())
        ' 2134 is the fourteenth value of the list at 2121 (2121 + 13) and held 1, shown as
        ' "m/sec"; choosing list index 0 writes 0.
        Assert.Equal({1.75F, 0}, {Real(4157), Int(2134)})
        Do_(Sub() f.TabControl2.SelectedTab = f.TabTempComp)
        ' With the manual source chosen, only the hold value can be edited and the 4 mA field is
        ' disabled.
        Assert.Equal({"Manual Value", "20.5", "True", "False"}, {f.cbxTempInputSourceTC.Text, f.txtTempHoldTC.Text, CStr(f.txtTempHoldTC.Enabled), CStr(f.txtTemp4mA.Enabled)})
        f.txtTempHoldTC.Text = "33.5"
        Do_(Sub() f.btnSubmitTemp.PerformClick())
        Assert.Equal(33.5F, Real(4231))
    End Sub

    <Fact>
    Public Sub AdditionalMeasurementsAndGeneralAreWrittenBack()
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpSetup)
        Do_(Sub() f.TabControl2.SelectedTab = f.TabAdditionMeas)
        ' The measurement names and decimal place 2 come from the same block-1 registers the live
        ' view uses.
        Assert.Equal({"Bulk Mass Flow", "Bulk Volume Flow", "Temperature", "2"}, {f.cbxMeasurement2.Text, f.cbxMeasurement3.Text, f.cbxMeasurement4.Text, f.txtDecimalPlace2.Text})
        ' The last entry of a list goes to the gauge as 255.
        f.cbxLevelUnit4.SelectedIndex = f.cbxLevelUnit4.Items.Count - 1
        f.txtMaxSpan4.Text = "9.5"
        Do_(Sub() f.btnSubmitAddition.PerformClick())
        ' 2096 is the sixth value of the list at 2091 (it held 0). Max span 4 is the sixth float
        ' at 4181 (4181 + 2·5 = 4191), where it held 6.
        Assert.Equal({255, 9.5F}, {Int(2096), Real(4191)})
        Do_(Sub() f.TabControl2.SelectedTab = f.TabGeneral)
        ' Half-life, source activity and under-range limit are floats 1, 4 and 5 of the holding
        ' list at 4091 (30.1 at 4091, 7.5 at 4097, 100 at 4099). The raw count 7 is the first u32
        ' of input 4029.
        Assert.Equal({"Co60", "30.1", "7.5", "100", "7"}, {f.cbxSourceType.Text, f.txtHalfLife.Text, f.txtSourceActivity.Text, f.txtDetUnderRangeLimit.Text, f.txtTotalRawCount.Text})
        f.txtHalfLife.Text = "29.9"
        Do_(Sub() f.btnSubmitGeneral.PerformClick())
        Assert.Equal(29.9F, Real(4091))
    End Sub

    ' A hold value that is no number stops the hold submit before anything is written.
    <Fact>
    Public Sub TotalsActionsAndAlarmsAreWrittenBack()
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpTotal)
        Assert.Equal({"Measurement #1", "100.3", "10", "g/cc"}, {f.cbxTotalSource1.Text, f.txtTotalValue1.Text, f.txtThresholdLimit1.Text, f.txtEU1.Text})
        f.txtThresholdLimit2.Text = "25"
        Do_(Sub() f.btnSubmitTotal.PerformClick())
        ' Threshold 2 is the second float of the list at 4341 (4341 + 2 = 4343), which held 20.
        Assert.Equal(25.0F, Real(4343))
        f.cbxAllTotals.SelectedIndex = 2
        Do_(Sub() f.btnSubmitAllTotal.PerformClick())
        ' The all-totals choice lives at 2229, the ninth value of the list at 2221.
        Assert.Equal(2, Int(2229))
        Do_(Sub() f.TabControl1.SelectedTab = f.tpAction)
        Assert.Equal({"Live", "1.1", "Hold"}, {f.cbxHoldDensity.Text, f.txtHoldDensity.Text, f.cbxHoldFlow.Text})
        ' "abc" is not a number, so the whole submit stops: flow keeps 2.2 even though 7.5 was
        ' typed.
        f.txtHoldDensity.Text = "abc"
        f.txtHoldFlow.Text = "7.5"
        Do_(Sub() f.btnSubmitAction.PerformClick())
        Assert.Equal({1.1F, 2.2F}, {Real(4501), Real(4503)})
        f.txtHoldDensity.Text = "1.1"
        Do_(Sub() f.btnSubmitAction.PerformClick())
        ' Once both fields parse, both floats are written in one submit.
        Assert.Equal({1.1F, 7.5F}, {Real(4501), Real(4503)})
        Do_(Sub() f.TabControl1.SelectedTab = f.tpProcessAlarm)
        Assert.Equal({"Measurement #1", "1", "1.5"}, {f.cbxSourceID1.Text, f.txtActionDelay1.Text, f.txtSetPoint1.Text})
        f.txtActionDelay1.Text = "4"
        f.txtSetPoint1.Text = "1.75"
        Do_(Sub() f.btnSubmitArm.PerformClick())
        ' Action delay 1 is 2242, the second value of the list at 2241. Set point 1 is the first
        ' float at 4361.
        Assert.Equal({4, 1.75F}, {Int(2242), Real(4361)})
    End Sub

    ' A hold mode the list lacks ends the action read: Submit stays off, so the box's old choice cannot be written.
    <Fact>
    Public Sub AnOutOfRangeHoldModeLeavesTheActionSubmitOff()
        ' 5 is past the end of the hold-mode list, so the action read stops at this register.
        Poke(2352, 5)
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpAction)
        ' Written back to its old 1 after the read: later tests share the register, and Submit
        ' stays off anyway because nothing reads again.
        Poke(2352, 1)
        Assert.False(f.btnSubmitAction.Enabled)
    End Sub

    ' The gauge's time left (input 2032) reads 0, so a run ends after the fourth poll; 2039 = 0: not aborted.
    <Fact>
    Public Sub StandardizationRunsToItsEndThenIsAcceptedOrRejected()
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpStandardization)
        ' 2171–2172 hold type index 2 ("Pipe Full") and cycle time 60. The six values at 2177 give
        ' the date "15/06/24  10:30:45".
        Assert.Equal({"Pipe Full", "60", "15/06/24  10:30:45"}, {f.cboSTDType.Text, f.txtCycleTimeSTD.Text, f.txtLastSTDDT.Text})
        f.txtCycleTimeSTD.Text = "30"
        f.txtDensitySTD.Text = "1.2"
        Do_(Sub() f.btnStartSTD.PerformClick())
        ' Waits up to 9 s for the run's polling to end with gRefresh cleared. Because time left
        ' reads 0, it ends at the fourth poll.
        Pump(Function() Not gRefresh, 9000)
        ' Start writes the type to 2171, the typed cycle time to 2172 and 1 to 2173.
        Assert.Equal({2, 30, 1}, {Int(2171), Int(2172), Int(2173)})
        Assert.False(f.btnStartSTD.Enabled)
        ' The average count 1200.25 is the float at 4463. An empty abort label means input 2039
        ' read 0.
        Assert.Equal({"0", "1200.25", ""}, {f.txtTimeLeftSTD.Text, f.txtDetAVGCount.Text, f.lblAutoAbortSTD.Text})
        Assert.True(f.btnAccept.Enabled And f.btnAbortSTD.Enabled)
        Do_(Sub() f.btnAccept.PerformClick())
        ' Accept stores the run's count at 4271 and the typed density at 4281, then writes command
        ' 1 to 2175. The later Reject writes 2 to the same register.
        Assert.Equal({1200.25F, 1.2F, 1.0F}, {Real(4271), Real(4281), CSng(Int(2175))})
        Assert.True(f.btnStartSTD.Enabled And Not f.btnAccept.Enabled)
        ' Pipe Empty takes no density: the field is cleared; Reject and Abort write their own commands.
        f.cboSTDType.SelectedIndex = 1
        ' Index 1 is "Pipe Empty"; choosing it sets the density field to "0" and disables it.
        Assert.Equal({"0", "False"}, {f.txtDensitySTD.Text, CStr(f.txtDensitySTD.Enabled)})
        ' (Abort or Accept while the run is still polled hang the program: see the report on frmWriteFlash.)
        Do_(Sub() f.btnStartSTD.PerformClick())
        ' The run must have ended before Abort is pressed.
        Pump(Function() Not gRefresh, 9000)
        Do_(Sub() f.btnAbortSTD.PerformClick())
        ' Abort has its own register, 2174, apart from the 2175 of Accept and Reject.
        Assert.Equal(1, Int(2174))
        Do_(Sub() f.btnReject.PerformClick())
        Assert.Equal(2, Int(2175))
    End Sub

    ' The CAL run's time left (input 2041) reads 0 as well; Accept puts the run's count into the selected point.
    <Fact>
    Public Sub CalibrationRunFillsThePolynomialTable()
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpGaugeCalibrate)
        ' 2201 = 0 picks the Polynomial method, and 2202 holds the cycle time 120.
        Assert.Equal({"Polynomial", "120"}, {f.cbxCALMethod.Text, f.txtCycleTimeCAL.Text})
        f.txtCALDensity.Text = "1.33"
        f.txtCycleTimeCAL.Text = "20"
        Do_(Sub() f.btnStartCAL.PerformClick())
        Pump(Function() Not gRefresh, 9000)
        ' A CAL start writes the method to 2201, the cycle time to 2202 and 1 to 2203, the same
        ' layout as STD at 2171.
        Assert.Equal({0, 20, 1}, {Int(2201), Int(2202), Int(2203)})
        ' These are the floats of input 4071: temperature 24 at 4071, count 3000.5 at 4075 and
        ' ratio 0.875 at 4077.
        Assert.Equal({"3000.5", "0.875", "24"}, {f.txtDetAVGCountCAL.Text, f.txtCALSTDRatioLatest.Text, f.txtTemperatureCAL.Text})
        f.cbxCALPoint.SelectedIndex = 0
        Do_(Sub() f.btnAcceptCAL.PerformClick())
        ' Point 1 takes the three floats at 4281, 4283 and 4285. 4287, the next float, keeps its
        ' 1.5, and Accept writes 1 to 2205.
        Assert.Equal({1.33F, 0.875F, 3000.5F, 1.5F, 1.0F}, {Real(4281), Real(4283), Real(4285), Real(4287), CSng(Int(2205))})
        Do_(Sub() f.btnStartCAL.PerformClick())
        Pump(Function() Not gRefresh, 9000)
        Do_(Sub() f.btnAbortCAL.PerformClick())
        Assert.Equal(1, Int(2204))
        Do_(Sub() f.btnRejectCAL.PerformClick())
        Assert.Equal(2, Int(2205))
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage2)
        Do_(Sub() f.btnRefreshPOL.PerformClick())
        ' The slope is the seventh float of 4281 (4281 + 12 = 4293). The last STD count is read
        ' from 4457.
        Assert.Equal({"1.33", "-2.5", "1234.5"}, {f.txtCALDensityP1.Text, f.txtDensitySlope.Text, f.txtLastSTDCountCAL.Text})
        f.txtDensitySlope.Text = "-3"
        Do_(Sub() f.btnCALDataP.PerformClick())
        Assert.Equal(-3.0F, Real(4293))
        f.txtLastSTDCountCAL.Text = "1250"
        Do_(Sub() f.btnSubmitLastSTD.PerformClick())
        Assert.Equal(1250.0F, Real(4457))
    End Sub

    ' Application #2 is a level application: its own block (index + 4000), the level page and the breakpoint table.
    <Fact>
    Public Sub LevelApplicationUsesItsOwnBlockAndTheBreakpointTable()
        Open("Application #2")
        Dim f = DirectCast(Main.ActiveMdiChild, frmAPP2)
        Click(f.chkAutoT)
        Do_(Sub() f.btnRefreshAction.PerformClick())
        ' Application 2's live value is its own block's input 4021 + 4000, shown in feet.
        Assert.Equal({"2.50", "ft"}, {f.txtMea1ValueA.Text, f.lblUnit1A.Text})
        Do_(Sub() f.TabControl1.SelectedTab = f.tpSetup)
        Assert.True(f.btnSubmitLevel.CanSelect)
        ' Application #2 shows its detector length (block 2's 2036 and 4095) in the Detector #2 fields.
        Assert.Equal({"ft", "1", "1.5", "mm", "4.5"}, {f.cbxLevelUnit.Text, f.txtMinSpan.Text, f.txtMaxSpan.Text, f.cbxDetectorLengthUnit2.Text, f.txtDetectorLength2.Text})
        f.txtMaxSpan.Text = "2.5"
        f.cbxLevelUnit.SelectedIndex = 5
        Do_(Sub() f.btnSubmitLevel.PerformClick())
        ' Both writes land 4000 above the block-1 address: max span at 4287 + 4000 and the unit
        ' index at 2067 + 4000.
        Assert.Equal({2.5F, 5.0F}, {Real(8287), CSng(Int(6067))})
        Do_(Sub() f.TabControl1.SelectedTab = f.tpGaugeCalibrate)
        Assert.Equal({"Breakpoint Table"}, f.cbxCALMethod.Items.Cast(Of String)())
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage2)
        Do_(Sub() f.btnRefreshB1.PerformClick())
        ' Breakpoint 2's value 1.1 is the third float of 4295 in block 2. Its count 2900 is the
        ' second float of 4471. With 3 in block 2's 2209, panel 3 is enabled and panel 4 is not.
        Assert.Equal({"1.1", "2900", "True", "False"}, {f.txtCALB2.Text, f.txtCountB2.Text, CStr(f.panB3.Enabled), CStr(f.panB4.Enabled)})
        f.txtCALB2.Text = "1.15"
        Do_(Sub() f.btnSubmitB2.PerformClick())
        ' A point submit writes its number to 6207 and then the value and count as two floats at
        ' 8277 and 8279.
        Assert.Equal({2, 1.15F, 2900.0F}, {Int(6207), Real(8277), Real(8279)})
        Do_(Sub() f.btnDeleteB3.PerformClick())
        Assert.Equal({"Delete Point 3 successful!!!"}, Messages)
        ' Delete writes the point number 3 to 6208 and reports success.
        Assert.Equal(3, Int(6208))
    End Sub

    ' Application #3: its type "Not Used" only warns; frmAPP3's own point and totals reads (default-typed calls)
    ' use block 3, and the gauge's abort flag (input 2039 = 1) ends its standardization as "Aborted by System".
    <Fact>
    Public Sub ApplicationThreeWarnsReadsItsBlockAndShowsAStandardizationAbortedBySystem()
        Open("Application #3")
        ' Type 255 in 10031 brings up this one message, and the form still opens.
        Assert.Equal({"Application Type is set to""Not Used""" & vbCrLf & "Configure Application using the Setup Wizard"}, Messages)
        Dim f = DirectCast(Main.ActiveMdiChild, frmAPP3)
        Click(f.chkAutoT)
        Do_(Sub() f.TabControl1.SelectedTab = f.tpTotal)
        ' The threshold 30 is block 3's third float at 4341; it is untouched by application 1's
        ' earlier write to 4343.
        Assert.Equal({"100.3", "30"}, {f.txtTotalValue1.Text, f.txtThresholdLimit3.Text})
        f.txtThresholdLimit3.Text = "35"
        Do_(Sub() f.btnSubmitTotal.PerformClick())
        ' 4345 + 8000: the write goes to block 3, not block 1.
        Assert.Equal(35.0F, Real(12345))
        Do_(Sub() f.TabControl1.SelectedTab = f.tpGaugeCalibrate)
        Do_(Sub() f.TabControl4.SelectedTab = f.TabPage2)
        ' Block 3's copy of the polynomial floats still holds the Density text's values (1, 2000
        ' at 4291, −2.5). The CAL test wrote only block 1's copy.
        Assert.Equal({"1", "2000", "-2.5"}, {f.txtCALDensityP1.Text, f.txtCountP2.Text, f.txtDensitySlope.Text})
        Do_(Sub() f.TabControl1.SelectedTab = f.tpStandardization)
        Do_(Sub() f.btnStartSTD.PerformClick())
        Pump(Function() Not gRefresh, 9000)
        ' With input 2039 = 1 the run ends as aborted: Accept and Abort stay off and Start is
        ' enabled again.
        Assert.Equal({"Aborted by System", "False", "False", "True"}, {f.lblAutoAbortSTD.Text, CStr(f.btnAccept.Enabled), CStr(f.btnAbortSTD.Enabled), CStr(f.btnStartSTD.Enabled)})
        ' The start command went to block 3's 2173 (2173 + 8000).
        Assert.Equal(1, Int(10173))
    End Sub

    ' A level application hides the density, input and temperature pages and the totals, and offers level STD types.
    <Fact>
    Public Sub TheApplicationTypeChoosesTheLevelOrDensityLayout()
        ' Type 1 is tried first so that the loop ends with 0 back in 2031, the density type the
        ' other tests expect from application 1.
        For Each type As Integer In {1, 0}
            Poke(2031, type)
            Dim f = OpenApp1()
            ' The opened form decides the page list from 2031 when it opens.
            Dim pages = f.TabControl2.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name).ToList()
            Dim std = f.cboSTDType.Items.Cast(Of String)().ToList()
            If type = 1 Then
                Assert.Equal({"TabLevelSetup", "TabAdditionMeas", "TabGeneral"}, pages)
                ' A level application removes the totals page from TabControl1.
                Assert.DoesNotContain(f.tpTotal, f.TabControl1.TabPages.Cast(Of TabPage)())
                Assert.Equal({"Empty", "Not Empty"}, std)
                Assert.Equal("STD Level Value", f.lblSTDValue.Text)
                Do_(Sub() f.TabControl1.SelectedTab = f.tpSetup)
                Assert.True(f.btnSubmitLevel.CanSelect)
            Else
                Assert.Equal({"TabDensitySetup", "TabInputConfig", "TabTempComp", "TabAdditionMeas", "TabGeneral"}, pages)
                Assert.Equal({"None", "Pipe Empty", "Pipe Full", "Bypassed"}, std)
                Assert.Equal("STD Density Value", f.lblSTDValue.Text)
            End If
        Next
    End Sub

    ' Material type: its two writes, the save to flash, then the page read back (the flash write waits for that read).
    <Fact>
    Public Sub MaterialTypeIsWrittenSavedToFlashAndReadBack()
        Dim f = OpenApp1()
        Do_(Sub() f.TabControl1.SelectedTab = f.tpSetup)
        ' Kept so that the original choice can be restored at the end.
        Dim old As Integer = f.cbxMaterialType.SelectedIndex
        ' Clears 228 so that the 54321 checked below must come from this submit.
        Poke(228, 0)
        ' The next choice, wrapping to 0 from the last one: with three entries, index 2 becomes 0.
        f.cbxMaterialType.SelectedIndex = (old + 1) Mod f.cbxMaterialType.Items.Count
        Do_(Sub() f.btnSubmitMaterialType.PerformClick())
        Assert.Equal((old + 1) Mod f.cbxMaterialType.Items.Count, Int(2035))
        Assert.Equal(54321, Int(228, 6))
        ' Restores the material type for the tests after this one.
        Poke(2035, old)
    End Sub

    ''' <summary>
    ''' Opens application 1 and unchecks auto refresh, so Timer3 no longer polls while a test reads
    ''' and writes pages.
    ''' </summary>
    Private Function OpenApp1() As frmAPP1
        Open("Application #1")
        Dim f = DirectCast(Main.ActiveMdiChild, frmAPP1)
        Click(f.chkAutoT)
        Return f
    End Function

End Class
