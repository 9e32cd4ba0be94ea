' Reads bin layout, elevation, density profile and gauge values from a device through
' MDINGN.ModbusRead, and shows them as a grid, charts and meters on the form's tabs. Each read
' returns a success flag and leaves its values in the shared gIntValStruc or gRealValStruc, so
' every value is copied out before the next read overwrites it. RefreshDen sets the bin bounds,
' fills sngElevation and sngProfile through ReadElevation and ReadProfileDensity, fills the grid
' and then calls createChart3, which reads those same arrays and mActualBin. The auto-refresh
' check boxes start Timer2. Its tick runs a polling loop on the UI thread that refreshes whichever
' tab is selected about once a second until gRefresh is cleared.
Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    'Refresh density tab
    Sub RefreshDen()
        Dim dt As New DataTable("MyDataTable")
        Dim bs As BindingSource
        Dim bin As Integer, bins As Integer
        Dim bindt As DataColumn
        Dim drow As DataRow
        ' On Error Resume Next makes any runtime error skip just the failing statement, for
        ' example a non-numeric Val input or a combo index out of range, so the refresh carries on
        ' instead of raising an exception.
        On Error Resume Next
        Threading.Thread.Sleep(50)
        Cursor = Cursors.WaitCursor
        ' gTryOut is shared by the three read blocks and reset before each one. A block tries up
        ' to three times with a 100 ms pause between tries: failures take the counter to 1 and 2
        ' and jump back, and the third failure leaves it at 3, beeps and abandons the whole
        ' refresh.
        gTryOut = 0
Exec1:
        ' One integer goes into the bin-count box. Later steps parse it back with Val, so the text
        ' box is where the bin count is stored.
        If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
            txtBinNumber.Text = gIntValStruc.IntVal(0)
        Else
            Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Exec1
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Threading.Thread.Sleep(50)
        gTryOut = 0
Exec2:
        ' Two reals arrive in order: the first is the bin size rounded to two decimals, and the
        ' second is the form-level percent that also drives the progress bar.
        If MDINGN.ModbusRead(51825, 2, 4, gRealtype, gSwapByte) Then
            txtBinSize.Text = Math.Round(gRealValStruc.RealVal(0), 2)
            percent = gRealValStruc.RealVal(1)
            txtProgress.Text = percent
        Else
            Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Exec2
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' A percent outside the bar's Minimum..Maximum makes this assignment throw. On Error
        ' Resume Next then skips it and leaves the bar as it was.
        ProgressBar1.Value = percent
        Threading.Thread.Sleep(50)
        gTryOut = 0
Exec3:
        ' The two integers are read in reverse order: index 1 selects the length unit and index 0
        ' the density unit. The combo texts then become part of the grid column names.
        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Exec3
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Cursor = Cursors.Default
        ' The columns hold strings because every cell is pre-formatted to three decimals. These
        ' names have to match the keys used when rows are filled below exactly, including the
        ' missing space before the elevation unit's parenthesis.
        bindt = New DataColumn
        bindt.DataType = System.Type.GetType("System.String")
        bindt.ColumnName = "Elevation" & "(" & cbxDetectorLengthUnit.Text & ")"
        dt.Columns.Add(bindt)
        bindt = New DataColumn
        bindt.DataType = System.Type.GetType("System.String")
        bindt.ColumnName = "Density Profile" & " (" & cbxDensityUnit.Text & ")"
        dt.Columns.Add(bindt)
        ' A bin count of zero or less, including non-numeric text that Val turns into 0, falls
        ' back to 96 so the arrays below get a positive size.
        If Val(txtBinNumber.Text) <= 0 Then
            txtBinNumber.Text = 96
        End If
        Cursor = Cursors.Default
        ' mActualBin is the last usable row index, not a count. With 96 bins, 2 top and 3 bottom
        ' dead bins it is 96-2-3-1 = 90, so the loops run over 91 rows that map to array indices 3
        ' through 93.
        mActualBin = Val(txtBinNumber.Text) - mTopDeadBin - mBottomDeadBin - 1
        mStartBin = mBottomDeadBin
        ' Both arrays are rebuilt on every refresh with exactly one slot per bin, indices 0 to bin
        ' count minus one, before the readers fill them.
        ReDim sngProfile(Val(txtBinNumber.Text) - 1)
        ReDim sngElevation(Val(txtBinNumber.Text) - 1)
        Threading.Thread.Sleep(50)
        ' The readers return False on failure, and the refresh then stops before the grid and
        ' chart are touched.
        If Not ReadElevation(52833) Then Exit Sub
        Threading.Thread.Sleep(50)
        ' A flag read here picks the start address of the profile: zero reads from 52001 and any
        ' other value from 54001. A failed flag read beeps without retrying.
        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
            If gIntValStruc.IntVal(0) = 0 Then
                If Not ReadProfileDensity(52001) Then Exit Sub
            Else
                If Not ReadProfileDensity(54001) Then Exit Sub

            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        ' The log entry has three blocks separated by blank lines: histogram values from
        ' ReadHistogram, then elevations, then profile values. Each block has one three-decimal
        ' value per bin.
        If chkLogProfile.Checked Then
            Dim logstr As String
            ReadHistogram()
            Threading.Thread.Sleep(50)
            logstr = Format(sngHistogram(0), "0.000") & "  "
            For bin = 1 To Val(txtBinNumber.Text) - 1
                logstr = logstr + "  " & Format(sngHistogram(bin), "0.000") & "  "
            Next
            logstr = logstr + vbCrLf & vbCrLf & "                 "
            For bin = 0 To Val(txtBinNumber.Text) - 1
                logstr = logstr + "  " & Format(sngElevation(bin), "0.000") & "  "
            Next
            logstr = logstr + vbCrLf & vbCrLf & "                 "
            For bin = 0 To Val(txtBinNumber.Text) - 1
                logstr = logstr + "  " & Format(sngProfile(bin), "0.000") & "  "
            Next
            LogProfile(logstr)
        End If

        Dim mRandom As New Random
        bs = New BindingSource
        For bin = 0 To mActualBin
            ' In simulation the first mActualBin+1 entries are overwritten with a linear ramp. Bin
            ' 0 gets profile 2 and elevation equal to one bin size, and bin 10 gets 1.9 and eleven
            ' bin sizes.
            If chkSimulation.Checked Then
                sngProfile(bin) = 2 - 0.01 * bin
                sngElevation(bin) = Val(txtBinSize.Text) * (bin + 1)
            End If
            drow = dt.NewRow
            ' Row i shows array entry i+mBottomDeadBin, so the bottom dead bins never appear. In
            ' the 96/2/3 example the rows cover entries 3 to 93.
            drow("Elevation" & "(" & cbxDetectorLengthUnit.Text & ")") = Format(sngElevation(bin + mBottomDeadBin), "0.000")
            drow("Density Profile" & " (" & cbxDensityUnit.Text & ")") = Format(sngProfile(bin + mBottomDeadBin), "0.000")
            dt.Rows.Add(drow)
        Next
        DataGridView2.RowHeadersWidth = 80
        DataGridView2.DataSource = dt
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' createChart3 has to run after the arrays and mActualBin are set, because it reads them
        ' directly.
        createChart3(WinChartViewer2, 1)
    End Sub
    ''' <summary>
    ''' Draws a fixed 600x350 area chart over every bin. The sample arrays are only starting values:
    ''' ReDim replaces them with arrays sized from the bin-count text before they are filled.
    ''' </summary>
    Private Sub createChart2(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim m As ChartDirector.XYChart
        Dim y As Double()
        Dim xlbl As String()
        Dim b0 As ChartDirector.AreaLayer
        Dim bin As Integer
        Dim sampleProfile As Double() =
        {30, 28, 40, 55, 75, 68, 54, 60, 50, 62, 75, 65, 75, 91, 60, 55, 53,
        35, 50, 66, 56, 48, 52, 65, 62}
        y = sampleProfile
        Dim xLables0 As String() =
        {0, 1, 2, 3, 4, 5, "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16",
         "17", "18", "19", "20", "21", "22", "23", "24"}
        xlbl = xLables0
        m = New ChartDirector.XYChart(600, 350)
        b0 = m.addAreaLayer2(1)
        ReDim xlbl(txtBinNumber.Text)
        ReDim y(txtBinNumber.Text)
        For bin = 0 To CDbl(txtBinNumber.Text) - 1
            ' The fill writes in reverse order: with 96 bins, bin 0 lands in position 95 and bin
            ' 95 in position 0. Elevations become the plotted values and profile values become the
            ' axis labels.
            y(CDbl(txtBinNumber.Text) - 1 - bin) = (Format(CDbl(sngElevation(bin)), "0.000"))
            xlbl(CDbl(txtBinNumber.Text) - 1 - bin) = Format(CDbl(sngProfile(bin)), "0.000")
        Next
        m.setPlotArea(55, 10, 540, 300)
        m.addAreaLayer(y, m.gradientColor(0, 30, 0, 540, &HFFFFFF, 255))
        m.xAxis.setLabels(xlbl)
        m.yAxis.setTitle("Elevation")
        m.xAxis.setTitle("Density")
        ' Only every twentieth label is drawn, which keeps a 96-bin axis readable.
        m.xAxis.setLabelStep(20)
        viewer.Image = m.makeImage()
        viewer.ImageMap = m.getHTMLImageMap("clickable", "", "title='Elevation {value} : Density {xLabel}'")

    End Sub
    ''' <summary>
    ''' Draws the density profile with swapXY, so elevation runs along the vertical axis and density
    ''' along the horizontal one. Only the mActualBin+1 live bins are plotted, starting after the
    ''' bottom dead bins.
    ''' </summary>
    Private Sub createChart3(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim m As ChartDirector.XYChart
        Dim y As Double()
        Dim xlbl As String(), ylbl As String()
        Dim b0 As ChartDirector.AreaLayer
        Dim bin As Integer
        Dim sampleProfile As Double() =
        {0.3, 1.28, 1.4, 0.55, 0.75, 0.68, 0.54, 0.6, 0.5, 0.62, 0.75, 0.65, 0.75, 0.91, 0.6, 0.55, 0.53,
        1.35, 1.5, 0.66, 0.56, 1.48, 0.52, 0.65, 0.62}
        y = sampleProfile
        Dim xLables0 As String() =
        {0, 1, 2, 3, 4, 5, "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16",
         "17", "18", "19", "20", "21", "22", "23", "24"}
        xlbl = xLables0
        Dim yLables0 As String() =
        {"0.5", "0.6", "0.7", "0.8", "0.9", "1.0", "1.1", "1.2", "1.3", "1.4", "1.5"}
        ylbl = yLables0

        ' The chart size is taken from the current form size, so every refresh redraws it to fit
        ' the window.
        m = New ChartDirector.XYChart(Me.Width - 33, Me.Height - 152)
        b0 = m.addAreaLayer2(1)
        ReDim xlbl(mActualBin)
        ReDim y(mActualBin)
        For bin = 0 To mActualBin
            ' The fill is reversed here too: with mActualBin 90, array entry 3 (row 0) goes to
            ' position 90 and entry 93 to position 0.
            y(mActualBin - bin) = (Format(CDbl(sngProfile(bin + mBottomDeadBin)), "0.000"))
            xlbl(mActualBin - bin) = Format(CDbl(sngElevation(bin + mBottomDeadBin)), "0.000")
        Next
        ' After swapXY the x axis, which holds the elevation labels, is drawn vertically. The
        ' value axis moves to the right, and setReverse flips the direction of the elevation axis.
        m.swapXY()
        m.setYAxisOnRight()
        m.xAxis.setReverse()
        m.setPlotArea(55, 40, Me.Width - 93, Me.Height - 202)
        m.addAreaLayer(y, m.gradientColor(0, 30, 0, Me.Width - 93, &HFFFFFF, 255))
        m.xAxis.setLabels(xlbl)
        m.yAxis.setTitle("Density")
        Dim a1 = m.yAxis.getMinValue()
        ' The density axis is fixed at 0.5 to 1.5, with the eleven ylbl labels spread evenly in
        ' 0.1 steps, whatever the data range is.
        m.yAxis.setLinearScale2(0.5, 1.5, ylbl)
        m.xAxis.setTitle("Elevation")
        m.xAxis.setLabelStep(5)
        viewer.Image = m.makeImage()
        ' Each point's tooltip shows its elevation label and its density value.
        viewer.ImageMap = m.getHTMLImageMap("clickable", "", "title='Elevation {xLabel} : Density {value}'")

    End Sub
    ''' <summary>
    ''' Redraws all four gauges on the electrical tab, and each gauge does its own device read.
    ''' </summary>
    Private Sub btnRefreshE_Click(sender As Object, e As EventArgs) Handles btnRefreshE.Click
        ReadHVMon()
        ReadHVOut()
        createChartBT(WinChartViewer5, 1)
        createChartAMP(WinChartViewer6, 1)

    End Sub
    Private Sub ReadHVMon()
        createChartHVMon(WinChartViewer3, 1)
    End Sub
    Private Sub ReadHVOut()
        createChartHVOut(WinChartViewer4, 1)
    End Sub
    Public Sub createChartHVMon(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim m As ChartDirector.AngularMeter
        m = New ChartDirector.AngularMeter(400, 200)
        Dim mValue As Double = 1.28
        m.setRoundedFrame()
        ' img picks the dial background: "0" to "4" map to fixed styles and anything else gets the
        ' pink fallback. Callers pass 1, which becomes "1", so silver is used.
        If img = "0" Then
            m.setBackground(ChartDirector.Chart.goldColor())
        ElseIf img = "1" Then
            m.setBackground(ChartDirector.Chart.silverColor())
        ElseIf img = "2" Then
            m.setBackground(ChartDirector.Chart.metalColor(&H9898E0))
        ElseIf img = "3" Then
            m.setBackground(m.patternColor2("wood.png"))
        ElseIf img = "4" Then
            m.setBackground(m.patternColor2("marble.png"))
        Else
            m.setBackground(&HEEBBEE)
        End If
        ' The dial sweeps from -60 to 60 degrees over a 1 to 5 scale in 0.5 steps, with red,
        ' yellow and green bands.
        m.setMeter(200, 235, 210, -60, 60)
        m.setScale(1, 5, 0.5)
        m.addZone(1, 3.5, &HFF3333, &H808080)
        m.addZone(3.5, 4, &HFFFF00, &H808080)
        m.addZone(4, 4.5, &H99FF99, &H808080)
        m.addZone(4.5, 5, &HFF3333, &H808080)
        m.addTitle2(2, "ADC HV Monitor<*br*>", "Arial Bold", 10)
        Cursor = Cursors.WaitCursor
        ' One real value is read with no retry. On failure the method beeps and returns before
        ' makeImage, so the viewer keeps its previous image.
        If MDINGN.ModbusRead(51811, 1, 4, gRealtype, gSwapByte) Then
            mValue = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        ' Simulation replaces the reading with a value in [3.5, 4.5), because NextDouble returns a
        ' number in [0, 1).
        If chkSimulation.Checked Then
            Dim mRandom As New Random
            mValue = 3.5 + mRandom.NextDouble
        End If
        m.addText(30, 200, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        m.addPointer(mValue)
        viewer.Image = m.makeImage()

    End Sub
    Public Sub createChartHVOut(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim m As ChartDirector.AngularMeter
        m = New ChartDirector.AngularMeter(400, 150)
        Dim mValue As Double = 6.5
        m.setRoundedFrame()
        If img = "0" Then
            m.setBackground(ChartDirector.Chart.goldColor())
        ElseIf img = "1" Then
            m.setBackground(ChartDirector.Chart.silverColor())
        ElseIf img = "2" Then
            m.setBackground(ChartDirector.Chart.metalColor(&H9898E0))
        ElseIf img = "3" Then
            m.setBackground(m.patternColor2("wood.png"))
        ElseIf img = "4" Then
            m.setBackground(m.patternColor2("marble.png"))
        Else
            m.setBackground(&HEEBBEE)
        End If
        m.setMeter(200, 215, 210, -60, 60)
        m.setScale(1, 5, 0.5)
        m.addZone(1, 3.5, &HFF3333, &H808080)
        m.addZone(3.5, 4, &HFFFF00, &H808080)
        m.addZone(4, 4.5, &H99FF99, &H808080)
        m.addZone(4.5, 5, &HFF3333, &H808080)
        m.addTitle2(2, "ADC HV Out(X 100)<*br*>", "Arial Bold", 10)
        Cursor = Cursors.WaitCursor
        ' Same layout as the monitor meter, but this gauge reads its own single real value with no
        ' retry.
        If MDINGN.ModbusRead(51807, 1, 4, gRealtype, gSwapByte) Then
            mValue = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        If chkSimulation.Checked Then
            Dim mRandom As New Random
            ' Random.Next(1, 5) returns 1 to 4, so the simulated value is 31 to 34.
            mValue = 30 + mRandom.Next(1, 5)
        End If
        m.addText(30, 145, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        m.addPointer(mValue)
        viewer.Image = m.makeImage()

    End Sub
    Public Sub createChartBT(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim mValue As Double = 75.35

        Dim m As ChartDirector.LinearMeter = New ChartDirector.LinearMeter(60, 200, ChartDirector.Chart.silverColor)
        m.setMeter(25, 30, 20, 150)
        ' The thermometer-style meter runs from -10 to 100, with green up to 80, yellow up to 90
        ' and pink up to 100.
        m.setScale(-10, 100, 10)
        m.addZone(-10, 80, &H99FF99)

        m.addZone(80, 90, &HFFFF66)

        m.addZone(90, 100, &HFFCCCC)

        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(51821, 1, 4, gRealtype, gSwapByte) Then
            mValue = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        If chkSimulation.Checked Then
            Dim mRandom As New Random
            ' Next(1, 10) returns 1 to 9, so the simulated value is 51 to 59.
            mValue = 50 + mRandom.Next(1, 10)
        End If
        m.addPointer(mValue, &H80)
        m.addText(30, 5, "Board °C", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m.addText(30, 200, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        ' Output the chart
        viewer.Image = m.makeImage()

    End Sub
    Sub createChartAMP(ByVal viewer As ChartDirector.WinChartViewer, ByVal img As String)
        Dim m As ChartDirector.AngularMeter
        m = New ChartDirector.AngularMeter(150, 150, ChartDirector.Chart.silverColor)
        Dim mValue As Double
        Cursor = Cursors.WaitCursor
        ' The read happens before the layout is chosen, so a failed read beeps and returns before
        ' anything is drawn.
        If MDINGN.ModbusRead(51791, 1, 4, gRealtype, gSwapByte) Then
            mValue = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        If chkSimulation.Checked Then
            Dim mRandom As New Random
            ' Next(1, 5) gives 1 to 4, so simulation produces 6 to 9 on the 0 to 10 scale.
            mValue = 5 + mRandom.Next(1, 5)
        End If
        ' Configure each gauge based on the chart number. For each gauge, we set the gauge layout, 
        ' the gauge center, the gauge radius.
        If img = "0" Then

            m.setMeter(15, 95, 85, 90, 0)
            m.addText(35, 75, "VDC", "Arial Bold", 12, &HFFFF0002, ChartDirector.Chart.Center)
            m.addText(103, 7, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.TopRight).setBackground(0, 0, -1)
        ElseIf img = "1" Then

            ' Callers pass 1, so this branch is the one used: a quarter dial centred at (15,15)
            ' with radius 120, sweeping 90 to 180 degrees and labelled AMP.
            m.setMeter(15, 15, 120, 90, 180)
            m.addText(35, 35, "AMP", "Arial Bold", 12, &HFFFF0002, ChartDirector.Chart.Center)
            m.addText(140, 140, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomRight).setBackground(0, 0, -1)

        ElseIf img = "2" Then

            m.setMeter(95, 15, 85, 270, 180)
            m.addText(75, 35, "KW", "Arial Bold", 12, &HFFFF0002, ChartDirector.Chart.Center)
            m.addText(7, 103, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomLeft).setBackground(0, 0, -1)

        Else

            m.setMeter(95, 95, 85, 270, 360)
            m.addText(75, 75, "RPM", "Arial Bold", 12, &HFFFF0002, ChartDirector.Chart.Center)
            m.addText(7, 7, m.formatValue(mValue, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.TopLeft).setBackground(0, 0, -1)

        End If
        m.setScale(0, 10, 2, 1)

        m.addZone(0, 6, &H99FF99, &H808080)

        m.addZone(6, 8, &HFFFF00, &H808080)

        m.addZone(8, 10, &HFF3333, &H808080)
        m.addPointer(mValue, &H80000000)

        ' Output the chart
        viewer.Image = m.makeImage()

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The timer is switched off first so that this tick runs only once. The polling itself
        ' happens in the loop inside ReadHistData, which does not turn the timer back on.
        Timer2.Enabled = False
        If gRefresh = True Then
            gTryOut = 0
            ReadHistData()
        End If
    End Sub
    Private Sub ReadHistData()
        On Error Resume Next
        ' The loop runs on the UI thread. DoEvents lets check-box clicks run, and their handlers
        ' clear gRefresh to end the loop. Each pass then blocks the UI for the one-second sleep.
        While gRefresh = True
            Application.DoEvents()
            If gRefresh = False Then Exit While
            ' Only the second, third and fourth tabs trigger reads. Any other selected tab just
            ' idles through the loop.
            If TabControl1.SelectedTab Is TabPage2 Then
                RefreshDG()
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                RefreshDenData()
            ElseIf TabControl1.SelectedTab Is TabPage4 Then
                ReadHVMon()
                ReadHVOut()
                createChartBT(WinChartViewer5, 1)
                createChartAMP(WinChartViewer6, 1)
            End If
            System.Threading.Thread.Sleep(1000)
        End While
    End Sub
    Private Sub chkAutoT_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoT.CheckedChanged
        ' Checking this box only enables the timer and does not set gRefresh, so the tick polls
        ' only if another check box has already set gRefresh to True.
        If chkAutoT.Checked Then
            Timer2.Enabled = True

        Else
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub
    Private Sub chkAutoTD_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoTD.CheckedChanged
        If chkAutoTD.Checked Then
            Timer2.Enabled = True
            gRefresh = True
        Else
            ' Turning off auto refresh also unchecks profile logging, so logging cannot stay on
            ' without polling.
            chkLogProfile.Checked = False
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub

    Private Sub chkAutoTC_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoTC.CheckedChanged
        ' Same as the other auto-refresh box: it starts the timer and the polling flag together,
        ' and unchecking it stops both.
        If chkAutoTC.Checked Then
            Timer2.Enabled = True
            gRefresh = True
        Else
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub
    Private Sub RefreshDenData()
        ' The integer read here acts as a change counter. When it differs from mOldProfileCount,
        ' for example 7 then 8, it is stored and mLogdata is set, so a repeated 8 on later passes
        ' triggers nothing.
        If MDINGN.ModbusRead(50020, 1, 4, gInttype, gSwapByte) Then
            If mOldProfileCount <> gIntValStruc.IntVal(0) Then
                mOldProfileCount = gIntValStruc.IntVal(0)
                mLogdata = True

            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        Threading.Thread.Sleep(50)

        ' The progress value is read on every pass, even when the profile count has not changed.
        If MDINGN.ModbusRead(51827, 1, 4, gRealtype, gSwapByte) Then

            percent = gRealValStruc.RealVal(0)
            txtProgress.Text = percent
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ProgressBar1.Value = percent
        ' The full RefreshDen, which may also log, runs only once per counter change. mLogdata is
        ' cleared afterwards whether or not that refresh finished.
        If mLogdata Then
            Threading.Thread.Sleep(50)
            RefreshDen()
            mLogdata = False
        End If

    End Sub

    Private Sub btnRefreshSetup_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnSubmitSetup_Click(sender As Object, e As EventArgs)

    End Sub
End Class
