Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    Dim dataSeries1(sampleSize - 1), dataSeries2(sampleSize - 1), dataSeries3(sampleSize - 1), dataSeries4(sampleSize - 1) As Double
    Dim dataSeries5(sampleSize - 1), dataSeries6(sampleSize - 1), dataSeries7(sampleSize - 1), dataSeries8(sampleSize - 1) As Double
    Dim dataSeries9(sampleSize - 1), dataSeries10(sampleSize - 1), dataSeriesA(sampleSize - 1), dataSeriesB(sampleSize - 1) As Double
    Dim dataSeriesC(sampleSize - 1) As Double
    Dim timeStamps(sampleSize - 1) As Date

    Dim random As New System.Random()

    Private nextDataTime As Date = Date.Now

    Sub New()
        InitializeComponent()

        dataRateTimer.Interval = 250
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Every slot starts as the default Date. drawChart1 tests only the last slot, and the
        ' first shift fills it, so the line appears after the first successful tick.
        For i As Integer = 0 To UBound(timeStamps)
            timeStamps(i) = Nothing
        Next

        ' Polling does not start until the user picks Run, so the 250 ms interval above is
        ' replaced by samplePeriod at that point.
        runPB.Checked = False

        gNumberofDetector = 1

        ' Owner draw is required for TabControl2_DrawItem to be raised. That handler paints the
        ' selected tab's text blue.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Together with gNumberofDetector = 1, this limits the chart and legend to D1.
        nudDetector.Maximum = 1

    End Sub

    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem

        Dim tabCtl As TabControl = TabControl2
        Dim g As Graphics = e.Graphics
        Dim br As Brush
        ' e.Index is the tab being painted, not necessarily the selected one.
        Dim tp As TabPage = tabCtl.TabPages(e.Index)

        Dim stringF As New StringFormat
        Dim strTitle As String

        Dim rec As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)

        stringF.Alignment = StringAlignment.Center
        strTitle = tp.Text

        If tabCtl.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, tabCtl.Font, br, rec, stringF)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, tabCtl.Font, br, rec, stringF)
        End If
        br.Dispose()
        stringF.Dispose()

    End Sub

    Private Sub runPB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles runPB.CheckedChanged, freezePB.CheckedChanged

        ' Both timers share one period in milliseconds. A Windows Forms Timer rejects an Interval
        ' below 1, so samplePeriod's minimum must stay at 1 or more.
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' The main window's RunTopTimer is turned off on every run or freeze change and is not
        ' turned back on here.
        MDINGN.RunTopTimer.Enabled = False

        ' IIf evaluates both branches, so Parent.BackColor is read even when the button is
        ' checked. The button must have a parent.
        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)
        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked

        ' Only freeze clears gReadContinue. Each data tick sets it back to True.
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
        ' Errors in the tick are skipped and execution continues with the next statement, so a
        ' failing read or log call does not stop the timer.
        On Error Resume Next

        gReadContinue = True

        ' This keeps nextDataTime from running ahead of the clock. Each tick pushes it forward by
        ' interval + 50 ms (300 ms at 250 ms), and the next tick pulls it back to now.
        If nextDataTime >= Date.Now Then
            nextDataTime = Date.Now
        End If

        ' Freeze is checked inside the tick as well, because a tick can already be pending when
        ' the button changes.
        If freezePB.Checked = True Then
            dataRateTimer.Enabled = False
            Return
        End If

        ' Each sleep runs on the UI thread, so the two add 20 ms to every tick on top of the
        ' serial reads.
        System.Threading.Thread.Sleep(10) 'Fix 4 Times display delay
        ' On a failed read, data1 keeps its previous value. The tick still goes on to plot it, so
        ' the chart repeats the last count.
        If (MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte)) Then '0X103B
            'Count of Detector 1
            data1 = gUnsignLongValStruc.LongVal(0)   'Detector Count
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
        End If

        System.Threading.Thread.Sleep(10) 'Fix 4 Times display delay
        If gHistLog Then

            ' If this logging read fails, the tick ends before the shift, so no chart point is
            ' added. This differs from a failed count read, which still plots.
            If (MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte)) Then
                'Count of Detector 1
                Call Log2(CStr(data1) & ", " & gRealValStruc.RealVal(0) & ", " & gRealValStruc.RealVal(1) & ", " & gRealValStruc.RealVal(2) & ", " & gRealValStruc.RealVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub

            End If

        End If

        ' *** Display Data ***
        Cursor = Cursors.Default

        ' Both arrays are sampleSize long and are shifted once per tick, so index i of dataSeries1
        ' always matches timeStamps(i).
        shiftData(dataSeries1, data1)

        shiftData(timeStamps, DateTime.Now)

        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)

        drawChart1(WinChartViewer1)

        On Error Resume Next
        ' This lets queued messages, such as a Freeze click, run before the handler returns.
        Application.DoEvents() 'some how the UI is only updated every 1.7sec
    End Sub

    ''' <summary>
    ''' Takes Object so one routine can shift both the Double series and the Date array through late
    ''' binding. The caller's array is changed in place. The oldest value at index 0 is dropped and
    ''' newValue goes into the last slot. Each call copies all 240 slots. The array must have at
    ''' least one element, because for an empty one UBound is -1 and data(-1) throws.
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, _
       ByVal newValue As Object)

        For i As Integer = 1 To UBound(data)
            data(i - 1) = data(i)
        Next

        data(UBound(data)) = newValue

    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As System.Object, _
        ByVal e As ChartDirector.WinViewPortEventArgs) Handles WinChartViewer1.ViewPortChanged


    End Sub

    'draw Run Chart with dynamic Lable
    Private Sub drawChart1(ByVal viewer As ChartDirector.WinChartViewer)

        'Create a XYChart object of size 800 x 340 pixels
        Dim c As New ChartDirector.XYChart(800, 340, &HF4F4F4, &H0, 1)
        Dim layer As ChartDirector.LineLayer
        c.setRoundedFrame(ChartDirector.Chart.CColor(BackColor))
        'Set the plotarea at (55, 62) with a size of 620 x 245 pixels, a white (ffffff) background
        '      and light grey (cccccc) grid lines.
        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        'set clipping mode to clip the data lines to the plot area. 
        c.setClipping()

        'Add a title to the chart using 15 pt Times Bold Italic font, on a light grey (dddddd) 
        'background with glass effect
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, ChartDirector.Chart.glassEffect)

        'Add a legend box at (3, 23) with a transparent background and border. Use 8pt Arial Bold
        'as the legend font.
        Dim b As ChartDirector.LegendBox = c.addLegend2(3, 23, CInt(gNumberofDetector), "Arial Bold", 8)
        b.setBackground(&HFF000000, &HFF000000)
        b.setWidth(810)

        'Add a title to the y-axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        'Set the labels on the x axis
        c.xAxis().setTickDensity(75, 15)

        ' Make the axes thicker
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        'calibrate x axis
        If timeStamps(UBound(timeStamps)) <> Nothing Then

            ' The axis span is the current timer interval times the buffer length, ending at now.
            ' For example, 250 ms × 240 samples / 1000 gives a 60 s window. Changing samplePeriod
            ' rescales the axis at once, even though older points were taken at the old rate.
            c.xAxis().setDateScale(Date.Now.AddSeconds(-(dataRateTimer.Interval * timeStamps.Length) / 1000), Date.Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            layer = c.addLineLayer2()
            layer.setXData(timeStamps)

            ' D1's label uses data1, which equals the last element of dataSeries1 right after the
            ' shift. Only dataSeries1 is filled here, so series 2 to 10 would plot zeros if
            ' enabled.
            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
        End If

        ' Output the chart
        WinChartViewer1.Image = c.makeImage()
    End Sub

    'draw Run Chart with dynamic Lable
    Private Sub drawChart(ByVal viewer As ChartDirector.WinChartViewer)

        'Create a XYChart object of size 800 x 340 pixels
        Dim c As New ChartDirector.XYChart(800, 340, &HF4F4F4, &H0, 1)
        Dim layer As ChartDirector.LineLayer
        c.setRoundedFrame(ChartDirector.Chart.CColor(BackColor))
        'Set the plotarea at (55, 62) with a size of 720 x 245 pixels, a white (ffffff) background
        '      and light grey (cccccc) grid lines.
        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        'set clipping mode to clip the data lines to the plot area. 
        c.setClipping()

        'Add a title to the chart using 15 pt Times Bold Italic font, on a light grey (dddddd) 
        'background with glass effect
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, ChartDirector.Chart.glassEffect)

        'Add a legend box at (3, 23) with a transparent background and border. Use 8pt Arial Bold
        'as the legend font.
        Dim b As ChartDirector.LegendBox = c.addLegend2(3, 23, CInt(gNumberofDetector), "Arial Bold", 8)
        b.setBackground(&HFF000000, &HFF000000)
        b.setWidth(810)

        'Add a title to the y-axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        'Set the labels on the x axis
        c.xAxis().setTickDensity(75, 15)

        ' Make the axes thicker
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        'calibrate x axis
        Dim d As DateTime
        If timeStamps(UBound(timeStamps)) <> Nothing Then

            d = timeStamps(UBound(timeStamps))

            ' Unlike drawChart1, this anchors the window at the newest timestamp rather than now,
            ' so a frozen chart keeps its last window instead of scrolling away.
            c.xAxis().setDateScale(d.AddSeconds(-(dataRateTimer.Interval * timeStamps.Length) / 1000), d)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            layer = c.addLineLayer2()
            layer.setXData(timeStamps)

            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

            'Now we add the alarm lines and the areas beside them to really catch the user's attention. As
            'the scale may change, the alarm lines and areas need to be dynamically computed.

            'The Y coordinates of the alarm lines
            Dim lineY As Double = Convert.ToDouble(alarmThreshold.Value)

            'Add a red (ff0000) line mark to the y-axis to mark the alarm line with a label
            Dim mark As ChartDirector.Mark
            ' getLine(1) and getLine(2) below need at least three data sets on the layer, so
            ' gNumberofDetector must be 3 or more here.
            mark = c.yAxis().addMark(lineY, &HFF0000, "Alarm = " & lineY)
            'Align the label to the left of the line
            mark.setAlignment(ChartDirector.Chart.Left)
            mark.setBackground(&HFFCCCC)

            'If any data is currently above the threshold, add a warning text to the plot area.
            If ((dataSeriesA(UBound(dataSeriesA)) > lineY) Or (dataSeriesB(UBound(dataSeriesB)) > lineY)) Then
                ' Only dataSeriesA and dataSeriesB are tested against the threshold, not the
                ' plotted series.
                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic", 10, 16777215, ChartDirector.Chart.TopRight).setBackground(14483456)
            End If

            'Add a semi-transparent red (ff8888) interline layer to fill the area between the
            'second line and the alarm line
            c.addInterLineLayer(layer.getLine(1), mark.getLine(), &H80FF8888, &HFF000000)

            'Add a semi-transparent red (ff8888) interline layer to fill the area between the
            'third line and the alarm line
            c.addInterLineLayer(layer.getLine(2), mark.getLine(), &H80FF8888, &HFF000000)
        End If
        ' Output the chart
        WinChartViewer1.Image = c.makeImage()
    End Sub

    Private Sub frmDetector3_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Me.WindowState = FormWindowState.Normal
        Dim loc As Point
        loc = New Point()
        loc.X = 0
        ' Activated fires each time the form regains focus, so the form is put back at the top
        ' left every time. Its top edge sits lblinfo's height plus 5 px above the origin.
        loc.Y = 0 - MDINGN.lblinfo.Height - 5
        Me.Location = loc


    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' gReadContinue is cleared first so no further reads are requested while the timers are
        ' being stopped.
        gReadContinue = False

        dataRateTimer.Enabled = False
        ' Checking freeze raises CheckedChanged, which also disables both timers and clears
        ' gReadContinue.
        freezePB.Checked = True

        Timer1.Enabled = False
        gRefresh = False
        MDINGN.Refresh()

    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        nextDataTime = Date.Now

        ' SwapTabPages throws unless both pages are in TabControl2, so it must run while TabPage1
        ' and TabPage2 are still present.
        SwapTabPages(TabPage1, TabPage2)
        HideTabPage(TabPage5)
        HideTabPage(TabPage4)
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()

        ' The first reading is taken only if the port is already open.
        If gCommPortOpen Then ReadOnce()

    End Sub

    Private Sub HideTabPage(ByVal tp As TabPage)

            ' The Contains check lets this be called again for a page that is already hidden.
            If TabControl2.TabPages.Contains(tp) Then TabControl2.TabPages.Remove(tp)

    End Sub

    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)

        ' interchange the order of the two tab pages

        If (Not TabControl2.TabPages.Contains(tp1) _
         Or Not TabControl2.TabPages.Contains(tp2)) Then _
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")

        'get the index of the first tab page to swap
        Dim Index1 As Integer = TabControl2.TabPages.IndexOf(tp1)

        'get the index of the second tab page to swap
        Dim Index2 As Integer = TabControl2.TabPages.IndexOf(tp2)

        'swap 
        TabControl2.TabPages(Index1) = tp2
        ' If tp1 and tp2 are the same page, both indexes are equal and the collection is
        ' unchanged.
        TabControl2.TabPages(Index2) = tp1

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged

        If TabControl3.SelectedTab Is tpDetector1 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector2 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector3 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector4 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector5 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector6 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector7 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector8 Then
            Exit Sub
        End If

        If TabControl3.SelectedTab Is tpDetector9 Then
            Exit Sub
        End If


    End Sub

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' CByte throws on values above 255. nudDetector.Maximum is 1, which keeps this at 1.
        gNumberofDetector = CByte(nudDetector.Value)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        gReadContinue = False

        dataRateTimer.Enabled = False
        ' This is the same shutdown order as the Disposed handler: clear the flag, stop the timer,
        ' then freeze.
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()

    End Sub

    Private Sub txtMinThresholdHold_TextChanged(sender As Object, e As EventArgs) Handles txtMinThresholdHold.TextChanged

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub btnRefreshDet_Click(sender As Object, e As EventArgs) Handles btnRefreshDet.Click

        ReadOnce()

    End Sub

    Private Sub btnCancelDet_Click(sender As Object, e As EventArgs) Handles btnCancelDet.Click

        gReadContinue = False

        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()

    End Sub

    Private Sub TabControl2_Click(sender As Object, e As EventArgs) Handles TabControl2.Click


        ' Opening TabPage2 stops live polling and switches the form to freeze.
        If TabControl2.SelectedTab Is TabPage2 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If


    End Sub
End Class
