' Polls one detector count over Modbus on a timer, keeps it in fixed-length rolling buffers and
' redraws a ChartDirector line chart of the recent window. The Run and Freeze buttons share one
' handler that switches dataRateTimer and chartUpdateTimer together. Each dataRateTimer tick reads
' the count, optionally reads and logs four more values, shifts the count and the current time
' into parallel buffers with shiftData, and then rebuilds the chart with drawChart1. Cancel,
' dispose and a click on TabPage2 all clear gReadContinue, stop the data timer and check Freeze.
Imports ChartDirector
Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rolling buffers of sampleSize values, with the oldest at index 0 and the newest at the last
    ''' index; in this file only dataSeries1 is shifted, and the others are plotted or tested as
    ''' they stand.
    ''' </summary>
    Dim dataSeries1(sampleSize - 1) As Double
    Dim dataSeries2(sampleSize - 1) As Double
    Dim dataSeries3(sampleSize - 1) As Double
    Dim dataSeries4(sampleSize - 1) As Double
    Dim dataSeries5(sampleSize - 1) As Double
    Dim dataSeries6(sampleSize - 1) As Double
    Dim dataSeries7(sampleSize - 1) As Double
    Dim dataSeries8(sampleSize - 1) As Double
    Dim dataSeries9(sampleSize - 1) As Double
    Dim dataSeries10(sampleSize - 1) As Double
    Dim dataSeriesA(sampleSize - 1) As Double
    Dim dataSeriesB(sampleSize - 1) As Double
    Dim dataSeriesC(sampleSize - 1) As Double
    ''' <summary>
    ''' Time of each sample, parallel to the series buffers; every slot starts as Nothing
    ''' (Date.MinValue), and the chart methods test the last slot for that value to know whether any
    ''' sample has arrived yet.
    ''' </summary>
    Dim timeStamps(sampleSize - 1) As Date
    Dim random As New System.Random
    ''' <summary>
    ''' Clamped forward to the current time on each tick, then advanced by the timer interval plus
    ''' 50 ms; with a 250 ms interval, a tick that finds it in the past sets it to now plus 300 ms.
    ''' </summary>
    Dim nextDataTime As Date = Date.Now

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dataRateTimer.Interval = 250
        ' The data timer keeps 250 ms here, while the chart timer takes samplePeriod at once; both
        ' share samplePeriod after the first Run/Freeze toggle or samplePeriod change.
        chartUpdateTimer.Interval = samplePeriod.Value

        ' Nothing for a Date is Date.MinValue, the marker both chart methods use to skip plotting
        ' until shiftData puts a first sample in the last slot.
        For i As Integer = 0 To UBound(timeStamps)
            timeStamps(i) = Nothing
        Next i
        runPB.Checked = False
        gNumberofDetector = 1
        ' DrawItem is only raised for an owner-drawn TabControl, so this mode is what makes
        ' TabControl2_DrawItem run.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        ' With one detector and a maximum of 1, only dataSeries1 is plotted and the legend gets a
        ' single column unless the maximum is raised elsewhere.
        nudDetector.Maximum = 1
    End Sub
    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim br As Brush
        Dim selectedTab As TabPage = TabControl2.TabPages(e.Index)
        Dim sf As StringFormat = New StringFormat
        ' The text rectangle is moved 2 px down and shortened by 2 px, so the centred title sits
        ' slightly lower in the tab.
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = selectedTab.Text
        ' The selected tab's title is drawn in blue and the others in their own ForeColor; filling
        ' with Color.Transparent paints nothing visible, so the control's background stays.
        If TabControl2.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, TabControl2.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(selectedTab.ForeColor)
            g.DrawString(strTitle, TabControl2.Font, br, r, sf)
        End If
        ' At this point br holds the text brush from either branch, because the fill brush was
        ' already disposed inside the branch.
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Runs for both buttons; the timers follow runPB only, so checking Freeze while Run stays
    ''' checked leaves them enabled, and the data tick then turns itself off.
    ''' </summary>
    Private Sub runPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runPB.CheckedChanged, freezePB.CheckedChanged
        dataRateTimer.Interval = samplePeriod.Value
        chartUpdateTimer.Interval = samplePeriod.Value
        ' The parent's RunTopTimer is disabled on every toggle, whether polling starts or stops.
        MDINGN.RunTopTimer.Enabled = False

        ' IIf evaluates both colours and returns Object, which is converted back to Color for
        ' BackColor.
        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)

        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked
        ' 0 converts to False; the data tick sets gReadContinue to True again before it tests
        ' Freeze.
        If freezePB.Checked = True Then gReadContinue = 0
    End Sub
    Private Sub samplePeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles samplePeriod.ValueChanged
        chartUpdateTimer.Interval = samplePeriod.Value
        dataRateTimer.Interval = samplePeriod.Value
    End Sub


    Private Sub alarmThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alarmThreshold.ValueChanged
        ' Only drawChart reads alarmThreshold; this call just asks the viewer to raise
        ' ViewPortChanged.
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub dataRateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick
        ' Any runtime error skips to the next statement instead of stopping the tick, so a failing
        ' step leaves its variables as they were.
        On Error Resume Next
        gReadContinue = True
        If (nextDataTime < Date.Now) Then nextDataTime = Date.Now

        ' Freeze disables the data timer from inside the tick, so nothing is read or drawn while
        ' it is checked, even if runPB is still checked.
        If freezePB.Checked = True Then
            dataRateTimer.Enabled = False
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        Dim sts As Integer
        ' The value is read as gULongType and taken from gUnsignLongValStruc.LongVal(0); on
        ' failure data1 keeps its previous value, and that older value is still shifted in below.
        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then

            data1 = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
        End If


        Threading.Thread.Sleep(10)
        ' When history logging is on, four real values are read and written with data1 as one
        ' comma-separated line, for example "120, 1.5, 2, 0, 3"; a failed read exits before the
        ' shift, so that tick adds no sample and draws nothing.
        If gHistLog Or gHistLog = True Then
            If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
                Log2(CStr(data1) & ", " & CStr(gRealValStruc.RealVal(0)) & ", " & CStr(gRealValStruc.RealVal(1)) & ", " & CStr(gRealValStruc.RealVal(2)) & ", " & CStr(gRealValStruc.RealVal(3)))
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If


        Cursor = Cursors.Default
        ' Both buffers are shifted back to back, so timeStamps(i) stays the time of
        ' dataSeries1(i).
        shiftData(dataSeries1, data1)
        shiftData(timeStamps, Date.Now)

        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)
        ' The chart is rebuilt here once per sample; chartUpdateTimer only requests a viewport
        ' update.
        drawChart1(WinChartViewer1)
        On Error Resume Next
    End Sub
    ''' <summary>
    ''' Drops the oldest element and appends newValue at the end, e.g. [1, 2, 3] with 4 becomes [2,
    ''' 3, 4]; the array is reached through a late-bound Object reference, so the caller's own array
    ''' changes and one routine serves both Double and Date buffers.
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)

        For i As Integer = 1 To UBound(data)
            data(i - 1) = data(i)
        Next i
        data(UBound(data)) = newValue
    End Sub
    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        ' Raises the viewer's ViewPortChanged event; the redraw itself comes from drawChart1 in
        ' the data tick.
        WinChartViewer1.updateViewPort(True, False)
    End Sub
    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As System.Object, ByVal e As ChartDirector.WinViewPortEventArgs) _
        Handles WinChartViewer1.ViewPortChanged

    End Sub

    ''' <summary>
    ''' Builds the full chart with a 720 px plot area, the alarm threshold mark, an alarm banner and
    ''' shaded regions, and puts the image in WinChartViewer1 whichever viewer is passed.
    ''' </summary>
    Private Sub drawChart(ByVal viewer As WinChartViewer)

        ' Create an XYChart object 800 x 340 pixels in size, with light grey (&HF4F4F4)
        ' background, black (&H000000) border, 1 pixel raised effect, and with a rounded frame.
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)
        ' The rounded frame's outer colour is the form's background, so the cut corners blend into
        ' the form.
        c.setRoundedFrame(Chart.CColor(BackColor))

        ' Set the plotarea at (55, 62) 
        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        ' Clipping keeps line segments from being drawn outside the plot area.
        c.setClipping()

        ' Add a title to the chart using Times New Bold Italic font
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(Chart.Transparent, Chart.Transparent)
        legendBox.setWidth(810)

        ' Set the y-axis title
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the axes widths
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        ' Now we add the data to the chart as a line layer
        Dim lastTime As DateTime = timeStamps(UBound(timeStamps))
        ' Skips all data layers until a first sample exists; the title, axes and empty plot are
        ' still drawn.
        If lastTime.CompareTo(Nothing) <> 0 Then
            ' Set up the x-axis to show the time range in the data buffer
            c.xAxis().setDateScale(lastTime.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), lastTime)

            ' Set the x-axis label format
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            ' Create a line layer
            Dim layer0 As LineLayer = c.addLineLayer2()
            layer0.setXData(timeStamps)

            If (gNumberofDetector >= 1) Then
                ' Each legend entry shows the newest value of its series with two decimals on a
                ' tinted background.
                layer0.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(dataSeries1(UBound(dataSeries1)), " {value|2} "))
            End If
            If (gNumberofDetector >= 2) Then
                layer0.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            End If
            If (gNumberofDetector >= 3) Then
                layer0.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            End If
            If (gNumberofDetector >= 4) Then
                layer0.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            End If
            If (gNumberofDetector >= 5) Then
                layer0.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            End If
            If (gNumberofDetector >= 6) Then
                layer0.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            End If
            If (gNumberofDetector >= 7) Then
                layer0.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            End If
            If (gNumberofDetector >= 8) Then
                layer0.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            End If
            If (gNumberofDetector >= 9) Then
                layer0.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            End If
            If (gNumberofDetector >= 10) Then
                layer0.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
            End If

            ' The alarm threshold is obtained from the alarmThreshold box
            Dim threshold As Double = alarmThreshold.Value

            ' Add the threshold as a red (0xff0000) horizontal mark on the y-axis
            Dim mark As Mark = c.yAxis().addMark(threshold, &HFF0000, "Alarm = " & threshold)
            mark.setAlignment(Chart.Left)
            mark.setBackground(&HFFCCCC)

            ' Display the alarm message if the last value is over threshold
            If (dataSeriesA(UBound(dataSeriesA)) > threshold) Or (dataSeriesB(UBound(dataSeriesB)) > threshold) Then
                c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight) _
                    .setBackground(&HDD0000)
            End If
            ' Fills the space between the second data line (index 1) and the threshold line in
            ' semi-transparent red where the data is above the mark, and fully transparent where
            ' it is below.
            c.addInterLineLayer(layer0.getLine(1), mark.getLine(), &H80FF8888, &HFF000000)

            c.addInterLineLayer(layer0.getLine(2), mark.getLine(), &H80FF8888, &HFF000000)


        End If

        ' Output the chart
        WinChartViewer1.Image = c.makeImage()


    End Sub
    ''' <summary>
    ''' Same layout as drawChart but with a 620 px plot area, a window ending at the current time,
    ''' and no threshold mark, banner or shading; this is the version the data tick calls.
    ''' </summary>
    Private Sub drawChart1(ByVal viewer As WinChartViewer)

        ' Create an XYChart object 800 x 340 pixels in size, with light grey (&HF4F4F4)
        ' background, black (&H000000) border, 1 pixel raised effect, and with a rounded frame.
        Dim c As XYChart = New XYChart(800, 340, &HF4F4F4, &H0, 1)
        c.setRoundedFrame(Chart.CColor(BackColor))

        ' Set the plotarea at (55, 62) 
        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        c.setClipping()

        ' Add a title to the chart using Times New Bold Italic font
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box
        Dim legendBox As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)
        legendBox.setBackground(Chart.Transparent, Chart.Transparent)
        legendBox.setWidth(810)

        ' Set the y-axis title
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Set the axes widths
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        ' Now we add the data to the chart as a line layer
        Dim lastTime As DateTime = timeStamps(UBound(timeStamps))
        If lastTime.CompareTo(Nothing) <> 0 Then
            ' Set up the x-axis to show the time range in the data buffer
            c.xAxis().setDateScale(Date.Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), Date.Now)

            ' Set the x-axis label format
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            ' Create a line layer
            Dim layer0 As LineLayer = c.addLineLayer2()
            layer0.setXData(timeStamps)

            If (gNumberofDetector >= 1) Then
                ' data1 is the value just shifted into the last slot of dataSeries1, so it matches
                ' the newest point of the D1 line.
                layer0.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            End If
            If (gNumberofDetector >= 2) Then
                layer0.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            End If
            If (gNumberofDetector >= 3) Then
                layer0.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            End If
            If (gNumberofDetector >= 4) Then
                layer0.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            End If
            If (gNumberofDetector >= 5) Then
                layer0.addDataSet(dataSeries5, &HCC00, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            End If
            If (gNumberofDetector >= 6) Then
                layer0.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            End If
            If (gNumberofDetector >= 7) Then
                layer0.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            End If
            If (gNumberofDetector >= 8) Then
                layer0.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            End If
            If (gNumberofDetector >= 9) Then
                layer0.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            End If
            If (gNumberofDetector >= 10) Then
                layer0.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))
            End If
        End If

        ' Output the chart
        WinChartViewer1.Image = c.makeImage()

    End Sub

    Private Sub frmDetector2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation restores the form and pins it to the left edge, moved up by the parent's
        ' lblinfo height plus 5 px.
        WindowState = FormWindowState.Normal
        Dim a As New Point
        a.X = 0
        a.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = a

    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze also runs the shared Run/Freeze handler, which sets gReadContinue to 0
        ' again.
        freezePB.Checked = True
        Timer1.Enabled = False
        gRefresh = False
        MDINGN.Refresh()
    End Sub
    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nextDataTime = Date.Now
        ' The first two pages trade places before three others are removed, which leaves TabPage2
        ' in front.
        SwapTabPages(TabPage1, TabPage2)

        HideTabPage(TabPage5)
        HideTabPage(TabPage4)
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()
        ' A first reading is taken only when the communication port is already open.
        If gCommPortOpen Then
            ReadOnce()

        End If

    End Sub
    Private Sub HideTabPage(ByVal tp As TabPage)
        ' A page is removed only if it is present, so hiding it twice does nothing.
        If TabControl2.TabPages.Contains(tp) Then
            TabControl2.TabPages.Remove(tp)
        End If
    End Sub
    ''' <summary>
    ''' Swaps the positions of two pages in TabControl2 and throws ArgumentException if either is
    ''' missing; both indexes are read before either assignment, so pages at 0 and 1 become tp2 at 0
    ''' and tp1 at 1, and passing the same page twice changes nothing.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        'Check if both TabPages are present in the TabControl 
        If Not TabControl2.TabPages.Contains(tp1) Or Not TabControl2.TabPages.Contains(tp2) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        End If
        'Get the index of both TabPages 
        Dim Index1 As Integer = TabControl2.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = TabControl2.TabPages.IndexOf(tp2)
        'swap TabPages 
        TabControl2.TabPages(Index1) = tp2
        TabControl2.TabPages(Index2) = tp1
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged
        If TabControl3.SelectedTab Is tpDetector1 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector2 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector3 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector4 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector5 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector6 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector7 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector8 Then : Exit Sub : End If
        If TabControl3.SelectedTab Is tpDetector9 Then : Exit Sub : End If
    End Sub

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' The Decimal value is converted to Integer; the next redraw plots that many series and
        ' uses that many legend columns.
        gNumberofDetector = nudDetector.Value
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        ' Dispose raises the Disposed handler, which repeats these steps and also disables Timer1
        ' and refreshes MDINGN.
        Dispose()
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
        freezePB.Checked = True
        gRefresh = False
        Dispose()
    End Sub

    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        ' Clicking the tab strip while TabPage2 is selected stops polling and checks Freeze, the
        ' same stop as Cancel but without disposing the form.
        If TabControl2.SelectedTab Is TabPage2 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
    End Sub
End Class
