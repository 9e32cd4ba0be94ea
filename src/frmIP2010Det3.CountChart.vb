Imports System.Threading
Imports ChartDirector
Imports System

Partial Public Class frmIP2010Det3

    Inherits System.Windows.Forms.Form

#Region "Global dimensions and Data Arrays"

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
    Private random As Random = New Random

    Private nextDataTime As Date = Date.Now

#End Region

#Region "ChartDirector Example Code"

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' ********** Your initialization code goes here... **********
        dataRateTimer.Interval = 250
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        ' Init the data buffers
        Dim i As Integer
        ' Every slot starts as the default Date, which equals Nothing. drawChart tests only the
        ' last slot against Nothing, so nothing is plotted until the first sample has been shifted
        ' in.
        For i = 0 To UBound(timeStamps)
            timeStamps(i) = New Date
        Next

        runPB.Checked = False

        ' Only one detector is enabled, so only dataSeries1 is filled by the sampling tick and
        ' drawn by drawChart.
        gNumberofDetector = 1

        ' Tabs are now painted by TabControl2_DrawItem rather than by the control itself.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed

        nudDetector.Maximum = 1

    End Sub


#End Region

#Region "Event Handlers"


    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim t As TabPage = Me.TabControl2.TabPages(e.Index)
        Dim br As System.Drawing.Brush
        Dim sf As StringFormat = New StringFormat
        Dim tr As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim ts As String = t.Text
        sf.Alignment = StringAlignment.Center
        ' The selected tab's text is drawn in blue and the other tabs in their own ForeColor. The
        ' text rectangle is shifted 2 px down.
        If TabControl2.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(ts, Me.TabControl2.Font, br, tr, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New System.Drawing.SolidBrush(t.ForeColor)
            g.DrawString(ts, Me.TabControl2.Font, br, tr, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Handles both the run and freeze buttons. Each toggle resets both timer intervals to the
    ''' sample period, which overrides the 250 ms set in the constructor.
    ''' </summary>
    Private Sub runPB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles runPB.CheckedChanged, freezePB.CheckedChanged

        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        MDINGN.RunTopTimer.Enabled = False

        'Changes the button color when the state (checked/unchecked) changes
        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)

        'While running, the chart updates at regular interval by timers.
        chartUpdateTimer.Enabled = runPB.Checked
        ' Both timers run only while runPB is checked.
        dataRateTimer.Enabled = runPB.Checked
        If freezePB.Checked Then
            gReadContinue = False
        End If

    End Sub

    Private Sub samplePeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles samplePeriod.ValueChanged
        'When the user changes the sample period, we need to set the timer interval too.
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
    End Sub

    ''' <summary>
    ''' The redraw is forced immediately because the update timer is stopped while sampling is off.
    ''' </summary>
    Private Sub alarmThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles alarmThreshold.ValueChanged
        'When the user changes the alarm threshold, redraw charts immediately
        WinChartViewer1.updateViewPort(True, False)
    End Sub


    Private Sub dataRateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick

        ' Any runtime error in this handler skips to the next statement, so a failed step does not
        ' stop the tick.
        On Error Resume Next

        gReadContinue = True

        ' If nextDataTime is not already in the past, it is reset to now. It then advances by the
        ' interval plus 50 ms per tick. With a 1000 ms period it moves 1050 ms each tick.
        If Not (nextDataTime < Date.Now) Then
            nextDataTime = Date.Now
        End If

        ' Freezing takes effect on the next tick: the timer turns itself off and no sample is
        ' added.
        If freezePB.Checked = True Then
            dataRateTimer.Enabled = False
            Exit Sub
        Else
            ' The two 10 ms sleeps run on the UI thread, so each tick blocks the form for at least
            ' 20 ms plus the Modbus time.
            Thread.Sleep(10)
            If (MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True) Then

                ' The count is read from the shared struct only when the read succeeds. On failure
                ' the handler exits before the shift, so that tick adds no sample to the chart.
                data1 = gUnsignLongValStruc.LongVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' This second read runs only while history logging is on. If it fails, the handler
            ' exits before the shift, so that tick adds no sample to the chart.
            If gHistLog = True Then
                If (MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True) Then
                    ' Each log line is the count followed by the four real values from the same
                    ' read, comma separated, in that order.
                    Log2(CStr(data1) + ", " + CStr(gRealValStruc.RealVal(0)) + ", " + CStr(gRealValStruc.RealVal(1)) + ", " + CStr(gRealValStruc.RealVal(2)) + ", " + CStr(gRealValStruc.RealVal(3)))
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            Cursor = Cursors.Default
        End If

        shiftData(dataSeries1, data1)
        shiftData(timeStamps, Date.Now)

        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)
        'Update the chart
        drawChart1(WinChartViewer1)
        On Error Resume Next
        ' Pending window messages are processed here, so other handlers on this form can run
        ' before this tick returns.
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Shifts one sample into a fixed-length history. Index 0, the oldest, is dropped and the new
    ''' value goes in the last slot, so the newest sample is always at UBound. The parameters are
    ''' Object so the same routine serves both the Double series and the Date array through late
    ''' binding.
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        Dim i As Integer

        For i = 1 To UBound(data)
            data(i - 1) = data(i)
        Next

        data(UBound(data)) = newValue
    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        'updates and redraws the data in a chart
        WinChartViewer1.updateViewPort(True, False)
    End Sub


    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As Object, ByVal e As ChartDirector.WinViewPortEventArgs) Handles WinChartViewer1.ViewPortChanged

    End Sub

    Private Sub drawChart(ByVal viewer As WinChartViewer)

        ' The XY chart is used for each of the upper two charts
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)
        ' The frame uses the form's background colour so the rounded corners blend into it.
        c.setRoundedFrame(Chart.CColor(BackColor))

        ' Set the plotarea at (55, 62) and of size 720 x 245 pixels. Use white (&HFFFFFF)
        ' background. Enable both horizontal and vertical grids by setting their colors to
        ' grey (&HCCCCCC). Set clipping mode to clip the data lines to the plot area.
        c.setPlotArea(55, 62, 720, 245, 16777215, -1, -1, &HCCCCCC, &HCCCCCC)
        c.setClipping()

        ' Add a title to the chart using 15pt Times New Roman Bold Italic font.
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, &H0, Chart.glassEffect())
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        ' &HFF000000 is ChartDirector's transparent colour, so the legend has no fill or border.
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' For the automatic axis labels, set the minimum spacing to 75 pixels for the x
        ' axis and 15 pixels for the y axis.
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2) : c.yAxis().setWidth(2)

        ' Add a line layer to the chart, with one data set per detector

        If timeStamps(UBound(timeStamps)) <> Nothing Then
            ' The x axis spans interval × sample count ms back from the newest timestamp. For
            ' example, 1000 ms × 100 samples gives a 100 s window.
            c.xAxis().setDateScale(timeStamps(UBound(timeStamps)).AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), timeStamps(UBound(timeStamps)))
            ' In ChartDirector date formats "nn" means minutes.
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")
            Dim layer0 As LineLayer = c.addLineLayer2()
            layer0.setXData(timeStamps)
            If gNumberofDetector >= 1 Then
                layer0.addDataSet(dataSeries1, &HFF0000, _
                          "D1: <*bgColor=FFCCCC*>" + c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            End If

            If gNumberofDetector >= 2 Then
                layer0.addDataSet(dataSeries2, &HCC00, _
                        "D2: <*bgColor=CCFFCC*>" + c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            End If

            If gNumberofDetector >= 3 Then
                layer0.addDataSet(dataSeries3, &HFF, _
                       "D3: <*bgColor=CCCCFF*>" + c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            End If

            If gNumberofDetector >= 4 Then
                layer0.addDataSet(dataSeries4, &HCCCC66, _
                        "D4: <*bgColor=CCCC66*>" + c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            End If

            If gNumberofDetector >= 5 Then
                layer0.addDataSet(dataSeries5, &H66FF66, _
                        "D5: <*bgColor=66FF66*>" + c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            End If

            If gNumberofDetector >= 6 Then
                layer0.addDataSet(dataSeries6, &HFF6699, _
                       "D6: <*bgColor=FF6699*>" + c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            End If

            If gNumberofDetector >= 7 Then
                layer0.addDataSet(dataSeries7, &H99FFFF, _
                        "D7: <*bgColor=99FFFF*>" + c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            End If

            If gNumberofDetector >= 8 Then
                layer0.addDataSet(dataSeries8, &HCC33CC, _
                       "D8: <*bgColor=CC33CC*>" + c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            End If

            If gNumberofDetector >= 9 Then
                layer0.addDataSet(dataSeries9, &HFFCC00, _
                        "D9: <*bgColor=FFCC00*>" + c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            End If

            If gNumberofDetector >= 10 Then
                layer0.addDataSet(dataSeries10, &HFFFF, _
                       "D10: <*bgColor=00FFFF*>" + c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
            End If

            ' Get the threshold value
            Dim threshold As Double = Convert.ToDouble(alarmThreshold.Value)

            ' Add a red (FF0000) mark for the threshold value mark
            Dim mark As Mark = c.yAxis().addMark(threshold, &HFF0000, "Alarm = " & threshold)
            mark.setAlignment(Chart.Left)
            mark.setBackground(&HFFCCCC)

            ' Show an alarm text if a latest value is above threshold.
            If (dataSeries1(UBound(dataSeries1)) > threshold) Then

                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic" _
                  , 10, &HFFFFFF, Chart.TopRight).setBackground(&HDD0000)

            End If

            'Add zones for the alarms
            c.addInterLineLayer(layer0.getLine(0), mark.getLine(), &H80FF8888, &HFF000000)
            If gNumberofDetector >= 2 Then
                c.addInterLineLayer(layer0.getLine(1), mark.getLine(), &H80FF8888, &HFF000000)
            End If

        End If

        'Sets the chart image to the WinChartViewer
        WinChartViewer1.Image = c.makeImage()

    End Sub

#End Region

End Class
