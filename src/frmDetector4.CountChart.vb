Imports ChartDirector
Imports System.Threading

Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With 240 points at a 250 ms period, the buffer covers 60 seconds.
    ''' </summary>
    Private Const sampleSize As Integer = 240         ' The number of sample points in the data series
    Private dataSeries1(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries2(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries3(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries4(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries5(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries6(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries7(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries8(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries9(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeries10(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeriesA(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeriesB(sampleSize - 1) As Double        ' The data for the line chart
    Private dataSeriesC(sampleSize - 1) As Double        ' The data for the line chart
    Private timeStamps(sampleSize - 1) As Date      ' The time stamps for the data series
    Private random As New Random                     ' The random data generator
    Private nextDataTime As Date = Date.Now



    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Vars
        '
        dataRateTimer.Interval = CInt(250)
        ' The chart timer starts with the sample period. dataRateTimer's 250 is replaced by
        ' samplePeriod when Run or Freeze changes.
        chartUpdateTimer.Interval = CInt(samplePeriod.Value)

        ' Initialize data series to no data
        Dim i As Integer
        ' Every stamp starts as the default date, so the chart treats the buffer as empty until a
        ' sample arrives.
        For i = 0 To UBound(timeStamps)
            timeStamps(i) = Nothing
        Next
        runPB.Checked = False
        ' Need this to know how many detectors there are on the chart for the legend box.
        '
        gNumberofDetector = 1
        ' Tell the draw event to handle it.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Just to be sure.
        nudDetector.Maximum = 1
    End Sub
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim br As System.Drawing.Brush
        ' Get graphics object.
        Dim g As Graphics = e.Graphics
        ' Set format of string.
        Dim sf As New StringFormat
        Dim rf As RectangleF
        Dim text As String
        Dim tp As TabPage

        ' e.Index is the position of the tab being painted in the current TabPages collection.
        tp = TabControl2.TabPages(e.Index)


        ' Get text.
        '
        rf = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = Drawing.StringAlignment.Center
        text = tp.Text

        ' Make different colors when tab is selected.
        '
        If (Me.TabControl2.SelectedIndex = e.Index) Then
            br = New System.Drawing.SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New System.Drawing.SolidBrush(Color.Blue)
            g.DrawString(text, Me.TabControl2.Font, br, rf, sf)
        Else
            br = New System.Drawing.SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New System.Drawing.SolidBrush(tp.ForeColor)
            g.DrawString(text, Me.TabControl2.Font, br, rf, sf)
        End If
        br.Dispose()
        sf.Dispose()

    End Sub
    ''' <summary>
    ''' Both radio buttons route here, so one toggle can run this twice: once for the button that
    ''' clears and once for the one that sets. Each run stops RunTopTimer.
    ''' </summary>
    Private Sub runPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles freezePB.CheckedChanged, runPB.CheckedChanged
        dataRateTimer.Interval = CInt(samplePeriod.Value)
        chartUpdateTimer.Interval = CInt(samplePeriod.Value)

        MDINGN.RunTopTimer.Enabled = False
        ' IIf evaluates both arms and returns Object, hence the CType back to Color.
        runPB.BackColor = CType(IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor), System.Drawing.Color)
        freezePB.BackColor = CType(IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor), System.Drawing.Color)

        ' Both timers run only while Run is checked.
        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked
        ' Freeze also clears gReadContinue. Run does not set it; the first data tick does.
        If freezePB.Checked Then
            gReadContinue = False
        End If

    End Sub
    Private Sub samplePeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles samplePeriod.ValueChanged

        chartUpdateTimer.Interval = CInt(samplePeriod.Value)
        dataRateTimer.Interval = CInt(samplePeriod.Value)

    End Sub

    Private Sub alarmThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles alarmThreshold.ValueChanged
        '
        WinChartViewer1.updateViewPort(True, False)
    End Sub
    Private Sub dataRateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick
        ' With resume-next error handling, an error in any step continues with the next statement
        ' and does not stop the timer.
        On Error Resume Next
        gReadContinue = True
        'Command from PLC continuously
        'Update the chart if necessary
        If nextDataTime < Date.Now Then
            nextDataTime = Date.Now
        End If

        ' If Run is no longer checked, this tick turns its own timer off and reads nothing.
        If runPB.Checked = False Then
            dataRateTimer.Enabled = False
            Exit Sub
        Else
            ' This sleeps on the UI thread for the whole sample period before reading, so each
            ' tick takes at least samplePeriod ms plus the read time, and the form does not
            ' respond during it.
            System.Threading.Thread.Sleep(CInt(samplePeriod.Value))


            ' variable for checking total number of registers return from MODBUS slave.
            Dim n As Integer = 0

            ' On success the count is taken from gUnsignLongValStruc. On failure data1 keeps its
            ' previous value, so the old count is shifted in again below.
            If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then
                data1 = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
            Thread.Sleep(10)

            If gHistLog Then

                ' The log line is the count followed by four real values, separated by commas. A
                ' failed read exits before the shift, so that tick adds no point to the chart.
                If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
                    Log2(data1 & ", " & gRealValStruc.RealVal(0) & ", " & gRealValStruc.RealVal(1) & ", " & gRealValStruc.RealVal(2) & ", " & gRealValStruc.RealVal(3))
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default

                    Exit Sub
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' Values and stamps are shifted together on every tick, so index i of dataSeries1
            ' always pairs with index i of timeStamps.
            shiftData(dataSeries1, data1)
            shiftData(timeStamps, Date.Now)
            ' The next due time moves on by the interval plus 50 ms. For example, 250 ms gives 300
            ' ms.
            nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)

            drawChart1(WinChartViewer1)
            On Error Resume Next
        End If
    End Sub
    ''' <summary>
    ''' Shifts every element one slot toward index 0 and puts newValue in the last slot, so the
    ''' array length stays fixed and the newest sample is always last. For example, [a, b, c] with d
    ''' gives [b, c, d]. The parameters are Object, so this works for both the Double and Date
    ''' arrays through late binding. Changes show in the caller's array because arrays are reference
    ''' types.
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        Dim i As Integer
        For i = 1 To UBound(data)
            data(i - 1) = data(i)
        Next
        data(UBound(data)) = newValue
    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        ' This timer only requests a viewport update. Data points are added by dataRateTimer.
        WinChartViewer1.updateViewPort(True, False)
    End Sub
    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As System.Object, ByVal e As ChartDirector.WinViewPortEventArgs) _
       Handles WinChartViewer1.ViewPortChanged
    End Sub
    Private Sub drawChart(ByVal viewer As WinChartViewer)
        ' Create an XYChart object of size 800 x 340 pixels
        Dim c As XYChart = New XYChart(800, 340, &HF4F4EC, &H0, 1)

        c.setRoundedFrame(ChartDirector.Chart.CColor(Me.BackColor))

        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        c.setClipping()

        ' Add a title box to the chart using 15 pts Times New Roman Bold Italic font
        ' on a light grey background with glass effect.
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15 _
            ).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box at left of top of plot area
        ' with one column per detector. Use 8pt Arial Bold font. Set the background
        ' and border color to Transparent.
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)

        ' Add a title to the y-axis. Display the axis title using 9pt Arial Bold font.
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the axes width to 2 pixels
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)
        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        Dim lineLayer As LineLayer
        Dim mark As Mark
        Dim alarmLevel As Double

        ' Date Nothing is the default date. Until the first sample fills the last slot, the chart
        ' is drawn without axes data or lines.
        If lastTime <> Nothing Then
            ' The window length in seconds is interval × sampleSize / 1000. For example, 250 ms ×
            ' 240 / 1000 = 60 s ending at the last stamp.
            c.xAxis().setDateScale(lastTime.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), lastTime)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")
            ' Add a line layer to the chart with the time stamps as x data
            lineLayer = c.addLineLayer2()
            lineLayer.setXData(timeStamps)
            ' Each series is added only when the detector count reaches its number. The legend
            ' shows the newest value with two decimals.
            If gNumberofDetector >= 1 Then lineLayer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            If gNumberofDetector >= 2 Then lineLayer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then lineLayer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then lineLayer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then lineLayer.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then lineLayer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then lineLayer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then lineLayer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then lineLayer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then lineLayer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

            ' Add a red (0xff0000) mark line to represent the alarm threshold level.
            alarmLevel = CDbl(alarmThreshold.Value)
            ' The alarm line follows alarmThreshold, which is read again on every redraw.
            mark = c.yAxis().addMark(alarmLevel, &HFF0000, "Alarm = " & alarmLevel)
            mark.setAlignment(ChartDirector.Chart.Left)
            mark.setBackground(&HFFCCCC)

            ' If the latest value exceeds the threshold, display an alert badge and fill the
            ' areas between the alarm mark line and the line graph using transparent red
            ' (0x80ff8888).
            If dataSeriesA(UBound(dataSeriesA)) > alarmLevel Or dataSeriesB(UBound(dataSeriesB)) > alarmLevel Then
                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight _
                        ).setBackground(&HDD0000)

            End If
            c.addInterLineLayer(lineLayer.getLine(1), mark.getLine(), &H80FF8888, &HFF000000)
            c.addInterLineLayer(lineLayer.getLine(2), mark.getLine(), &H80FF8888, &HFF000000)
        End If
        ' Assign the chart to the WinChartViewer
        WinChartViewer1.Image = c.makeImage()

    End Sub

    ' Draw chart
    Private Sub drawChart1(ByVal viewer As WinChartViewer)
        ' Create an XYChart object of size 800 x 340 pixels
        Dim c As XYChart = New XYChart(800, 340, &HF4F4EC, &H0, 1)

        c.setRoundedFrame(ChartDirector.Chart.CColor(Me.BackColor))

        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        c.setClipping()

        ' Add a title box to the chart using 15 pts Times New Roman Bold Italic font
        ' on a light grey background with glass effect.
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15 _
            ).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box at left of top of plot area
        ' with one column per detector. Use 8pt Arial Bold font. Set the background
        ' and border color to Transparent.
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)

        ' Add a title to the y-axis. Display the axis title using 9pt Arial Bold font.
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the axes width to 2 pixels
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)
        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        Dim lineLayer As LineLayer

        ' Until the first sample fills the last slot, no line layer is added.
        If lastTime <> Nothing Then
            ' This chart's window ends at the current time, not at the last sample, so the axis
            ' keeps moving with the clock.
            c.xAxis().setDateScale(Date.Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), Date.Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")
            ' Add a line layer to the chart with the time stamps as x data
            lineLayer = c.addLineLayer2()
            lineLayer.setXData(timeStamps)
            ' D1's legend uses data1, which holds the value last read into dataSeries1.
            If gNumberofDetector >= 1 Then lineLayer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            If gNumberofDetector >= 2 Then lineLayer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then lineLayer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then lineLayer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then lineLayer.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then lineLayer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then lineLayer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then lineLayer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then lineLayer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then lineLayer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

        End If
        ' Assign the chart to the WinChartViewer
        WinChartViewer1.Image = c.makeImage()

    End Sub

    Private Sub frmDetector4_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each activation restores the window to Normal, undoing maximize or minimize.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Dim point As New Point

        point.X = 0
        ' The top edge sits lblinfo.Height + 5 px above the origin. For example, a 20 px label
        ' gives Y = -25.
        point.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = point
    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze raises the radio handler, which also turns off chartUpdateTimer.
        freezePB.Checked = True

        Timer1.Enabled = False
        gRefresh = False
        MDINGN.Refresh()

    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmDetector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nextDataTime = Date.Now
        ' Unnecessary tab pages are hidden and allowed to show according to the user selected detector number
        SwapTabPages(TabPage1, TabPage2)
        HideTabPage(TabPage5)
        HideTabPage(TabPage4)
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()



        ' Read data once only when the form is first time loaded
        If gCommPortOpen Then
            ' The first read happens only when the port is already open, so an unopened port
            ' leaves the fields as designed.
            ReadOnce()
        End If
    End Sub
    Private Sub HideTabPage(ByVal tp As TabPage)
        ' Removing a page only when present lets this be called more than once for the same page.
        If TabControl2.TabPages.Contains(tp) Then
            TabControl2.TabPages.Remove(tp)
        End If
    End Sub
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        Dim Index1, Index2 As Integer
        ' Check that the tabpages are in the collection
        If Not TabControl2.TabPages.Contains(tp1) _
           Or Not TabControl2.TabPages.Contains(tp2) Then
            Throw New ArgumentException _
              ("TabPages must be in the TabCotrols TabPageCollection.")
        End If
        Index1 = TabControl2.TabPages.IndexOf(tp1)
        Index2 = TabControl2.TabPages.IndexOf(tp2)
        ' Assigning through the indexer replaces the page at that position, so the two writes
        ' exchange the pages.
        TabControl2.TabPages(Index1) = tp2
        TabControl2.TabPages(Index2) = tp1
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged

        If Me.TabControl3.SelectedTab Is Me.tpDetector1 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector2 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector3 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector4 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector5 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector6 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector7 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector8 Then
            Exit Sub
        End If
        If Me.TabControl3.SelectedTab Is Me.tpDetector9 Then
            Exit Sub
        End If

    End Sub
    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' CByte fails for values outside 0–255. The control's maximum keeps the value in range.
        gNumberofDetector = CByte(nudDetector.Value)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze raises the radio handler, which stops both timers before the form is
        ' disposed.
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()

    End Sub

    Private Sub txtMinThresholdHold_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinThresholdHold.TextChanged

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    Private Sub btnRefreshDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet.Click
        ReadOnce()
    End Sub

    Private Sub btnCancelDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze stops both timers through the radio handler before disposal.
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        ' Selecting TabPage2 by click stops live reading and switches to Freeze.
        If TabControl2.SelectedTab Is Me.TabPage2 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True

        End If

    End Sub
End Class
