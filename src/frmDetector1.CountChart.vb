#Region "Import Namespaces"
Imports ChartDirector
#End Region

Partial Public Class frmDetector1
    Inherits System.Windows.Forms.Form

#Region "Controls"
#End Region

#Region "Class Level Fields, Variables, Objects, etc"
    ' The number of data points in the data arrays.

    ' The data arrays to store the values to plot.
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
    Dim timeStamps(sampleSize - 1) As DateTime
    ' A random number generator for donating data.
    Dim random As New Random

    ' The next data collection time.
    Dim nextDataTime As Date = Date.Now

#End Region

#Region "New Methods"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Set up the data acquisition mechanism. We use a timer to get 
        ' a data sample every 0.25 seconds.
        dataRateTimer.Interval = 250

        ' Set up the chart update mechanism to use the sample period.
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Clear the time stamps to Null Values to represent empty arrays.
        Dim i As Integer
        For i = 0 To UBound(timeStamps)
            ' Nothing for a Date is DateTime.MinValue. drawChart and drawChart1 test the last slot
            ' against it to tell whether any sample has arrived yet.
            timeStamps(i) = Nothing
        Next

        runPB.Checked = False

        gNumberofDetector = 1

        ' Owner drawing makes TabControl2_DrawItem responsible for every tab caption; without it
        ' the tabs would have no text.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        ' With the maximum at 1, gNumberofDetector stays 1, so only the D1 series is ever added to
        ' the chart.
        nudDetector.Maximum = 1
    End Sub

#End Region

#Region "Timer Handler - Real Time"
    ''' <summary>
    ''' The selected tab's caption is drawn in blue and the others in the page's ForeColor. The
    ''' transparent fill leaves the background unchanged.
    ''' </summary>
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim brush As Brush
        Dim tp As TabPage = TabControl2.TabPages(e.Index)
        Dim sf As StringFormat = New StringFormat()
        ' The text rectangle is moved down 2 pixels inside the tab bounds.
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)

        sf.Alignment = StringAlignment.Center

        Dim highLighted As String

        highLighted = tp.Text
        If TabControl2.SelectedIndex = e.Index Then
            brush = New SolidBrush(Color.Transparent)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.Blue)
            g.DrawString(highLighted, TabControl2.Font, brush, r, sf)
        Else
            brush = New SolidBrush(Color.Transparent)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(tp.ForeColor)
            g.DrawString(highLighted, TabControl2.Font, brush, r, sf)
        End If
        brush.Dispose()
        sf.Dispose()
    End Sub

    Private Sub runPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles freezePB.CheckedChanged, runPB.CheckedChanged
        ' Both timers take the sample period here, replacing the 250 ms set in the constructor.
        ' Timer.Interval rejects values below 1.
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)

        ' Any toggle of Run or Freeze stops the main form's RunTopTimer.
        MDINGN.RunTopTimer.Enabled = False
        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)

        ' Polling runs only while Run is checked. This handler serves both buttons, so one click
        ' can raise it twice, once for the button being cleared and once for the button being set.
        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked

        If freezePB.Checked = True Then
            ' The flag is cleared only on freeze. Every data tick sets it again.
            gReadContinue = False
        End If
    End Sub

    Private Sub samplePeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles samplePeriod.ValueChanged
        chartUpdateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
        ' Timer.Interval rejects values below 1, so a sample period of 0 would throw here.
        dataRateTimer.Interval = Convert.ToInt32(samplePeriod.Value)
    End Sub

    Private Sub alarmThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alarmThreshold.ValueChanged
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub dataRateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick
        ' Any run-time error in this handler skips the failing statement and carries on. A bad
        ' read or draw therefore never stops the timer.
        On Error Resume Next
        gReadContinue = True

        If nextDataTime < Date.Now Then nextDataTime = Date.Now

        If freezePB.Checked = True Then
            dataRateTimer.Enabled = False
            Exit Sub
        End If

        ' This blocks the UI thread for 10 ms before each Modbus read. With logging on, a tick
        ' therefore takes at least 20 ms plus the read time.
        System.Threading.Thread.Sleep(10)
        Dim i As Integer = 0
        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then
            ' When the read fails, data1 keeps its previous value, so the chart repeats the last
            ' good count rather than plotting zero.
            data1 = gUnsignLongValStruc.LongVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default

        End If

        System.Threading.Thread.Sleep(10)
        If gHistLog = True Then

            If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
                ' Each log line holds the count followed by the four real values, separated by ",
                ' ".
                Log2(CStr(data1) & ", " & CStr(gRealValStruc.RealVal(0)) & ", " & CStr(gRealValStruc.RealVal(1)) & ", " & CStr(gRealValStruc.RealVal(2)) & ", " & CStr(gRealValStruc.RealVal(3)))

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' A failed history read leaves the sub here. That tick then adds no point to the
                ' chart and triggers no redraw, even though the count read may have succeeded.
                Exit Sub

            End If
        End If
        Me.Cursor = Cursors.Default

        ' 
        ' What is the count rate this time ?
        '

        Call shiftData(dataSeries1, data1)
        ' The time stamp must be shifted on every tick that shifts dataSeries1, so that index i of
        ' both arrays describes the same sample. A tick that shifts only one of them would
        ' misalign the whole plot.
        Call shiftData(timeStamps, Date.Now)

        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)

        ' 
        ' Trigger a chart update immediately. Although we are updating the chart every
        ' samplePeriod, the chart may not be drawn at exactly every samplePeriod due to 
        ' system load.
        ' 

        drawChart1(WinChartViewer1)
        On Error Resume Next

    End Sub

    ' 
    ' Shift the array data and insert a new value at the end.
    ' 
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        Dim i As Integer

        ' The parameter is Object, so this late-bound loop serves both the Double and the DateTime
        ' arrays. Each call moves every element one slot toward index 0 and drops the oldest. With
        ' sampleSize 240, the newest value always lands at index 239.
        For i = 1 To UBound(data)
            data(i - 1) = data(i)
        Next

        data(UBound(data)) = newValue
    End Sub

#End Region

#Region "Timer Handler - ChartUpdate"

    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimer.Tick
        ' The Timer is used to update the ViewPort at regular intervals.
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As Object, ByVal e As ChartDirector.WinViewPortEventArgs) Handles WinChartViewer1.ViewPortChanged
    End Sub

    ''' <summary>
    ''' Unlike drawChart1, this version anchors the axis to the newest time stamp and adds the alarm
    ''' mark and fills.
    ''' </summary>
    Private Sub drawChart(ByVal viewer As WinChartViewer)
        ' Create an xyChart of size 800 x 340 pixels with a grey background.
        Dim c As New XYChart(800, 340, &HF4F4F4, 0, 1)
        c.setRoundedFrame(Chart.CColor(BackColor))

        c.setPlotArea(55, 62, 720, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        ' Enable clipping for the viewport - that is, any data outside of the plot area
        ' will not be shown.
        c.setClipping()

        ' Add a title to the chart
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground( _
            &HDDDDDD, 0, Chart.glassEffect())
        ' Add a legend to the chart with a transparent background
        Dim b As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)

        b.setBackground(Chart.Transparent, Chart.Transparent)
        b.setWidth(810)

        ' Configure the y-axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Configure the x-axis tick density and the axis widths
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        ' Get the latest time
        Dim lastTime As Date = timeStamps((UBound(timeStamps)))
        If lastTime <> Nothing Then
            '
            ' Set the x-axis as a date/time axis and customizes the date/time format
            '
            c.xAxis().setDateScale(lastTime.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), _
                lastTime)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            ' Add a line layer to the chart for the data series. Set the data 
            ' source to the arrays. Add the last data value as part of the name (using
            ' the "bgColor" feature) to the name in the legend box.
            Dim layer As LineLayer = c.addLineLayer2()
            layer.setXData(timeStamps)
            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" _
                & c.formatValue(dataSeries1((UBound(dataSeries1))), " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &H00CC00, "D2: <*bgColor=CCFFCC*>" _
                & c.formatValue(dataSeries2((UBound(dataSeries2))), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" _
                & c.formatValue(dataSeries3((UBound(dataSeries3))), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" _
                & c.formatValue(dataSeries4((UBound(dataSeries4))), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &H00CC00, "D5: <*bgColor=66FF66*>" _
                & c.formatValue(dataSeries5((UBound(dataSeries5))), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" _
                & c.formatValue(dataSeries6((UBound(dataSeries6))), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" _
                & c.formatValue(dataSeries7((UBound(dataSeries7))), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" _
                & c.formatValue(dataSeries8((UBound(dataSeries8))), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" _
                & c.formatValue(dataSeries9((UBound(dataSeries9))), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" _
                & c.formatValue(dataSeries10((UBound(dataSeries10))), " {value|2} "))

            Dim y_axis As Double = Convert.ToDouble(alarmThreshold.Value)
            ' Add a red mark to the y-axis to indicate the alarm threshold
            Dim m As Mark = c.yAxis().addMark(y_axis, &HFF0000, "Alarm = " & y_axis)
            m.setAlignment(Chart.Left)
            m.setBackground(&HFFCCCC)

            ' Add an alarm if the latest values exceed the threshold

            If dataSeriesA(UBound(dataSeriesA)) > y_axis Or dataSeriesB(UBound(dataSeriesB)) > y_axis Then
                Dim t As ChartDirector.TextBox = c.addText(375, 62, "Alarm - Latest Value Exceeded Threshold", _
                    "Arial Bold Italic", 10, &HFFFFFF, Chart.TopRight)
                t.setBackground(&HDD0000)
            End If

            ' Fill the area between the data lines and the alarm mark.
            c.addInterLineLayer(layer.getLine(1), m.getLine, &H80FF8888, &HFF000000)
            c.addInterLineLayer(layer.getLine(2), m.getLine, &H80FF8888, &HFF000000)

        End If
        ' Update the chart image without updating the image maps.
        WinChartViewer1.Image = c.makeImage
    End Sub

    Private Sub drawChart1(ByVal viewer As WinChartViewer)
        ' Create an xyChart of size 800 x 340 pixels with a grey background.
        Dim c As New XYChart(800, 340, &HF4F4F4, 0, 1)
        c.setRoundedFrame(Chart.CColor(BackColor))

        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        ' Enable clipping for the viewport - that is, any data outside of the plot area
        ' will not be shown.
        c.setClipping()

        ' Add a title to the chart
        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground( _
            &HDDDDDD, 0, Chart.glassEffect())
        ' Add a legend to the chart with a transparent background
        Dim b As LegendBox = c.addLegend2(3, 23, gNumberofDetector, "Arial Bold", 8)

        b.setBackground(Chart.Transparent, Chart.Transparent)
        b.setWidth(810)

        ' Configure the y-axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' Configure the x-axis tick density and the axis widths
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        ' Get the latest time
        Dim lastTime As Date = timeStamps((UBound(timeStamps)))
        ' A Date set to Nothing equals DateTime.MinValue. Until the first sample has been shifted
        ' into index 239, only the empty frame is drawn.
        If lastTime <> Nothing Then
            '
            ' Set the x-axis as a date/time axis and customizes the date/time format
            '
            c.xAxis().setDateScale(Date.Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), _
                Date.Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            ' Add a line layer to the chart for the data series. Set the data 
            ' source to the arrays. Add the last data value as part of the name (using
            ' the "bgColor" feature) to the name in the legend box.
            Dim layer As LineLayer = c.addLineLayer2()
            layer.setXData(timeStamps)
            If gNumberofDetector >= 1 Then layer.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" _
                & c.formatValue(data1, " {value|2} "))
            If gNumberofDetector >= 2 Then layer.addDataSet(dataSeries2, &H00CC00, "D2: <*bgColor=CCFFCC*>" _
                & c.formatValue(dataSeries2((UBound(dataSeries2))), " {value|2} "))
            If gNumberofDetector >= 3 Then layer.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" _
                & c.formatValue(dataSeries3((UBound(dataSeries3))), " {value|2} "))
            If gNumberofDetector >= 4 Then layer.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" _
                & c.formatValue(dataSeries4((UBound(dataSeries4))), " {value|2} "))
            If gNumberofDetector >= 5 Then layer.addDataSet(dataSeries5, &H00CC00, "D5: <*bgColor=66FF66*>" _
                & c.formatValue(dataSeries5((UBound(dataSeries5))), " {value|2} "))
            If gNumberofDetector >= 6 Then layer.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" _
                & c.formatValue(dataSeries6((UBound(dataSeries6))), " {value|2} "))
            If gNumberofDetector >= 7 Then layer.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" _
                & c.formatValue(dataSeries7((UBound(dataSeries7))), " {value|2} "))
            If gNumberofDetector >= 8 Then layer.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" _
                & c.formatValue(dataSeries8((UBound(dataSeries8))), " {value|2} "))
            If gNumberofDetector >= 9 Then layer.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" _
                & c.formatValue(dataSeries9((UBound(dataSeries9))), " {value|2} "))
            If gNumberofDetector >= 10 Then layer.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" _
                & c.formatValue(dataSeries10((UBound(dataSeries10))), " {value|2} "))

        End If
        WinChartViewer1.Image = c.makeImage
    End Sub
#End Region

#Region "Control Change Handler"
    Private Sub frmDetector1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim p As New Point
        p.X = 0
        ' The form is moved up by the info label's height plus 5 pixels. For example, a 20 pixel
        ' label gives Y = -25. Because this runs on every activation, the form snaps back to this
        ' spot each time it gains focus.
        p.Y = -1 * (MDINGN.lblinfo.Height + 5)
        Me.Location = p
    End Sub

    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze raises CheckedChanged, which also disables chartUpdateTimer and
        ' RunTopTimer.
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False

        MDINGN.Refresh()
    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nextDataTime = DateTime.Now
        ' After the swap, TabPage2 comes first in the tab order.
        SwapTabPages(TabPage1, TabPage2)
        ' Removing a page takes it out of the control, but the TabPage object remains and can be
        ' added again.
        HideTabPage(TabPage5)
        HideTabPage(TabPage4)
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()
        ' An initial single read happens only when the port is already open.
        If gCommPortOpen = True Then ReadOnce()
    End Sub

    Private Sub HideTabPage(ByVal tp As TabPage)
        ' The Contains check makes hiding a page twice harmless.
        If TabControl2.TabPages.Contains(tp) Then
            TabControl2.TabPages.Remove(tp)
        End If
    End Sub

    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        ' Or evaluates both tests. The method throws if either page is missing, for example one
        ' that HideTabPage has already removed.
        If Not TabControl2.TabPages.Contains(tp1) Or Not _
            TabControl2.TabPages.Contains(tp2) Then
            Throw New ArgumentException( _
                    "TabPages must be in the TabCotrols TabPageCollection.")
        Else
            Dim index1 As Integer = TabControl2.TabPages.IndexOf(tp1)
            Dim index2 As Integer = TabControl2.TabPages.IndexOf(tp2)
            ' Both pages keep their objects and swap positions. When tp1 and tp2 are the same
            ' page, the collection ends up unchanged.
            TabControl2.TabPages(index1) = tp2
            TabControl2.TabPages(index2) = tp1
        End If
    End Sub
#End Region

#Region "Tab Change Event"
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
#End Region

#Region "Value Change Events"
    Private Sub nudDetector_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' Convert.ToByte accepts only 0 to 255. The maximum set in the constructor keeps the value
        ' inside that range.
        gNumberofDetector = Convert.ToByte(nudDetector.Value)
    End Sub
#End Region

#Region "Button and Mouse Change Events"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        ' Checking Freeze raises CheckedChanged, which also disables chartUpdateTimer and
        ' RunTopTimer.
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
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub


    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        ' Clicking while TabPage2 is selected freezes polling.
        If TabControl2.SelectedTab Is TabPage2 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
    End Sub
#End Region
    
End Class
