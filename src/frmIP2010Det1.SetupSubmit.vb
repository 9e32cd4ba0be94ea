Imports ChartDirector

Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    Private Sub drawChart(ByVal viewer As WinChartViewer)

        ' Create a XYChart object of size 800 x 340 pixels
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)

        ' Set the rounded frame to the form's back color
        c.setRoundedFrame(Chart.CColor(Me.BackColor))

        ' Set the plotarea at (55, 62) and of size 720 x 245 pixels, with white background. Turn
        ' on both horizontal and vertical grid lines with light grey color (&Hcccccc)
        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' As the data can lie outside the plotarea in a zoomed chart, we need enable clipping.
        c.setClipping()

        ' Add a title to the chart using 15 pts Times Bold Italic font.
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box at (3, 23) with one column per detector. Use 8 pts Arial Bold as font, with transparent background.
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(Chart.Transparent, Chart.Transparent)

        ' Set the legend box width to the same as the chart width, so that it acts as a divider line
        legendBox.setWidth(810)

        ' Add a title to the y axis using 9pts Arial Bold font
        c.yAxis.setTitle("Count", "Arial Bold", 9)

        ' Set the axes line width to 2 pixels
        c.xAxis.setTickDensity(75, 15)
        c.xAxis.setWidth(2)
        c.yAxis.setWidth(2)

        ' timeStamps must be allocated before drawing, because UBound is taken on it. An unset
        ' last slot equals Nothing (the minimum Date), and then only the empty frame is drawn.
        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        If lastTime <> Nothing Then

            ' Window length is Interval * sample count / 1000 seconds. For example, 500 ms * 120
            ' stamps / 1000 = 60 s, running from lastTime - 60 s to lastTime.
            c.xAxis.setDateScale(lastTime.AddSeconds(-dataRateTimer.Interval * (timeStamps.Length) / 1000), lastTime)
            c.xAxis.setLabelFormat("{value|hh:nn:ss}")

            ' Add a line layer to the chart
            Dim layer As LineLayer = c.addLineLayer2()

            ' Set the data to the line layer
            layer.setXData(timeStamps)
            ' Only the first gNumberofDetector series are read, so the arrays for higher detectors
            ' may stay unallocated. The legend was created with that many columns to match.
            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &H00CC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &H00FFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

            ' Add a red mark at the alarm threshold.
            Dim threshold As Double = alarmThreshold.Value
            ' The mark is drawn at the spin box value, read at each redraw.
            Dim mark As Mark = c.yAxis().addMark(threshold, &HFF0000, "Alarm = " & (threshold))
            mark.setAlignment(Chart.Left)
            mark.setBackground(&HFFCCCC)

            ' Display "Alarm" sign if the latest values exceeds threshold
            If dataSeriesA(UBound(dataSeriesA)) > threshold Or dataSeriesB(UBound(dataSeriesB)) > threshold Then
                ' TopRight anchors the banner's top-right corner at (375, 62), the top edge of the
                ' plot area.
                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight).setBackground(&HDC0000)
            End If

            ' Set the zone color based on the mark
            If gNumberofDetector >= 1 Then c.addInterLineLayer(layer.getLine(0), mark.getLine, &H80FF8888, &HFF000000)
            If gNumberofDetector >= 2 Then c.addInterLineLayer(layer.getLine(1), mark.getLine, &H80FF8888, &HFF000000)

        End If

        ' Output the chart
        WinChartViewer1.Image = c.makeImage()
    End Sub

    ''' <summary>
    ''' Same layout as drawChart but with a narrower plot area and no threshold mark, alarm banner
    ''' or shading.
    ''' </summary>
    Private Sub drawChart1(ByVal viewer As WinChartViewer)

        ' Create a XYChart object of size 800 x 340 pixels
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)

        ' Set the rounded frame to the form's back color
        c.setRoundedFrame(Chart.CColor(Me.BackColor))

        ' Set the plotarea at (55, 62) and of size 620 x 245 pixels, with white background. Turn
        ' on both horizontal and vertical grid lines with light grey color (&Hcccccc)
        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' As the data can lie outside the plotarea in a zoomed chart, we need enable clipping.
        c.setClipping()

        ' Add a title to the chart using 15 pts Times Bold Italic font.
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box at (3, 23) with one column per detector. Use 8 pts Arial Bold as font, with transparent background.
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(Chart.Transparent, Chart.Transparent)

        ' Set the legend box width to the same as the chart width, so that it acts as a divider line
        legendBox.setWidth(810)

        ' Add a title to the y axis using 9pts Arial Bold font
        c.yAxis.setTitle("Count", "Arial Bold", 9)

        ' Set the axes line width to 2 pixels
        c.xAxis.setTickDensity(75, 15)
        c.xAxis.setWidth(2)
        c.yAxis.setWidth(2)

        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        If lastTime <> Nothing Then

            ' This axis ends at the current clock rather than the last stamp, so if sampling stops
            ' the traces drift left off the plot.
            c.xAxis.setDateScale(Date.Now.AddSeconds(-dataRateTimer.Interval * (timeStamps.Length) / 1000), Date.Now)
            c.xAxis.setLabelFormat("{value|hh:nn:ss}")

            ' Add a line layer to the chart
            Dim layer As LineLayer = c.addLineLayer2()

            ' Set the data to the line layer
            layer.setXData(timeStamps)
            ' The D1 legend shows data1, while every other legend shows the last element of its
            ' own series.
            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &H00CC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &H00FFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
        End If

        ' Output the chart
        WinChartViewer1.Image = c.makeImage()
    End Sub

    Private Sub frmDetector1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Dim DetLocation As New Point
        DetLocation.X = 0
        ' The Y offset is negative, placing the form above the client origin by the label height
        ' plus 5 pixels. It is reapplied on every activation, so a user move is undone.
        DetLocation.Y = -(MDINGN.lblinfo.Height + 5)
        Location = DetLocation

    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Continuous reading and both timers are stopped before MDINGN repaints, so no further
        ' ticks reach the form.
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        MDINGN.Refresh()
    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        nextDataTime = DateTime.Now
        ' The swap must run before any page is hidden, because SwapTabPages throws if either page
        ' is no longer in TabControl2.
        Call SwapTabPages(TabPage1, TabPage2)
        Call HideTabPage(TabPage5)
        Call HideTabPage(TabPage4)
        Call HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()

        bDetExist = True
        ' Both flags are set on every load, so the AGC block in btnSubmitDet always runs once the
        ' form has loaded.
        bInterfacePROType = True

        If gCommPortOpen Then
            ' The initial read happens only with the port open; the refresh buttons call ReadOnce
            ' without this check.
            Call ReadOnce()
        End If
    End Sub

    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl2.TabPages.Contains(tp) Then
            TabControl2.TabPages.Remove(tp)
        End If
    End Sub

    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        ' Both indexes are taken before either assignment. For pages [1, 2, 3] the result is [2,
        ' 1, 3]; passing the same page twice changes nothing.
        If Not TabControl2.TabPages.Contains(tp1) Or Not TabControl2.TabPages.Contains(tp2) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        End If
        Dim Index1 As Integer = TabControl2.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = TabControl2.TabPages.IndexOf(tp2)
        TabControl2.TabPages(Index1) = tp2
        TabControl2.TabPages(Index2) = tp1
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged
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

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' Both chart routines read this global count on every draw.
        gNumberofDetector = nudDetector.Value
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        ' Dispose raises Disposed, which repeats these same stop steps.
        Me.Dispose()
    End Sub

    Private Sub txtMinThresholdHold_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinThresholdHold.TextChanged

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    Private Sub btnRefreshDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet.Click

        Call ReadOnce()

    End Sub

    Private Sub btnCancelDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub TabControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.Click

        'Data Display Tab
        If TabControl2.SelectedTab Is TabPage2 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If

    End Sub

    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        ' A text box that will not convert jumps to SubmitError, which beeps and stops before
        ' the block holding that value is written or anything is saved to flash.
        On Error GoTo SubmitError
        ' Without the engineering password nothing is written.
        If Not (MDINGN.CheckEngPassword) Then Exit Sub

        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
        ' Text is converted implicitly to the integer slot.
        gIntValStruc.IntVal(1) = txtDynamicTC.Text

        'Start Modbus: 0x085D = 2141, ByteCount = 16, RegNum = 2
        If Not MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) Then
            ' On any failed write the sequence stops here. Blocks already sent stay written to the
            ' instrument, but WriteFlash is never reached.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        ' This slot is always sent as 0. The comment above implies the order within the block
        ' matters: the second dropdown is set before the third.
        gIntValStruc.IntVal(2) = 0
        gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
        gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
        gIntValStruc.IntVal(5) = txtLastTC.Text
        gIntValStruc.IntVal(6) = txtCALSTDTime.Text

        '0x0943 = 2371
        '7 INTS
        'second is a dropdown list and should be set to the mornitor code first.
        'the third drop down list is associated with the preceding drop down list.
        If Not MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gRealValStruc.RealVal(0) = txtHVValue0.Text
        gRealValStruc.RealVal(1) = txtHVValue1.Text

        '0x11BD = 4541
        '2 FLOATS
        If Not MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = txtDensityTC.Text
        gIntValStruc.IntVal(1) = txtFlowTC.Text
        'Write Target: 0x0861 = 2145, ByteCount = 16, RegNum = 2
        If Not MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = txtMinThresholdHold.Text
        gIntValStruc.IntVal(1) = txtMaxThresholdHold.Text
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
        'Fixed Threshold Type: 0x0867 = 2151, ByteCount = 16, RegNum = 3
        If Not MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gRealValStruc.RealVal(0) = txtDynamicThreshold.Text
        '0x1073 = 4211
        '1 FLOAT
        If Not MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gRealValStruc.RealVal(0) = txtSafeguardThreshold.Text
        ' 0x1077 = 4215, 1 FLOAT, four registers after the dynamic threshold at 4211.
        If Not MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit.SelectedIndex

        'Start Modbus: 0x07F4 = 2036, ByteCount = 16, RegNum = 1
        If Not MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        gRealValStruc.RealVal(0) = txtDetectorLength.Text

        '0x0FFF = 4095
        '1 FLOATS
        If Not MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The AGC registers are written only when both flags are True.
        If bDetExist And bInterfacePROType Then
            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(50)

            gUnsignLongValStruc.LongVal(0) = txtAGCFastHVThres.Text
            gUnsignLongValStruc.LongVal(1) = txtAGCLowEvtLimit.Text
            gUnsignLongValStruc.LongVal(2) = txtAGCTime.Text
            gUnsignLongValStruc.LongVal(3) = txtAGCExtraWinCnt.Text
            '0x11D1 = 4561, ByteCount = 16, RegNum = 4
            If Not MDINGN.ModbusWrite(4561, 4, 16, gULongType, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            gRealValStruc.RealVal(0) = txtAGCHVStabThres.Text
            'Start Modbus: 0x11C9 = 4553, ByteCount = 16, RegNum = 1
            If Not MDINGN.ModbusWrite(4553, 1, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Flash is written only after every preceding block succeeded. The sleeps before it add
        ' 400 ms of blocked UI thread, plus the write times.
        Call MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        Call ReadOnce()
    End Sub
End Class
