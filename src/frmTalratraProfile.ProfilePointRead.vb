Imports ChartDirector
Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The data type this form's register writes name as ModbusEndian.BigEndian: one 16-bit integer
    ''' register taken from gIntValStruc (bin count, length unit, orientation).
    ''' </summary>
    Private Enum ModbusEndian As Byte
        BigEndian = gInttype
    End Enum

    ''' <summary>
    ''' Units not listed pass through as if already in inches, as in frmTalratraProApp.
    ''' </summary>
    Function Conver2Inch(ByVal intInput As Single) As Single
        Select Case cbxDetectorLengthUnit.Text
            Case "ft"
                Conver2Inch = intInput * 12
            Case "yd"
                Conver2Inch = intInput * 36
            Case "cm"
                Conver2Inch = intInput * 0.3937
            Case "m"
                Conver2Inch = intInput * 39.37
            Case Else
                Conver2Inch = intInput
        End Select
    End Function

    ''' <summary>
    ''' Reads one REAL per profile point (txtBinNumber points, at most the array length) into Values,
    ''' 25 points a request, request j starting at StartIndex + 50 * j. Each request gets three
    ''' attempts; after the third failure it beeps and returns False.
    ''' </summary>
    Private Function ReadBins(ByVal StartIndex As Integer, ByVal FnCode As Byte, ByVal Values() As Single) As Boolean
        Dim bins, i, j, n As Integer
        Me.Cursor = Cursors.WaitCursor
        bins = Math.Min(CInt(Val(txtBinNumber.Text)), Values.Length)
        For j = 0 To (bins + 24) \ 25 - 1
            n = Math.Min(25, bins - 25 * j)
            Threading.Thread.Sleep(100)
            gTryOut = 0
            Do Until MDINGN.ModbusRead(StartIndex + 50 * j, n, FnCode, gRealtype, gSwapByte)
                gTryOut = gTryOut + 1
                If gTryOut >= 3 Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                Threading.Thread.Sleep(100)
            Loop
            For i = 0 To n - 1
                Values(i + 25 * j) = gRealValStruc.RealVal(i)
            Next
        Next
        Me.Cursor = Cursors.Default
        Return True
    End Function

    Private Function ReadHistogram() As Boolean
        Return ReadBins(51019, 4, sngHistogram)
    End Function

    Private Function ReadElevation(ByVal StartIndex As Integer) As Boolean
        Return ReadBins(StartIndex, 4, sngElevation)
    End Function

    Private Function ReadProfileDensity(ByVal StartIndex As Integer) As Boolean
        Return ReadBins(StartIndex, 4, sngProfile)
    End Function

    ''' <summary>
    ''' Histogram tab: reads the bin count, then the histogram and the CAL 1 / CAL 2 histograms whose
    ''' boxes are ticked, into DataGridView1 and WinChartViewer1. With Log Histogram ticked the
    ''' histogram is appended to Histogram.txt.
    ''' </summary>
    Sub RefreshDG()
        Dim dt As New DataTable("MyDataTable")
        Dim drow As DataRow
        Dim bin, bins As Integer
        Dim logstr As String

        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
            txtBinNumber.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Val(txtBinNumber.Text) <= 0 Then txtBinNumber.Text = 96
        bins = Math.Min(CInt(Val(txtBinNumber.Text)), sngHistogram.Length)
        If chkHistgram.Checked AndAlso Not ReadHistogram() Then Exit Sub
        If chkCAL1.Checked AndAlso Not ReadBins(53315, 3, sngHistogramCAL1) Then Exit Sub
        If chkCAL2.Checked AndAlso Not ReadBins(54855, 3, sngHistogramCAL2) Then Exit Sub
        Cursor = Cursors.Default

        Dim hist(bins - 1), cal1(bins - 1), cal2(bins - 1) As Double
        dt.Columns.Add("Profile Point")
        If chkHistgram.Checked Then dt.Columns.Add("Histogram (cps)")
        If chkCAL1.Checked Then dt.Columns.Add("CAL 1 (cps)")
        If chkCAL2.Checked Then dt.Columns.Add("CAL 2 (cps)")
        For bin = 0 To bins - 1
            hist(bin) = sngHistogram(bin)
            cal1(bin) = sngHistogramCAL1(bin)
            cal2(bin) = sngHistogramCAL2(bin)
            drow = dt.NewRow
            drow("Profile Point") = bin + 1
            If chkHistgram.Checked Then drow("Histogram (cps)") = Format(hist(bin), "0.000")
            If chkCAL1.Checked Then drow("CAL 1 (cps)") = Format(cal1(bin), "0.000")
            If chkCAL2.Checked Then drow("CAL 2 (cps)") = Format(cal2(bin), "0.000")
            dt.Rows.Add(drow)
        Next
        DataGridView1.DataSource = dt
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Dim c As New XYChart(WinChartViewer1.Width, WinChartViewer1.Height, &HFFFFFF, 0, 1)
        c.setPlotArea(55, 30, WinChartViewer1.Width - 80, WinChartViewer1.Height - 75, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        c.addLegend(55, 4, False, "Arial Bold", 8).setBackground(Chart.Transparent)
        c.xAxis().setTitle("Profile Point")
        c.yAxis().setTitle("cps")
        Dim layer As LineLayer = c.addLineLayer2()
        If chkHistgram.Checked Then layer.addDataSet(hist, &HFF0000, "Histogram")
        If chkCAL1.Checked Then layer.addDataSet(cal1, &HCC00, "CAL 1")
        If chkCAL2.Checked Then layer.addDataSet(cal2, &HFF, "CAL 2")
        WinChartViewer1.Image = c.makeImage()

        If chkLogHistogram.Checked AndAlso chkHistgram.Checked Then
            logstr = Format(sngHistogram(0), "0.000") & "  "
            For bin = 1 To bins - 1
                logstr = logstr + "  " & Format(sngHistogram(bin), "0.000") & "  "
            Next
            LogHistogramOnly(logstr)
        End If
    End Sub

    ''' <summary>
    ''' Rag layer tab: the rag layer density limits (52357, 2 REALs) and the density unit.
    ''' </summary>
    Private Sub ReadRagLayerDensity()
        If MDINGN.ModbusRead(52357, 2, 3, gRealtype, gSwapByte) Then
            txtMinRagLayerDensity1.Text = gRealValStruc.RealVal(0)
            txtMaxRagLayerDensity1.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(50104, 1, 3, gInttype, gSwapByte) Then
            cbxDensityUnit1.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
    End Sub

    ''' <summary>
    ''' On a new profile: reads the elevations and the density profile and sets the newest trend
    ''' values in inches: data1/data2 the bottom elevation at the max and the top elevation at the min
    ''' rag layer density, data3..data6 the same for the 2nd and 3rd layer. With Log Rag Layer Data
    ''' ticked data1 and data2 go to RagLayer.txt.
    ''' </summary>
    Private Sub RagChart()
        If Not ReadElevation(52833) Then Exit Sub
        Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        If gIntValStruc.IntVal(0) = 0 Then
            If Not ReadProfileDensity(52001) Then Exit Sub
        Else
            If Not ReadProfileDensity(54001) Then Exit Sub
        End If
        data1 = RagElevation(Val(txtMaxRagLayerDensity1.Text))
        data2 = RagElevation(Val(txtMinRagLayerDensity1.Text))
        data3 = RagElevation(Val(txtMaxLayer2.Text))
        data4 = RagElevation(Val(txtMinLayer2.Text))
        data5 = RagElevation(Val(txtMaxLayer3.Text))
        data6 = RagElevation(Val(txtMinLayer3.Text))
        If chkLogRagData.Checked Then LogRagLayer(Format(data1, "0.000") & "  " & Format(data2, "0.000"))
    End Sub

    ''' <summary>
    ''' The elevation (in inches) of the first live profile point, from the bottom up, whose density
    ''' is at or below Density; the top live point if none is.
    ''' </summary>
    Private Function RagElevation(ByVal Density As Double) As Double
        Dim bin As Integer
        For bin = mBottomDeadBin To mBottomDeadBin + mActualBin
            If sngProfile(bin) <= Density Then Return Conver2Inch(sngElevation(bin))
        Next
        Return Conver2Inch(sngElevation(mBottomDeadBin + mActualBin))
    End Function

    ' 
    ' Shift the array data and insert a new value at the end (as in the detector forms).
    ' 
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        Dim i As Integer
        For i = 1 To UBound(data)
            data(i - 1) = data(i)
        Next
        data(UBound(data)) = newValue
    End Sub

    ''' <summary>
    ''' The rag layer trend, drawn as the detector forms draw their count trend: the layers chosen in
    ''' cbxLayer against the time stamps of the last sampleSize samples.
    ''' </summary>
    Private Sub drawChart1(ByVal viewer As WinChartViewer)
        Dim c As New XYChart(800, 340, &HF4F4F4, 0, 1)
        c.setRoundedFrame(Chart.CColor(BackColor))
        c.setPlotArea(55, 62, 620, 245, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)
        c.setClipping()
        c.addTitle("Rag Layer", "Times New Roman Bold Italic", 15).setBackground(&HDDDDDD, 0, Chart.glassEffect())
        Dim b As LegendBox = c.addLegend2(3, 23, 6, "Arial Bold", 8)
        b.setBackground(Chart.Transparent, Chart.Transparent)
        b.setWidth(810)
        c.yAxis().setTitle("Elevation (in)", "Arial Bold", 9)
        c.xAxis().setTickDensity(75, 15)
        c.xAxis().setWidth(2)
        c.yAxis().setWidth(2)
        If timeStamps(UBound(timeStamps)) <> Nothing Then
            c.xAxis().setDateScale(Date.Now.AddSeconds(-dataRateTimer.Interval * timeStamps.Length / 1000), Date.Now)
            c.xAxis().setLabelFormat("{value|hh:nn:ss}")
            Dim layer As LineLayer = c.addLineLayer2()
            layer.setXData(timeStamps)
            layer.addDataSet(dataSeries1, &HFF0000, "Bottom: " & c.formatValue(data1, " {value|2} "))
            layer.addDataSet(dataSeries2, &HCC00, "Top: " & c.formatValue(data2, " {value|2} "))
            If cbxLayer.SelectedIndex >= 1 Then
                layer.addDataSet(dataSeries3, &HFF, "2nd Bottom: " & c.formatValue(data3, " {value|2} "))
                layer.addDataSet(dataSeries4, &HCCCC66, "2nd Top: " & c.formatValue(data4, " {value|2} "))
            End If
            If cbxLayer.SelectedIndex >= 2 Then
                layer.addDataSet(dataSeries5, &HFF6699, "3rd Bottom: " & c.formatValue(data5, " {value|2} "))
                layer.addDataSet(dataSeries6, &HCC33CC, "3rd Top: " & c.formatValue(data6, " {value|2} "))
            End If
        End If
        viewer.Image = c.makeImage
    End Sub

End Class
