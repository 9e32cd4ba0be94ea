Imports System.Media
Imports System.Threading
Imports System.Math

Imports ChartDirector

Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    ' The data arrays for the chart.

    '
    ' Draws the chart
    '
    Private Sub drawChart1(ByVal viewer As WinChartViewer)
        '
        ' Create the chart object
        '
        Dim c As XYChart = New XYChart(800, 340, &HF4E3CC, &H0, 1)
        ' Draws one line per detector from gNumberofDetector, up to 10. A count above 10 still
        ' draws only 10 lines, and a count of 0 draws none. timeStamps and every series drawn must
        ' already be allocated, since UBound fails on an unallocated array.
        c.setRoundedFrame(Chart.CColor(Me.BackColor))

        '
        ' Set the plotarea at (55, 62) and of 620 x 245 pixels in size. Use a white background
        ' and grey grid lines.
        '
        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' Set how to clip parts of the data lines that are outside the plot area.
        c.setClipping()

        '
        ' Set the chart title and border
        '
        c.addTitle("Detector Count", "Times New Roman Bold Italic", _
         15).setBackground(&HDDDDDD, &H0, Chart.glassEffect())

        '
        ' Add a legend box at (3, 23) using 8 pts Arial Bold font. Set the background and
        ' border color to transparent.
        '
        Dim b As LegendBox = c.addLegend2(3, 23, GlobalVar.gNumberofDetector, "Arial Bold", 8)
        ' The third argument of addLegend2 is the column count, so the legend lays out one column
        ' per detector.
        b.setBackground(Chart.Transparent, Chart.Transparent)
        b.setWidth(810)
        ' Set y axis title
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        c.xAxis.setTickDensity(75, 15)
        c.xAxis.setWidth(2)
        c.yAxis.setWidth(2)

        '
        ' Add line layer to the chart. The layer is connected to the data series for the chart. As
        ' the chart scrolls from right to left, separate data points are added at the right side of
        ' the chart. Once there is enough data to fill up the entire plot area, chart will start
        ' to scroll from right to left.
        '
        ' Add line layer for the scrolling chart
        '
        If Me.timeStamps(UBound(Me.timeStamps)) <> #12:00:00 AM# Then
            ' Reached only once the last timestamp is no longer #12:00:00 AM#, the default Date
            ' value, so nothing is plotted until the newest slot is filled. The window spans
            ' Interval × slot count in ms, or reaches back to the oldest stored sample where that is
            ' earlier; for example, a 1000 ms timer with 300 slots shows at least the last 300 s
            ' ending at Now.
            Dim startTime As Date = Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000)
            Dim firstTime As Date = Array.Find(Me.timeStamps, Function(t As Date) t <> Nothing)
            If firstTime < startTime Then startTime = firstTime
            c.xAxis().setDateScale(startTime, Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            Dim layer As LineLayer = c.addLineLayer2()

            ' Set the data used by the layer as the time stamps and the data from dataSeries
            layer.setXData(Me.timeStamps)
            If GlobalVar.gNumberofDetector >= 1 Then
                ' D1's legend value comes from data1, while D2 to D10 show the last element of
                ' their own series.
                layer.addDataSet(Me.dataSeries1, CInt(&HFF0000), "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 2 Then
                layer.addDataSet(Me.dataSeries2, CInt(&HCC00), "D2: <*bgColor=CCFFCC*>" _
                 & c.formatValue(Me.dataSeries2(UBound(Me.dataSeries2)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 3 Then
                layer.addDataSet(Me.dataSeries3, CInt(&HFF&), "D3: <*bgColor=CCCCFF*>" _
                 & c.formatValue(Me.dataSeries3(UBound(Me.dataSeries3)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 4 Then
                layer.addDataSet(Me.dataSeries4, CInt(&HCCCC66), "D4: <*bgColor=CCCC66*>" _
                 & c.formatValue(Me.dataSeries4(UBound(Me.dataSeries4)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 5 Then
                layer.addDataSet(Me.dataSeries5, CInt(&H66FF66), "D5: <*bgColor=66FF66*>" _
                 & c.formatValue(Me.dataSeries5(UBound(Me.dataSeries5)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 6 Then
                layer.addDataSet(Me.dataSeries6, CInt(&HFF6699), "D6: <*bgColor=FF6699*>" _
                 & c.formatValue(Me.dataSeries6(UBound(Me.dataSeries6)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 7 Then
                layer.addDataSet(Me.dataSeries7, CInt(&H99FFFF), "D7: <*bgColor=99FFFF*>" _
                 & c.formatValue(Me.dataSeries7(UBound(Me.dataSeries7)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 8 Then
                layer.addDataSet(Me.dataSeries8, CInt(&HCC33CC), "D8: <*bgColor=CC33CC*>" _
                 & c.formatValue(Me.dataSeries8(UBound(Me.dataSeries8)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 9 Then
                layer.addDataSet(Me.dataSeries9, CInt(&HFFCC00), "D9: <*bgColor=FFCC00*>" _
                 & c.formatValue(Me.dataSeries9(UBound(Me.dataSeries9)), " {value|2} "))
            End If
            If GlobalVar.gNumberofDetector >= 10 Then
                layer.addDataSet(Me.dataSeries10, CInt(&HFFFF&), "D10: <*bgColor=00FFFF*>" _
                 & c.formatValue(Me.dataSeries10(UBound(Me.dataSeries10)), " {value|2} "))
            End If
        End If

        ' Assign the chart to the WinChartViewer
        WinChartViewer1.Image = c.makeImage

    End Sub


    ''' <summary>
    ''' Runs on every activation, so the form returns to normal size and this position each time it
    ''' gets focus.
    ''' </summary>
    Private Sub frmDetector4_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Set this window to its normal size
        Me.WindowState = FormWindowState.Normal

        Dim pos As Point
        pos = New Point
        pos.X = 0
        ' A negative Y moves the top edge up by the info label's height plus 5 pixels.
        pos.Y = -MDINGN.lblinfo.Height - 5
        Location = pos
    End Sub

    ''' <summary>
    ''' The same stop steps appear in btnCancel_Click and btnCancelDet_Click. Keep the three in step
    ''' so reading stops and gRefresh is cleared however the form goes away.
    ''' </summary>
    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Stop reading data from device
        GlobalVar.gReadContinue = False

        'Stop the timer
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Timer1.Enabled = False
        ' Set the gREfresh flag to False
        GlobalVar.gRefresh = False
        ' Remove form from memory 
        MDINGN.Refresh()
    End Sub

    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmDetector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both flags gate the AGC writes in btnSubmitDet_Click. SwapTabPages below throws
        ' ArgumentException unless TabPage1 and TabPage2 are both still in TabControl2, so neither
        ' may be hidden before that call.
        bDetExist = True
        bInterfacePROType = True

        'Initialize the next data time
        nextDataTime = Now

        'Different from Analysis
        SwapTabPages(TabPage1, TabPage2)

        'Coaxial Kit
        HideTabPage(TabPage5)

        'Dry Box
        HideTabPage(TabPage4)

        'Diagnostic
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()

    
        ' The device is read only when the port is open; otherwise nothing is read on load.
        If GlobalVar.gCommPortOpen Then
            ReadOnce()
        End If
    End Sub

    ''' <summary>
    ''' Removing a page that is already gone does nothing, so a second call has no effect. The
    ''' removed page is not disposed and can be added back.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)

        If Me.TabControl2.TabPages.Contains(tp) Then
            Me.TabControl2.TabPages.Remove(tp)
        End If

    End Sub

    ' Swaps the positions of two TabPages
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        ' Ensure that both controls are currently pages in the TabControl.
        If Not Me.TabControl2.TabPages.Contains(tp1) Or _
           Not Me.TabControl2.TabPages.Contains(tp2) Then

            Throw New ArgumentException(
                "TabPages must be in the TabCotrols TabPageCollection.")
        End If

        ' Get the index of the two tab pages to swap.
        Dim Index1 As Integer = Me.TabControl2.TabPages.IndexOf(tp1)
        ' Both indexes are taken before either assignment, because after the first assignment
        ' IndexOf would no longer find the pages at their old places.
        Dim Index2 As Integer = Me.TabControl2.TabPages.IndexOf(tp2)

        ' Swap the tab pages.
        Me.TabControl2.TabPages(Index1) = tp2
        Me.TabControl2.TabPages(Index2) = tp1

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged

        If Me.TabControl3.SelectedTab Is Me.tpDetector1 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector2 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector3 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector4 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector5 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector6 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector7 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector8 Then

        ElseIf Me.TabControl3.SelectedTab Is Me.tpDetector9 Then

        End If
    End Sub

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' This count decides how many series and legend columns drawChart1 draws.
        GlobalVar.gNumberofDetector = nudDetector.Value

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Stop reading data from device
        GlobalVar.gReadContinue = False

        'Stop the timer
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        ' Set the gRefresh flag to False
        GlobalVar.gRefresh = False
        ' Remove form from memory 
        Me.Dispose()

    End Sub
    
    Private Sub txtMinThresholdHold_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnRefreshDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet.Click
        ReadOnce()
    End Sub

    Private Sub btnCancelDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet.Click

        ' Stop reading data from device
        GlobalVar.gReadContinue = False

        'Stop the timer
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        ' Set the gRefresh flag to False
        GlobalVar.gRefresh = False
        ' Remove form from memory 
        Me.Dispose()

    End Sub

    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        ' Selecting TabPage2 stops live reading and freezes the chart. Leaving the page does not
        ' restart them.
        If Me.TabControl2.SelectedTab Is Me.TabPage2 Then
            ' Stop reading data from device
            GlobalVar.gReadContinue = False

            'Stop the timer
            dataRateTimer.Enabled = False
            freezePB.Checked = True


        End If
    End Sub

    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        ' If CInt, CSng or CULng cannot convert a text box (empty, letters, out of range, or a
        ' negative value for CULng), SubmitError beeps and stops before that block is written or
        ' anything is saved to flash.
        On Error GoTo SubmitError
        'If password is invalid then exit the procedure
        Dim bPasswordValid As Boolean = False
        ' If CheckEngPassword throws, SubmitError ends the sub before anything is written.
        bPasswordValid = MDINGN.CheckEngPassword()
        If (Not bPasswordValid) Then Exit Sub

        ' Thread.Sleep runs on the UI thread, so the form does not respond during each pause and
        ' the wait cursor is the only sign of progress. With the AGC block included, the fixed
        ' pauses add up to 100 + 7 × 50 + 10 = 460 ms.
        Thread.Sleep(100)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' gIntValStruc, gRealValStruc and gUnsignLongValStruc are shared buffers reused by every
        ' write below. Each block must fill its slots just before its own ModbusWrite. CInt rounds
        ' halves to even, so "2.5" sends 2 and "3.5" sends 4.
        GlobalVar.gIntValStruc.IntVal(0) = Me.cbxDynamicTracking.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(1) = CInt(Me.txtDynamicTC.Text)

        ' In every call here the second argument equals the number of slots just filled. The
        ' fourth matches the buffer used: 2 after gIntValStruc, 0 after gRealValStruc, 4 after
        ' gUnsignLongValStruc. Adding a slot means raising the count as well. A False return
        ' beeps, restores the cursor and exits, so writes already sent in this click are not
        ' followed by WriteFlash.
        If Not MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Thread.Sleep(50)
        ' Detector Interface     

        GlobalVar.gIntValStruc.IntVal(0) = Me.cbxHV0.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(1) = Me.cbxHV1.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(2) = 0 '0 = RTD, 1 = Thermocapol
        GlobalVar.gIntValStruc.IntVal(3) = Me.cbxRTDWireType.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(4) = Me.cbxCALSTDControl.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(5) = CInt(Me.txtLastTC.Text)
        GlobalVar.gIntValStruc.IntVal(6) = CInt(Me.txtCALSTDTime.Text)

        If Not MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Thread.Sleep(50)

        ' RealVal slots hold Single, so only about 7 significant digits survive; "1234.5678" is
        ' sent as 1234.568.
        GlobalVar.gRealValStruc.RealVal(0) = CSng(Me.txtHVValue0.Text)
        GlobalVar.gRealValStruc.RealVal(1) = CSng(Me.txtHVValue1.Text)

        If Not MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)

        ' Detector Control
        GlobalVar.gIntValStruc.IntVal(0) = CInt(Me.txtDensityTC.Text)
        GlobalVar.gIntValStruc.IntVal(1) = CInt(Me.txtFlowTC.Text)

        If Not MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        'Security Threasholds
        GlobalVar.gIntValStruc.IntVal(0) = CInt(Me.txtMinThresholdHold.Text)
        GlobalVar.gIntValStruc.IntVal(1) = CInt(Me.txtMaxThresholdHold.Text)
        GlobalVar.gIntValStruc.IntVal(2) = Me.cbxXrayThreshold.SelectedIndex

        If Not MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Thread.Sleep(50)

        GlobalVar.gRealValStruc.RealVal(0) = CSng(Me.txtDynamicThreshold.Text)

        If Not MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Thread.Sleep(50)

        GlobalVar.gRealValStruc.RealVal(0) = CSng(Me.txtSafeguardThreshold.Text)

        If Not MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Load sets both flags True, so this block runs unless something else clears them.
        If bDetExist And bInterfacePROType Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Thread.Sleep(50)
            GlobalVar.gUnsignLongValStruc.LongVal(0) = CULng(Me.txtAGCFastHVThres.Text)
            GlobalVar.gUnsignLongValStruc.LongVal(1) = CULng(Me.txtAGCLowEvtLimit.Text)
            GlobalVar.gUnsignLongValStruc.LongVal(2) = CULng(Me.txtAGCTime.Text)
            GlobalVar.gUnsignLongValStruc.LongVal(3) = CULng(Me.txtAGCExtraWinCnt.Text)

            If Not MDINGN.ModbusWrite(4561, 4, 16, gULongType, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            GlobalVar.gRealValStruc.RealVal(0) = CSng(Me.txtAGCHVStabThres.Text)

            If Not MDINGN.ModbusWrite(4553, 1, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If

        ' WriteFlash is reached only when every ModbusWrite above returned True. Its result is not
        ' checked, and the cursor is reset either way.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadOnce()
    End Sub
End Class
