Imports System
Imports System.Timers
Imports System.IO.Ports
Imports System.Threading
Imports ZENBEZO.GlobalVar
Imports ChartDirector


Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    '=================System related variables================
    Dim dataA As Int64
    Dim dataB As Int64
    Dim dataC As Int64

    Dim dataCPUTemp As Int64
    Dim dataStableTempD As Int64
    Dim dataStableTempU As Int64
    Dim dataStableTempF As Int64
    Dim dataRTDTempD As Int64
    Dim dataRTDTempU As Int64
    Dim dataRTDTempF As Int64
    Dim dataLastTempD As Int64
    Dim dataLastTempU As Int64
    Dim dataLastTempF As Int64
    Dim dataHV0FeedbackD As Int64
    Dim dataHV0FeedbackF As Int64
    Dim dataLastHV0StepD As Int64
    Dim dataLastHV0StepU As Int64
    Dim dataLastHV0StepF As Int64
    Dim dataHV0AutoControlD As Int64
    Dim dataLastHV0ControlD As Int64
    Dim dataHV1AutoControlD As Int64
    Dim dataHV1FeedbackD As Int64
    Dim dataHV1FeedbackF As Int64
    Dim dataStableHVStep1StepD As Int64
    Dim dataStableHVStep1StepU As Int64
    Dim dataStableHVStep1StepF As Int64
    Dim dataLastHVControl1D As Int64
    Dim dataLastHVControl1U As Int64
    Dim dataLastHVControl1F As Int64
    Dim dataCoolerHeatOff As Int64
    Dim dataSCoolerHeatSetO As Int64
    Dim dataSCoolerHeatSetF As Int64
    Dim dataWCount0D As Int64
    Dim dataWCount0U As Int64
    Dim dataWCount0F As Int64
    Dim dataWCount1D As Int64
    Dim dataWCount1U As Int64
    Dim dataWCount1F As Int64
    Dim dataWCount2D As Int64
    Dim dataWCount2U As Int64
    Dim dataWCount2F As Int64
    Dim dataWCount3D As Int64
    Dim dataWCount3U As Int64
    Dim dataWCount3F As Int64
    Dim dataWCount4D As Int64
    Dim dataWCount4U As Int64
    Dim dataWCount4F As Int64
    Dim dataWCount5D As Int64
    Dim dataWCount5U As Int64
    Dim dataWCount5F As Int64
    Dim dataWCount6D As Int64
    Dim dataWCount6U As Int64
    Dim dataWCount6F As Int64
    Dim dataWCount7D As Int64
    Dim dataWCount7U As Int64
    Dim dataWCount7F As Int64
    Dim dataDataCount As Int64
    Dim dataTopCount As Int64
    Dim dataTopCountStable As Int64
    Dim dataBaseCount As Int64
    Dim dataCenterCount As Int64
    Dim dataRealHV0Volt As Int64
    Dim dataRealHV1Volt As Int64
    Dim dataDetectorLength As Int64
    Dim dataDetectorLengthUnit As Int64
    Dim dataHV0MonitorVolt As Int64
    Dim dataHV1MonitorVolt As Int64
    Dim dataIBPTemp As Int64
    '=================End system variables====================

    ' The data for the chart
    Private dataSeries1(sampleSize - 1) As Double
    Private dataSeries2(sampleSize - 1) As Double
    Private dataSeries3(sampleSize - 1) As Double
    Private dataSeries4(sampleSize - 1) As Double
    Private dataSeries5(sampleSize - 1) As Double
    Private dataSeries6(sampleSize - 1) As Double
    Private dataSeries7(sampleSize - 1) As Double
    Private dataSeries8(sampleSize - 1) As Double
    Private dataSeries9(sampleSize - 1) As Double
    Private dataSeries10(sampleSize - 1) As Double
    Private dataSeriesA(sampleSize - 1) As Double
    Private dataSeriesB(sampleSize - 1) As Double
    Private dataSeriesC(sampleSize - 1) As Double
    Private timeStamps(sampleSize - 1) As Date


    ' The random number generator for the random values
    Private random As New Random()

    ' We need to update the data series and chart in real time
    Private nextDataTime As Date = Date.Now

    '===================================================  Initialize the Form =================================================
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        dataRateTimer.Interval = 250
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Initialize data arrays with no data
        For i As Integer = 0 To UBound(timeStamps)
            ' Nothing for a Date is Date.MinValue, and the chart code treats a last timestamp
            ' equal to it as "no data yet".
            timeStamps(i) = Nothing
        Next
        runPB.Checked = False
        ' Only one detector is charted: the count checks in drawChart add D1 alone, and the
        ' detector selector is capped to match.
        gNumberofDetector = 1
        ' Owner drawing is what makes TabControl2 raise DrawItem; without it the handler below
        ' never runs.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        nudDetector.Maximum = 1
    End Sub

    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim myTabPage As TabPage = TabControl2.TabPages(e.Index)
        Dim strFmt As New StringFormat()
        ' The text rectangle is moved down 2 pixels and shortened by the same amount, so titles
        ' sit slightly below the top of the tab bounds.
        Dim rec As New RectangleF(CSng(e.Bounds.X), CSng(e.Bounds.Y + 2), CSng(e.Bounds.Width), CSng(e.Bounds.Height - 2))

        Dim strTitle As String = myTabPage.Text
        strFmt.Alignment = StringAlignment.Center


        Dim br As Brush
        'If the tabitem is selected 
        If TabControl2.SelectedIndex = e.Index Then
            'Make brush color 
            br = New SolidBrush(Color.Transparent)
            'Draw background of the tabitem 
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            'Draw title of the tabitem 
            g.DrawString(strTitle, TabControl2.Font, br, rec, strFmt)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(myTabPage.ForeColor)
            g.DrawString(strTitle, TabControl2.Font, br, rec, strFmt)
        End If
        br.Dispose()
        strFmt.Dispose()

    End Sub

    '===================================================  Panel 5 Control =================================================
    Private Sub runPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runPB.CheckedChanged, freezePB.CheckedChanged
        ' Handles both buttons, so a change on either recolors both and re-applies timer state.
        ' Both timers take the sample period here, replacing the 250 ms set in the constructor,
        ' and both run only while runPB is checked.
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Turned off on every run or freeze change; nothing in this form turns it back on.
        MDINGN.RunTopTimer.Enabled = False

        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)

        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked

        ' Freezing clears gReadContinue. The next data tick sets it true again before it sees the
        ' freeze and stops its own timer.
        If freezePB.Checked Then
            gReadContinue = False
        End If
    End Sub

    Private Sub samplePeriod_ValueChanged(sender As System.Object, e As System.EventArgs) Handles samplePeriod.ValueChanged
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
    End Sub

    Private Sub alarmThreshold_ValueChanged(sender As System.Object, e As System.EventArgs) Handles alarmThreshold.ValueChanged
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    '=================== End of Panel 5 Control ==========================================================================

    Private Sub dataRateTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dataRateTimer.Tick
        ' With On Error Resume Next any exception in this handler skips only the failing
        ' statement, so a bad read or conversion never stops the timer.
        On Error Resume Next
        gReadContinue = True
        If nextDataTime < Date.Now Then
            nextDataTime = Date.Now
        End If


        ' A frozen display stops sampling from inside the tick, so the last chart stays on screen.
        If freezePB.Checked Then
            dataRateTimer.Enabled = False
        Else
            ' This pause runs on the UI thread before the device read, so the form does not
            ' respond during it. Readings end up spaced by about the timer interval plus this
            ' sleep plus the read time; with a 500 ms period that is at least 1000 ms per point.
            Thread.Sleep(Convert.ToInt32(samplePeriod.Value))


            '****************************************** Begin of read Data ******************************************************
            Dim ErrorFlag As Integer = 0
            If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then
                data1 = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' A 10 ms gap separates the two consecutive reads on the device link.
            Thread.Sleep(10)
            ' This runs only when history logging is on. A failed read here returns before the
            ' shift, so no point is charted for this tick, as with a failed count read.
            If gHistLog Then
                If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then ' change into background read
                    ' Each log line is the count followed by four real values, comma separated,
                    ' for example "1234, 0.5, 1.2, 3.1, 4".
                    Log2(CStr(data1) + ", " + CStr(gRealValStruc.RealVal(0)) + ", " + CStr(gRealValStruc.RealVal(1)) + ", " + CStr(gRealValStruc.RealVal(2)) + ", " + CStr(gRealValStruc.RealVal(3))) ' unsigned long 
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            '****************************************** End of read Data ******************************************************

            Cursor = Cursors.Default

            ' Shift the data left so that the leftmost data point drops off, making room for a new
            ' data point on the right. For better performance, we can use an RIngIndex object to
            ' avoid physically shifting the data.
            shiftData(dataSeries1, data1)
            shiftData(timeStamps, Date.Now)

            ' Advances by the interval plus 50 ms; at 500 ms the next due time moves 550 ms ahead.
            ' The check at the top of the tick first pulls it forward to now if it has fallen
            ' behind.
            nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)


            drawChart1(WinChartViewer1)
        End If

        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Parameters are Object so one routine serves both the Double series and the Date array
    ''' through late binding. Each call moves every element one slot left, drops index 0 and writes
    ''' the new value at the last index. The newest sample is always rightmost, and the cost grows
    ''' with the array length.
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        For i As Integer = 1 To UBound(data)
            data(i - 1) = data(i)
        Next
        data(UBound(data)) = newValue
    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles chartUpdateTimer.Tick
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As Object, ByVal e As WinViewPortEventArgs) _
        Handles WinChartViewer1.ViewPortChanged

    End Sub

    Private Sub drawChart(ByVal viewer As WinChartViewer)
        ' Create an XYChart object 800 x 340 pixels in size, with light grey background and black
        ' chart border. Sets rounded corner frame.
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, 0)
        c.setRoundedFrame(Chart.CColor(Me.BackColor))

        ' Set the plotarea size to 720 x 245 pixels at (55, 62). Use white (&HFFFFFF) for the
        ' background color, and silver (&HCCCCCC) for the horizontal and vertical grid
        ' lines.
        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' Clip the data lines to the plot area.
        c.setClipping()

        ' Add a title to the chart using 15pt Times Bold Italic font.
        Dim title As TextBox = c.addTitle("Detector Count", "Times New Roman Bold Italic", 15)
        title.setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box at the top of the chart, using 8pt Arial Bold font.
        ' Set background and border to Transparent so only the entries are visible.
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)

        ' Set yAxis title using 9pt Arial Bold font
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the x-axis tick density
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        ' Timestamps start as Nothing, so until the first sample arrives the chart is drawn
        ' without data lines or the alarm mark.
        If lastTime <> Nothing Then

            'set the x-axis range to the time range
            Dim firstTime As Date = Array.Find(timeStamps, Function(t As Date) t <> Nothing)
            Dim startTime As Date = lastTime.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000)
            If firstTime < startTime Then startTime = firstTime
            c.xAxis().setDateScale(startTime, lastTime)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")
            'Add a line layer for the lines
            Dim layer As LineLayer = c.addLineLayer2

            layer.setXData(timeStamps)


            ' Data sets are added in the order D1, D2 and so on, so a data set's index on the
            ' layer is its detector number minus one. Each legend label carries that series'
            ' latest value with two decimals.
            If (gNumberofDetector >= 1) Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" + c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            If (gNumberofDetector >= 2) Then layer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" + c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If (gNumberofDetector >= 3) Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" + c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If (gNumberofDetector >= 4) Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" + c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If (gNumberofDetector >= 5) Then layer.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" + c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If (gNumberofDetector >= 6) Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" + c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If (gNumberofDetector >= 7) Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" + c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If (gNumberofDetector >= 8) Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" + c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If (gNumberofDetector >= 9) Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" + c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If (gNumberofDetector >= 10) Then layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" + c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

            ' Determine the alarm threshold, and add a reference line at the threshold
            Dim threshold As Double = Convert.ToDouble(alarmThreshold.Value)
            Dim alarmLine As Mark = c.yAxis().addMark(threshold, &HFF0000, "Alarm = " + CStr(threshold))
            alarmLine.setAlignment(Chart.Left)
            alarmLine.setBackground(&HFFCCCC)

            ' Show alarm status using a text box at the top of the plot area.


            If dataSeries1(UBound(dataSeries1)) > threshold Then
                ' Display alarm using a text box.
                Dim t As TextBox = c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight)
                t.setBackground(&HDD0000)

            End If

            ' For the part of the lines above the threshold, overlay them with a "danger" color
            ' (red).
            c.addInterLineLayer(layer.getLine(0), alarmLine.getLine, &H80FF8888, &HFF000000)
            If (gNumberofDetector >= 2) Then c.addInterLineLayer(layer.getLine(1), alarmLine.getLine, &H80FF8888, &HFF000000)
        End If

        WinChartViewer1.Image = c.makeImage()

    End Sub




End Class
