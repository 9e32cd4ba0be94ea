Imports ChartDirector

Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

    '''<summary> Data for the data series. </summary>
    Dim dataSeries1(0 To (sampleSize - 1)) As Double
    Dim dataSeries2(0 To (sampleSize - 1)) As Double
    Dim dataSeries3(0 To (sampleSize - 1)) As Double
    Dim dataSeries4(0 To (sampleSize - 1)) As Double
    Dim dataSeries5(0 To (sampleSize - 1)) As Double
    Dim dataSeries6(0 To (sampleSize - 1)) As Double
    Dim dataSeries7(0 To (sampleSize - 1)) As Double
    Dim dataSeries8(0 To (sampleSize - 1)) As Double
    Dim dataSeries9(0 To (sampleSize - 1)) As Double
    Dim dataSeries10(0 To (sampleSize - 1)) As Double
    Dim dataSeriesA(0 To (sampleSize - 1)) As Double
    Dim dataSeriesB(0 To (sampleSize - 1)) As Double
    Dim dataSeriesC(0 To (sampleSize - 1)) As Double

    '''<summary> Timestamps for the data series </summary>
    Dim timeStamps(0 To (sampleSize - 1)) As Date

    '''<summary> Used to generate random numbers. </summary>
    Dim random As New System.Random

    Dim nextDataTime As Date = Date.Now

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dataRateTimer.Interval = 250
        ' The data timer starts at a fixed 250 ms while the chart timer follows samplePeriod. Both
        ' take samplePeriod again on the next Run/Freeze toggle or period change.
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        'set default variable
        Dim i As Integer

        ' Initialize the timeStamp array.
        For i = 0 To UBound(timeStamps)
            ' Nothing for a Date is Date.MinValue. drawChart tests the last slot against it.
            timeStamps(i) = Nothing
        Next i

        runPB.Checked = False

        ' With one detector, only the D1 series is drawn and the legend has a single column.
        gNumberofDetector = 1

        ' OwnerDrawFixed makes TabControl2 raise DrawItem, so every tab is painted by
        ' TabControl2_DrawItem.
        Me.TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed

        Me.nudDetector.Maximum = 1

    End Sub

    Private Sub TabControl2_DrawItem(ByVal sender As Object, _
                                ByVal e As DrawItemEventArgs) _
                                Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = Me.TabControl2.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat()
        ' The text rectangle is moved down 2 px and shortened by 2 px so the label sits lower in
        ' the tab.
        Dim rf As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, _
                                e.Bounds.Height - 2)
        ' Centered text.
        sf.Alignment = StringAlignment.Center
        Dim s As String = tp.Text

        ' Is this the selected tab? If So, then custom draw the tab.
        If Me.TabControl2.SelectedIndex = e.Index Then
            ' A transparent fill leaves the existing tab background visible. Only the text colour
            ' marks the selected tab.
            br = New SolidBrush(Color.Transparent)
            ' Draw a background for the selected tab.
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            ' Draw text for selected tab with custom color and font.
            br = New SolidBrush(Color.Blue)
            g.DrawString(s, Me.TabControl2.Font, br, rf, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            ' Paint the rest of the tabs normally.
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(s, Me.TabControl2.Font, br, rf, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Both the Run and Freeze buttons share this handler. The two timers run only while Run is
    ''' checked.
    ''' </summary>
    Private Sub runPB_CheckedChanged(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles runPB.CheckedChanged, _
         freezePB.CheckedChanged

        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Every toggle of either button disables MDINGN.RunTopTimer, including turning Run off.
        MDINGN.RunTopTimer.Enabled = False

        ' IIf evaluates both branches and returns Object, hence the CType back to Color.
        runPB.BackColor = CType(IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor), Color)
        freezePB.BackColor = CType(IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor), Color)

        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked

        ' Unchecking Freeze does not set gReadContinue here. Only a read tick sets it True.
        If freezePB.Checked Then gReadContinue = False

    End Sub

    Private Sub samplePeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles samplePeriod.ValueChanged
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
    End Sub

    Private Sub alarmThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alarmThreshold.ValueChanged
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub dataRateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick
        ' Any runtime error in this tick resumes at the next statement. If the count read fails,
        ' the tick ends without adding a point.
        On Error Resume Next

        ' Keeps nextDataTime from falling behind the clock. Each tick then moves it forward by the
        ' interval plus 50 ms, e.g. 250 + 50 = 300 ms.
        If nextDataTime < Date.Now Then
            nextDataTime = Date.Now
        End If

        ' Freeze stops only this read timer, and only on its next tick. The chart timer keeps the
        ' Run state until a button toggles again.
        If Me.freezePB.Checked Then
            dataRateTimer.Enabled = False
            Exit Sub
        End If

        ' Set only past the freeze check, so a tick that finds Freeze checked leaves it False.
        gReadContinue = True

        Threading.Thread.Sleep(10)


        Dim result As Boolean
        Dim data1 As Long


        Dim ctr As Integer = 0


        result = MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte)
        If result Then
            data1 = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        If gHistLog Then
            ' This second read runs only while history logging is on.
            result = MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte)
            If result Then
                ' Each log line holds the count, then the four real values, separated by commas.
                Log2(data1 _
                     & ", " & gRealValStruc.RealVal(0) _
                     & ", " & gRealValStruc.RealVal(1) _
                     & ", " & gRealValStruc.RealVal(2) _
                     & ", " & gRealValStruc.RealVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' A failed log read ends the tick before the shift and redraw, so no point is
                ' added.
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.Default

        ' Remove the first data point, and append a new data point at the end.
        shiftData(dataSeries1, data1)

        ' The time stamps are shifted in the same way as the data series.
        shiftData(timeStamps, DateTime.Now)

        ' Set the next data timestamp. This could be uneven if the data rate varies.
        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)

        ' The chart is redrawn right after each new sample, independent of chartUpdateTimer.
        Me.drawChart1(WinChartViewer1)

        On Error Resume Next
    End Sub

    ' Add a data value into the data array. 
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        Dim i As Integer

        ' Shift the data to left by one position
        For i = 1 To UBound(data)
            data(i - 1) = data(i)
        Next i

        ' Put the new value at the end
        data(UBound(data)) = newValue
    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        ' Trigger the viewport changed event to update the chart.
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As System.Object, ByVal e As ChartDirector.WinViewPortEventArgs) Handles WinChartViewer1.ViewPortChanged

    End Sub

    ' Draw the chart.
    Private Sub drawChart(ByVal viewer As WinChartViewer)
        ' Create an XYChart object 800 x 340 pixels in size, with light grey (0xf4f4f4) 
        ' background, black border, 1 pixel raised effect, and with a rounded frame. 
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)
        ' The rounded frame takes the form's BackColor so the cut corners blend into the form.
        c.setRoundedFrame(Chart.CColor(BackColor))

        ' Set the plotarea at (55, 62) with a size of 720 x 245 pixels. Use white (ffffff) as
        ' background and light grey (cccccc) for the grid lines.
        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' Enable clipping mode to clip the part of the data that is outside the plot area.
        c.setClipping()

        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD _
                , &H0, Chart.glassEffect())

        ' Add a legend box at (3, 23) (top of the chart) with 8pt Arial Bold font and transparent
        ' background
        Dim legendBox As LegendBox = c.addLegend2(3, 23, CInt(gNumberofDetector), "Arial Bold", 8)
        legendBox.setBackground(&HFF000000, &HFF000000)
        legendBox.setWidth(810)

        ' Add a title to the y axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the x-axis tick density to 75 pixels. ChartDirector auto-scaling will use this as the
        ' guideline when putting ticks on the x-axis.
        c.xAxis().setTickDensity(75, 15)

        ' Set the axes width to 2 pixels
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)


        ' The timestamps start as Nothing (Date.MinValue). Until the first tick stores a real time
        ' in the last slot, only the empty chart frame is drawn.
        Dim lastTime As Date = timeStamps(UBound(timeStamps))
        If lastTime <> Nothing Then
            ' Set up the x-axis to show the time range in the data buffer
            c.xAxis().setDateScale(lastTime.AddSeconds(-dataRateTimer.Interval _
                                                       * timeStamps.Length / 1000), lastTime)

            ' Set the x-axis label format
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            ' Create a line layer to plot the condensed line
            Dim layer1 As LineLayer = c.addLineLayer2()

            ' Set the data to use the timestamps 
            layer1.setXData((timeStamps))

            'sensor0
            If gNumberofDetector >= 1 Then
                ' The legend entry shows the newest value to 2 decimals on a shaded background
                ' matching the line colour.
                layer1.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" _
                                  & c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            End If

            'sensor1
            If gNumberofDetector >= 2 Then
                layer1.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" _
                                  & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            End If

            'sensor2
            If gNumberofDetector >= 3 Then
                layer1.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" _
                                  & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            End If

            'sensor3
            If gNumberofDetector >= 4 Then
                layer1.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" _
                                  & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            End If

            'sensor4
            If gNumberofDetector >= 5 Then
                layer1.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" _
                                  & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            End If

            'sensor5
            If gNumberofDetector >= 6 Then
                layer1.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" _
                                  & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            End If

            'sensor6
            If gNumberofDetector >= 7 Then
                layer1.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" _
                                  & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            End If

            'sensor7
            If gNumberofDetector >= 8 Then
                layer1.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" _
                                  & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            End If

            'sensor8
            If gNumberofDetector >= 9 Then
                layer1.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" _
                                  & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            End If

            'sensor9
            If gNumberofDetector >= 10 Then
                layer1.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" _
                                  & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
            End If

            ' Add y zone for normal range and alarm range
            Dim NormalValue As Double = CDbl(Me.alarmThreshold.Value)

            ' Add a mark with a text box at the alarm value
            Dim mark2 As Mark = c.yAxis().addMark(NormalValue, _
                                                  &HFF0000, "Alarm = " & NormalValue)
            mark2.setAlignment(Chart.Left)
            mark2.setBackground(&HFFCCCC)

            ' The comparison is strict, so a value equal to the threshold raises no warning. Or
            ' evaluates both sides.
            If dataSeriesA(UBound(dataSeriesA)) > NormalValue Or dataSeriesB(UBound(dataSeriesB)) > NormalValue Then
                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", _
                          "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight _
                          ).setBackground(&HDD0000)
            End If

            ' Fill the area where the lines are above the alarm mark in semi-transparent red.
            c.addInterLineLayer(layer1.getLine(0), mark2.getLine(), _
                                &H80FF8888, -&H1000000)
            If gNumberofDetector >= 2 Then
                c.addInterLineLayer(layer1.getLine(1), mark2.getLine(), _
                                    &H80FF8888, -&H1000000)
            End If


        End If

        ' output the chart
        WinChartViewer1.Image = c.makeImage()

    End Sub


End Class
