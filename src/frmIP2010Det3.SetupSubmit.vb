Imports System.Threading
Imports System.Drawing.FontStyle
Imports ZENBEZO.common

Partial Public Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

    ' The next data sample due time.
    'chart data end------------------------------------------------

    Private Sub drawChart1(ByVal viewer As ChartDirector.WinChartViewer)

        '===============================================================================
        ' Create a XYChart object of size 800 x 340 pixels
        '==============================================================================

        Dim objchart1 As New ChartDirector.XYChart(800, 340, &HF4F4F4, &H0, 1)
        ' The frame uses the form's own back colour so the rounded corners blend into the window.
        objchart1.setRoundedFrame(ChartDirector.Chart.CColor(BackColor))

        ' Set the plot area with a white background and light grey grid lines.
        objchart1.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        ' Clipping keeps lines that run outside the axis range inside the plot area.
        objchart1.setClipping()

        ' Add a title to the chart using 15 pts Times Bold Italic font
        objchart1.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground( _
            &HDDDDDD, &H0, ChartDirector.Chart.glassEffect())

        ' Add a legend box at (3, 23). Use 8pts Arial Bold as font.
        ' Set the background and border color to Transparent.
        Dim legendBox As ChartDirector.LegendBox = objchart1.addLegend2(3, 23, GlobalVar.gNumberofDetector, "Arial Bold", 8)
        ' &HFF000000 is ChartDirector's transparent colour, used for both the legend background
        ' and its border.
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)

        ' Add a title to the y axis using 9pts Arial Bold font
        objchart1.yAxis().setTitle("Count", "Arial Bold", 9)


        ' Set the tick density of the x axis
        objchart1.xAxis().setTickDensity(75, 15)

        objchart1.xAxis().setWidth(2)
        objchart1.yAxis().setWidth(2)


        ' ---- there can be more than 1 trace ----
        ' check the number of detectors ...
        ' there are up to 10 traces (graphs) to be displayed, as can be
        ' seen in the code below...

        If timeStamps(UBound(timeStamps)) <> Nothing Then

            ' The window spans interval times sample count, ending now. For example, a 1000 ms
            ' interval with 60 stamps gives 1000 * 60 / 1000 = 60 s, so the axis runs from 60
            ' seconds ago to now.
            objchart1.xAxis().setDateScale(System.DateTime.Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), System.DateTime.Now)

            objchart1.xAxis().setLabelFormat("{value|hh:nn:ss}")

            Dim layer As ChartDirector.LineLayer = objchart1.addLineLayer2()
            layer.setXData(timeStamps)

            'For chart 1 :Detector Counts
            If gNumberofDetector >= 1 Then
                ' The legend text carries the newest value to two decimals, with ChartDirector
                ' markup colouring the label background to match its trace.
                layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" + _
                    objchart1.formatValue(data1, " {value|2} "))
            End If

            If gNumberofDetector >= 2 Then
                layer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" + _
                    objchart1.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            End If

            If gNumberofDetector >= 3 Then
                layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" + _
                    objchart1.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            End If

            If gNumberofDetector >= 4 Then
                layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" + _
                    objchart1.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            End If

            If gNumberofDetector >= 5 Then
                layer.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" + _
                    objchart1.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))


            End If

            If gNumberofDetector >= 6 Then
                layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" + _
                    objchart1.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            End If

            If gNumberofDetector >= 7 Then
                layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" + _
                    objchart1.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            End If

            If gNumberofDetector >= 8 Then
                layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" + _
                    objchart1.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            End If

            If gNumberofDetector >= 9 Then
                layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" + _
                    objchart1.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            End If

            If gNumberofDetector >= 10 Then
                layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" + _
                    objchart1.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
            End If

        End If

        ' Assign the chart to the WinChartViewer
        WinChartViewer1.Image = objchart1.makeImage()

    End Sub

    Private Sub frmDetector3_Activated(ByVal sender As Object, _
       ByVal e As System.EventArgs) Handles Me.Activated
        ' The state is reset to Normal first so the fixed position below is applied to the visible
        ' window.
        Me.WindowState = FormWindowState.Normal
        Dim DetectorPosition As New Point
        DetectorPosition.X = 0
        ' A negative Y lifts the form above the top edge by the label height plus 5 pixels.
        ' Because this runs on every activation, any move the user makes is undone.
        DetectorPosition.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = DetectorPosition
    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Me.Disposed

        gReadContinue = False
        Me.dataRateTimer.Enabled = False
        freezePB.Checked = True
        Timer1.Enabled = False

        gRefresh = False
        MDINGN.Refresh()

    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmDetector_Load(ByVal sender As Object, _
           ByVal e As System.EventArgs) Handles MyBase.Load

        bDetExist = True                ' Ideally this will be read from device
        bInterfacePROType = True        ' to be read from device

        ' Set the next data sample time to now
        Me.nextDataTime = DateTime.Now

        ' This must run while both pages are still in TabControl2, or SwapTabPages throws.
        ' HideTabPage quietly skips pages that are already gone, so it can be called again safely.
        SwapTabPages(Me.TabPage1, Me.TabPage2)
        HideTabPage(Me.TabPage5)
        HideTabPage(Me.TabPage4)
        HideTabPage(Me.TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        Me.TabPage2.Show()


        If gCommPortOpen = True Then
            ' Values are only read back when the port is open. Otherwise the fields keep their
            ' designer defaults.
            ReadOnce()
        End If

    End Sub
    ''' <summary>
    ''' Removing a page that is not present is treated as a no-op rather than an error.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If Me.TabControl2.TabPages.Contains(tp) = False Then
            Exit Sub
        End If

        Me.TabControl2.TabPages.Remove(tp)
    End Sub
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        If (Me.TabControl2.TabPages.Contains(tp1) = False Or _
            Me.TabControl2.TabPages.Contains(tp2) = False) Then
            Throw New ArgumentException( _
                "TabPages must be in the TabCotrols TabPageCollection.")
        End If

        Dim Index1 As Integer = Me.TabControl2.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = Me.TabControl2.TabPages.IndexOf(tp2)
        ' Both indexes are read before either assignment, so the second assignment still puts tp1
        ' into tp2's old slot.
        Me.TabControl2.TabPages(Index1) = tp2
        Me.TabControl2.TabPages(Index2) = tp1
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged

        If TabControl3.SelectedTab Is tpDetector1 Then

        ElseIf TabControl3.SelectedTab Is tpDetector2 Then

        ElseIf TabControl3.SelectedTab Is tpDetector3 Then

        ElseIf TabControl3.SelectedTab Is tpDetector4 Then

        ElseIf TabControl3.SelectedTab Is tpDetector5 Then

        ElseIf TabControl3.SelectedTab Is tpDetector6 Then

        ElseIf TabControl3.SelectedTab Is tpDetector7 Then

        ElseIf TabControl3.SelectedTab Is tpDetector8 Then

        ElseIf TabControl3.SelectedTab Is tpDetector9 Then

        End If


    End Sub


    Private Sub nudDetector_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' This global decides both how many traces drawChart1 adds and the legend column count.
        ' Values above 10 add no further traces.
        gNumberofDetector = nudDetector.Value
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Reading and the timer are stopped before the form is disposed, so no further samples
        ' arrive for this form.
        gReadContinue = False
        Me.dataRateTimer.Enabled = False
        freezePB.Checked = True

        gRefresh = False

        Me.Dispose()
    End Sub

    Private Sub txtMinThresholdHold_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnRefreshDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet.Click
        ReadOnce()
    End Sub

    Private Sub btnCancelDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet.Click
        gReadContinue = False
        Me.dataRateTimer.Enabled = False
        freezePB.Checked = True

        gRefresh = False

        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Opening the detector values page stops continuous reading and the sample timer. freezePB is
    ''' checked so the freeze control shows the stopped state.
    ''' </summary>
    Private Sub TabControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.Click

        ' In viewing the Detector 1 - 9 values, need to stop reading
        ' data continuosly

        If TabControl2.SelectedTab Is TabPage2 Then
            gReadContinue = False
            Me.dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
    End Sub

    Private Const sNameModule As String = "frmIP2010Det3"

    Private Sub btnSubmitDet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click

        On Error GoTo errproc
        ' The engineer password is checked before anything is written. A refusal returns with the
        ' device untouched.
        If MDINGN.CheckEngPassword() = False Then Exit Sub

        ' The pauses space the Modbus writes apart: 100 ms before the first block and 50 ms
        ' between blocks.
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        '====Dynamic Threshold_Detector====
        '2141 -2142 	xEE.93-xEE.94 	Dynamic Tracking, Dynamic Time constant 	2/R/W 	Dynamic Tracking: 0: 不使用动态跟踪 1: 使用动态跟踪; Dynamic Time constant: 0.01~0xffff
        gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
        ' Text boxes are converted implicitly to the numeric fields. Empty or non-numeric text
        ' raises a conversion error, which jumps to errproc after any earlier blocks have already
        ' been written.
        gIntValStruc.IntVal(1) = txtDynamicTC.Text

        ' Each block below writes its registers straight to the device. A failed write beeps and
        ' leaves at once, so blocks already sent stay written on the instrument, later blocks are
        ' skipped and nothing is saved to flash.
        If MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) = False Then 'Write to Device 2 uint starting at modbus address 2141
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If



        '2371 	xEE.E3 - xEF.06 	Hi Voltage 0,1,AGC-Enable ,RTD Type,Last Calibration Time Constant ,CALSTD Control,Calibration Time Constant
        '2371: Hi Voltage 0:0 逻辑关断  1:1  逻辑接通
        '2372: Hi Voltage 1:0 逻辑关断  1:1  逻辑接通
        '2373: AGC-Enable:0 不使能AGC功能  1:使能AGC功能
        '2374: RTD Type::0 PT100 1:PT1000
        '2375: Last Calibration Time Constant 1sec―255sec 
        '2376: CALSTD Control::0 OFF 1:ON
        '2377: Calibration Time Constant  0.01-0xffff
        Me.Cursor = Cursors.WaitCursor

        System.Threading.Thread.Sleep(50)
        ' Combo boxes send their SelectedIndex as the register value, so item order is the value
        ' encoding and reordering items changes what the device receives. With nothing selected
        ' the index is -1, and that is what gets stored.
        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        ' The AGC-Enable slot is always sent as 0 here, whatever the form shows.
        gIntValStruc.IntVal(2) = 0
        gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
        gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
        gIntValStruc.IntVal(5) = txtLastTC.Text
        gIntValStruc.IntVal(6) = txtCALSTDTime.Text

        If MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) = False Then 'Write to Device 7 uint starting at modbus address 2371
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '=====================================================================


        '4541 –4542 	xF11.88 - xF11.89 	Hi Voltage 0, Hi Voltage 1
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)
        ' These values are stored as reals, so fractional text is kept rather than rounded.
        gRealValStruc.RealVal(0) = txtHVValue0.Text
        gRealValStruc.RealVal(1) = txtHVValue1.Text
        If MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) = False Then 'Write to Device 2 Real starting at modbus address 4541
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        '2145 	xEE.95-xEE.96 	Density filter Time Constant,Flow filter Time constant 	2/R/W 	0x0010-0xffff 
        System.Threading.Thread.Sleep(50)
        gIntValStruc.IntVal(0) = txtDensityTC.Text
        gIntValStruc.IntVal(1) = txtFlowTC.Text
        If MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) = False Then 'Write to Device 2 uint starting at modbus address 2145
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        '2151 –2152  	xEE.A7-xEE.A8 	Min Threshold Hold and Max Threshold Hold
        '2153 	xEE.A9 	X-ray Spectrum Threshold
        System.Threading.Thread.Sleep(50)
        gIntValStruc.IntVal(0) = txtMinThresholdHold.Text
        gIntValStruc.IntVal(1) = txtMaxThresholdHold.Text
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
        If MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) = False Then 'Write to Device 3 uint starting at modbus address 2151
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        '       4211 –4212  	xF11.1A-xF11.1B 	Dynamic Threshold, (Old Safeguard Threshold)
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)
        gRealValStruc.RealVal(0) = txtDynamicThreshold.Text

        ' The two single reals at 4211 and 4215 are not adjacent, so each goes out in its own
        ' write.
        If MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) = False Then 'Write to Device 1 Real starting at modbus address 4211
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)
        gRealValStruc.RealVal(0) = txtSafeguardThreshold.Text

        If MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) = False Then 'Write to Device 1 Real starting at modbus address 4215
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        '=====AGC Settings=====
        'All of this is in the AGC Settings

        If bDetExist And bInterfacePROType Then
            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(50)

            ' Load always sets both flags True, so this AGC block runs on every submit.
            gUnsignLongValStruc.LongVal(0) = txtAGCFastHVThres.Text 'AGC Hi Threshold
            gUnsignLongValStruc.LongVal(1) = txtAGCLowEvtLimit.Text 'AGC LowEvent limit
            gUnsignLongValStruc.LongVal(2) = txtAGCTime.Text 'AGC Time
            gUnsignLongValStruc.LongVal(3) = txtAGCExtraWinCnt.Text 'AGC Extra widow Count


            '542 	xF11.E2 - xF11.E5 	AGC Hi Threshold, AGC LowEvent limit, AGC Time, AGC Extra widow Count
            '543 	xF11.E6 - xF11.E9 	HV Stable Threshold, HG-0 Stable Threshold, HG-1 Stable Threshold, HG-2 Stable Threshold
            '544 	xF11.EA - xF11.ED 	Pump Suck    Threshold, Semi-Lo-0    Threshold, Semi-Lo-1    Threshold, Lo-0  Stable Threshold
            '545 	xF11.EE - xF11.F2 	Lo-1 Stable Threshold, Lo-2 Stable Threshold, Semi-Lo-0 Trig Threshold, Semi-Lo-0 Hys Threshold
            '546 	xF11.F3 - xF11.F6 	Semi-Lo-1 Trig Threshold, Semi-Lo-1 Hys Threshold[S], Semi-Lo-2 Trig Threshold[S], Semi-Lo-2 Hys Threshold
            '547 	xF11.F7 - xF11.FA 	Hi Threshold, HG-0 Trig Threshold, HG-0 Hys Threshold, HG-1 Trig Threshold
            '548 	xF11.FB - xF11.FE 	HG-1 Hys Threshold, HG-2 Trig Threshold, HG-2 Hys Threshold, Hi-0 Trig Threshold
            '549 	xF11.FF - xF12.02 	Hi-0 Hys Threshold, Hi-1 Trig Threshold, Hi-1 Hys Threshold, Hi-2 Trig Threshold
            '550 	xF12.03 - xF12.06 	Hi-2 Hys Threshold, PUMP OFF Threshold[S], PUMP OFF Threshold High, PUMP OFF Threshold Low
            '4553 	xF12.09 	HV Stable Th
            'This is used to write unsigned long

            If MDINGN.ModbusWrite(4561, 4, 16, gULongType, gSwapByte) = False Then 'Write to Device 4 unsigned long starting at modbus address 4561
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Only a 10 ms pause is used between the two AGC writes, against 50 ms elsewhere.
            System.Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtAGCHVStabThres.Text 'HV stable threshold
            If MDINGN.ModbusWrite(4553, 1, 16, gRealtype, gSwapByte) = False Then 'Write to Device 1 Real starting at modbus address 4553
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        End If      'End of special settings

        'MODBUS write to flash memory
        Me.Cursor = Cursors.WaitCursor
        ' The save to flash is reached only when every write above succeeded. After any early exit
        ' or conversion error, the instrument keeps the new register values without saving them to
        ' flash.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

        Exit Sub


errproc:

        ' Conversion errors and runtime errors in any write block end here, reporting the module
        ' name with the error text.
        Me.Cursor = Cursors.Default
        MsgBox(ErrorToString() & ". " & "Modbus writing error encountered from " & sNameModule & ".")


    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click

        ReadOnce()


    End Sub



End Class    'End of form
