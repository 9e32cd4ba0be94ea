' Draws a live detector-count chart with ChartDirector, arranges the form's tab pages, and sends
' detector settings to the device over Modbus. On load the form sets its flags, reorders and hides
' tabs, and reads once if the comm port is open. The refresh buttons repeat that single read.
' Submit checks the engineering password, then writes register blocks one at a time from the
' shared gIntValStruc, gRealValStruc and gUnsignLongValStruc buffers, and commits with WriteFlash
' only after every write succeeds. Cancel, dispose and the configuration tab all clear
' gReadContinue, stop dataRateTimer and check freezePB to halt continuous display.
Imports ChartDirector

Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

    Private Sub drawChart1(ByVal viewer As WinChartViewer)

        'Create a XYChart object of size 800 x 340 pixels
        Dim c As XYChart
        ' The last three arguments set the background, the border colour and the raised-border
        ' width.
        c = New XYChart(800, 340, &HF4F4F4, 0, 1)

        'Set the plotarea at (55, 62) and of size 620 x 245 pixels. Use white
        'background. Enable both horizontal and vertical grids by setting their
        'colors to light grey (0xcccccc)

        c.setRoundedFrame(Chart.CColor(BackColor))

        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' Add a title box using 15 pts Times Bold Italic font and light grey
        ' background color (0xdddddd) with glass effect
        c.setClipping()

        c.addTitle("Detector Count", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())

        ' Add a legend box near the top left corner of the chart with 8 pts Arial
        ' Bold font and with transparent background, one column per detector.
        Dim b As LegendBox
        ' The column count equals the detector count, so with 4 detectors the legend shows its
        ' entries in a single row of four; setWidth(810) lets that row run across the whole chart.
        b = c.addLegend2(3, 23, GlobalVar.gNumberofDetector, "Arial Bold", 8)
        ' Alpha FF in both colours makes the legend's fill and border fully transparent.
        b.setBackground(&HFF000000, &HFF000000)
        b.setWidth(810)

        ' Add a title to the y axis
        c.yAxis().setTitle("Count", "Arial Bold", 9)

        ' These are the preferred pixel spacings for the x axis's major and minor ticks.
        c.xAxis().setTickDensity(75, 15)

        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)

        ' Add a line layer to the chart.

        If timeStamps(UBound(timeStamps)) <> #12:00:00 AM# Then
            ' The scale spans one timer interval per sample, ending now; for example, a 500 ms
            ' interval and 120 timestamps give a start time 60 seconds before Date.Now.
            c.xAxis().setDateScale(Date.Now.AddSeconds((0 - dataRateTimer.Interval) * timeStamps.Length / 1000), Date.Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")

            Dim layer2 As LineLayer
            layer2 = c.addLineLayer2()
            ' Every data set added below is plotted against these shared timestamps, so each
            ' series must line up with timeStamps index for index.
            layer2.setXData(timeStamps)

            ' Each added detector gets a fixed colour and a legend label whose CDML bgColor tag
            ' shades its latest value, formatted to two decimals. Counts above 10 add no more
            ' series.
            If GlobalVar.gNumberofDetector >= 1 Then layer2.addDataSet(dataSeries1, &HFF0000, "D1: <*bgColor=FFCCCC*>" & c.formatValue(data1, " {value|2} "))
            If GlobalVar.gNumberofDetector >= 2 Then layer2.addDataSet(dataSeries2, &HCC00, "D2: <*bgColor=CCFFCC*>" & c.formatValue(dataSeries2(UBound(dataSeries2)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 3 Then layer2.addDataSet(dataSeries3, &HFF, "D3: <*bgColor=CCCCFF*>" & c.formatValue(dataSeries3(UBound(dataSeries3)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 4 Then layer2.addDataSet(dataSeries4, &HCCCC66, "D4: <*bgColor=CCCC66*>" & c.formatValue(dataSeries4(UBound(dataSeries4)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 5 Then layer2.addDataSet(dataSeries5, &H66FF66, "D5: <*bgColor=66FF66*>" & c.formatValue(dataSeries5(UBound(dataSeries5)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 6 Then layer2.addDataSet(dataSeries6, &HFF6699, "D6: <*bgColor=FF6699*>" & c.formatValue(dataSeries6(UBound(dataSeries6)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 7 Then layer2.addDataSet(dataSeries7, &H99FFFF, "D7: <*bgColor=99FFFF*>" & c.formatValue(dataSeries7(UBound(dataSeries7)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 8 Then layer2.addDataSet(dataSeries8, &HCC33CC, "D8: <*bgColor=CC33CC*>" & c.formatValue(dataSeries8(UBound(dataSeries8)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 9 Then layer2.addDataSet(dataSeries9, &HFFCC00, "D9: <*bgColor=FFCC00*>" & c.formatValue(dataSeries9(UBound(dataSeries9)), " {value|2} "))
            If GlobalVar.gNumberofDetector >= 10 Then layer2.addDataSet(dataSeries10, &HFFFF, "D10: <*bgColor=00FFFF*>" & c.formatValue(dataSeries10(UBound(dataSeries10)), " {value|2} "))

        End If

        ' Assign the chart to the ChartViewer
        WinChartViewer1.Image = c.makeImage()

    End Sub


    Private Sub frmDetector2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' A maximized form cannot be moved, so the window is set to Normal before it is
        ' repositioned.
        WindowState = FormWindowState.Normal
        Dim p As Point = New Point
        p.X = 0
        ' A negative Y moves the form above its container's top; a 20-pixel lblinfo gives Y = -25.
        p.Y = -MDINGN.lblinfo.Height - 5
        Location = p
    End Sub
    Private Sub frmDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' These steps run after any Dispose call, including the ones from the cancel buttons. They
        ' also stop Timer1 and repaint MDINGN, which the buttons do not.
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Timer1.Enabled = False
        gRefresh = False
        MDINGN.Refresh()

    End Sub
    Private Sub frmDetector_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub


    Private Sub frmDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' btnSubmitDet_Click checks both flags before writing the AGC block.
        bDetExist = True
        bInterfacePROType = True
        nextDataTime = Date.Now
        ' The swap must run while both pages are still in TabControl2, because SwapTabPages throws
        ' ArgumentException when either page is missing.
        SwapTabPages(TabPage1, TabPage2)

        HideTabPage(TabPage5)
        HideTabPage(TabPage4)
        HideTabPage(TabPage3)
        ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
        TabPage2.Show()


        If gCommPortOpen = True Then
            ' This fills the controls with the device's current values only when the port is
            ' already open; otherwise they keep their designer values until a refresh.
            ReadOnce()
        End If

    End Sub

    Private Sub HideTabPage(ByVal tp As System.Windows.Forms.TabPage)
        ' The Contains check makes this safe to call again for a page that is already removed.
        If TabControl2.TabPages.Contains(tp) Then TabControl2.TabPages.Remove(tp)
    End Sub
    Private Sub SwapTabPages(ByVal tp1 As System.Windows.Forms.TabPage, ByVal tp2 As System.Windows.Forms.TabPage)
        If (Not Me.TabControl2.TabPages.Contains(tp1) Or Not Me.TabControl2.TabPages.Contains(tp2)) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        End If
        ' Both positions are read before either assignment, because the first assignment changes
        ' the collection. With TabPage1 at 0 and TabPage2 at 1, slot 0 gets TabPage2 and slot 1
        ' gets TabPage1.
        Dim Index1 As Integer = Me.TabControl2.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = Me.TabControl2.TabPages.IndexOf(tp2)
        Me.TabControl2.TabPages(Index1) = tp2
        Me.TabControl2.TabPages(Index2) = tp1
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl3.SelectedIndexChanged
        Select Case True
            Case TabControl3.SelectedTab Is tpDetector1

            Case TabControl3.SelectedTab Is tpDetector2

            Case TabControl3.SelectedTab Is tpDetector3

            Case TabControl3.SelectedTab Is tpDetector4

            Case TabControl3.SelectedTab Is tpDetector5

            Case TabControl3.SelectedTab Is tpDetector6

            Case TabControl3.SelectedTab Is tpDetector7

            Case TabControl3.SelectedTab Is tpDetector8

            Case TabControl3.SelectedTab Is tpDetector9
        End Select
    End Sub

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetector.ValueChanged
        ' NumericUpDown.Value is a Decimal, so it is converted implicitly when stored.
        gNumberofDetector = nudDetector.Value
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        ' Dispose also raises Disposed, so frmDetector_Disposed runs after these lines and repeats
        ' the same shutdown.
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
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub TabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        Select Case True
            ' Click fires for the tab strip, and this test reads the tab selected after the click.
            Case TabControl2.SelectedTab Is TabPage2

                gReadContinue = False 'Interface configuration window, turn off continuous data display
                dataRateTimer.Enabled = False
                freezePB.Checked = True
        End Select
    End Sub

    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        ' A failing statement such as a CInt or CSng on non-numeric text jumps to SubmitError,
        ' which beeps and stops the sequence, as a False return from ModbusWrite does.
        On Error GoTo SubmitError
        ' Static keeps this value across clicks. It starts True and is not assigned anywhere in
        ' this method, so the Else branch runs every time.
        Static EnableSubmit As Boolean = True
        ' A failed password check leaves before any buffer is filled or written.
        If MDINGN.CheckEngPassword = False Then Exit Sub


        If EnableSubmit = False Then
        Else
            Threading.Thread.Sleep(100)
            Me.Cursor = Cursors.WaitCursor
            gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
            ' Each block fills exactly as many buffer slots as the count passed to ModbusWrite,
            ' here two. A failed write beeps, resets the cursor and leaves, so later blocks and
            ' WriteFlash are skipped.
            gIntValStruc.IntVal(1) = CInt(txtDynamicTC.Text)
            If Not MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
            gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
            ' Slot 2 of this seven-value block is always written as zero.
            gIntValStruc.IntVal(2) = 0
            gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
            gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
            ' CInt rounds text with a fraction to the nearest even integer, so "12.7" becomes 13
            ' and "12.5" becomes 12. Blank or non-numeric text jumps to SubmitError.
            gIntValStruc.IntVal(5) = CInt(txtLastTC.Text)
            gIntValStruc.IntVal(6) = CInt(txtCALSTDTime.Text)
            If Not MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            ' CSng on an empty box raises an error, which ends the sequence at SubmitError after
            ' the earlier blocks have already been sent.
            gRealValStruc.RealVal(0) = CSng(txtHVValue0.Text)
            gRealValStruc.RealVal(1) = CSng(txtHVValue1.Text)
            If Not MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = CInt(txtDensityTC.Text)
            gIntValStruc.IntVal(1) = CInt(txtFlowTC.Text)
            If Not MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = CInt(txtMinThresholdHold.Text)
            gIntValStruc.IntVal(1) = CInt(txtMaxThresholdHold.Text)
            gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
            If Not MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            gRealValStruc.RealVal(0) = CSng(txtDynamicThreshold.Text)
            If Not MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            gRealValStruc.RealVal(0) = CSng(txtSafeguardThreshold.Text)
            If Not MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            If bDetExist And bInterfacePROType Then
                Me.Cursor = Cursors.WaitCursor
                Threading.Thread.Sleep(50)
                ' CULng fails on negative text, for example "-1", and sends control to
                ' SubmitError.
                gUnsignLongValStruc.LongVal(0) = CULng(txtAGCFastHVThres.Text)
                gUnsignLongValStruc.LongVal(1) = CULng(txtAGCLowEvtLimit.Text)
                gUnsignLongValStruc.LongVal(2) = CULng(txtAGCTime.Text)
                gUnsignLongValStruc.LongVal(3) = CULng(txtAGCExtraWinCnt.Text)
                ' These four unsigned values use gULongType, and the next write sends a single
                ' real with only a 10 ms pause before it.
                If Not MDINGN.ModbusWrite(4561, 4, 16, gULongType, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(10)
                gRealValStruc.RealVal(0) = CSng(txtAGCHVStabThres.Text)
                If Not MDINGN.ModbusWrite(4553, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The settings are committed with WriteFlash only after every earlier write in the
            ' sequence has returned True.
            MDINGN.WriteFlash()
            Me.Cursor = Cursors.Default
        End If
        ' This exit keeps the success path from falling through into the error handler's beep.
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadOnce()
    End Sub

End Class
