' Sends manual-input settings to the connected device over Modbus and shows RTD temperatures as
' vertical linear meters drawn with ChartDirector. All device traffic goes through
' MDINGN.ModbusRead and ModbusWrite, which stage values in the shared buffers gIntValStruc and
' gRealValStruc, so each buffer is filled just before a write or read just after a read.
' Submitting writes eleven selector indexes, then five manual real values, then calls WriteFlash,
' and each step runs only if the one before it succeeded. Changing tabs stops continuous reading
' and triggers one-off reads, and the RTD tab reads the temperature unit before the value so the
' meter label is ready. A timer redraws one to ten meters, as set by nudDetectorRTD; only the
' first meter takes its value from the device and the others show generated values.
Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    '******************************* SUBMIT AND CANCEL ******************************************
    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        ' With this in force, a failing statement below skips only itself. The manual value boxes
        ' are checked as numbers before anything is written, so a non-numeric entry writes
        ' nothing.
        On Error Resume Next

        ' The engineering password check comes before the input validation, so a refused password
        ' exits before anything is checked or sent.
        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If
        ' All five boxes must pass IsNumeric before the CSng conversions further down are
        ' attempted. One bad box beeps and leaves the device untouched, because nothing has been
        ' staged or written yet.
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso
                IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso
                IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' The wait cursor is set here and reset to the default on every exit after this point:
        ' each failure path and the final flash step.
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' The eleven combo indexes fill IntVal(0) to IntVal(10) in this exact order, and the write
        ' below sends eleven values starting at 2121. Reordering these lines or changing the count
        ' would put settings at the wrong device addresses. SelectedIndex is -1 when a box has
        ' nothing selected, and that -1 is sent as is.
        gIntValStruc.IntVal(0) = cbxDensityInput.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTempInput.SelectedIndex
        gIntValStruc.IntVal(2) = cbxPressureInput.SelectedIndex
        gIntValStruc.IntVal(3) = cbxFlowInput.SelectedIndex
        gIntValStruc.IntVal(4) = cbxFlowVolumeUnit.SelectedIndex
        gIntValStruc.IntVal(5) = cbxFlowTimeUnit.SelectedIndex
        gIntValStruc.IntVal(6) = cbxMassVolumeUnit.SelectedIndex
        gIntValStruc.IntVal(7) = cbxMassTimeUnit.SelectedIndex
        gIntValStruc.IntVal(8) = cbxTempUnit.SelectedIndex
        gIntValStruc.IntVal(9) = cbxDensityUnit.SelectedIndex
        gIntValStruc.IntVal(10) = cbxPressUnit.SelectedIndex

        ' The integer settings go first. If this write fails, the method beeps, restores the
        ' cursor and returns before the real values are staged, so neither the manual values nor
        ' the flash save are sent.
        If Not MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' These conversions cannot fail on non-numeric text, because of the IsNumeric check above.
        ' A value too large for a Single would still fail here, and under Resume Next that slot
        ' keeps whatever the buffer held before.
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        ' Five reals starting at 4201 match RealVal(0) to RealVal(4): density, temperature,
        ' pressure, flow and mass, in that order.
        If Not MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash runs only after both writes have succeeded. Its result is not checked, so the
        ' cursor returns to the default whether or not it worked.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Closing the form first stops continuous reading, the data-rate timer and the display (by
    ''' checking freezePB), then disposes the form.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        '******************************** TAB CONTROL ************************************************

        If TabControl2.SelectedTab IsNot TabPage1 Then
            ' Leaving TabPage1 always stops the continuous read loop and freezes the display,
            ' whichever tab is chosen next.
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If

        ' Each of these tabs gets one fresh read on entry instead of continuous updates.
        If TabControl2.SelectedTab Is TabPage2 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage3 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage5 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage14 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage15 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage16 Then
            ReadOnce()
        End If

        If TabControl2.SelectedTab Is TabPage17 Then
            ReadOnce()
        End If

        ' For every tab except the RTD meter tab, an open port turns off auto-refresh, both auto
        ' checkboxes and Timer1 before taking a single reading.
        If TabControl2.SelectedTab IsNot TabPage4 Then

            If gCommPortOpen Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                ' DoEvents lets pending timer and checkbox events finish, and the short sleep lets
                ' any Modbus exchange already in progress end before ReadOnce starts a new one.
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ReadOnce()
            End If

        End If

        ' The RTD tab draws one meter on entry. It does not redraw afterwards; the timer tick
        ' handles later updates.
        If TabControl2.SelectedTab Is TabPage4 Then
            Dim RTD As ChartDirector.LinearMeter
            Dim temp As Double

            ' Each LinearMeter here and in t1 to t10 is 60 by 265 pixels with a silver background.
            ' The meter and its scale are configured further down, before makeImage.
            RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

            '****** TEMPERATURE UNITS ************************************
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                ' The unit register is read into IntVal(0). Zero means Fahrenheit and any other
                ' value means Celsius. The result is kept in mRTdUnit, which t1 reuses as its
                ' header, so t1 shows the unit read on the last visit to this tab.
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(50)

            '******* TEMPERATURE VALUE *************************************
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                ' The temperature is read from 4007 into RealVal(0). A failed read beeps and
                ' leaves the viewer showing its previous image.
                temp = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            '*************************************************

            RTD.setMeter(25, 30, 20, 200)
            ' The scale is fixed at 0 to 100 with ticks every 10, whatever the unit. Readings
            ' outside this range place the pointer past the scale ends.
            RTD.setScale(0, 100, 10)
            ' The three zones split the scale into green up to 50, yellow from 50 to 85, and pink
            ' from 85 to 100, with colours given as RGB hex.
            RTD.addZone(0, 50, &H99FF99)
            RTD.addZone(50, 85, &HFFFF66)
            RTD.addZone(85, 100, &HFFCCCC)
            ' The pointer marks the reading in navy (&H80), and the same value is printed as text
            ' at the bottom of the meter.
            RTD.addPointer(temp, &H80)
            RTD.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)

            ' The value caption sits at y 260, near the bottom of the 265-pixel-tall chart, and is
            ' centred at x 30, the middle of the 60-pixel width.
            RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

            ' This viewer is the same one t1 draws into, so the tab image and the first timer
            ' meter share one control.
            WinChartViewer11.Image = RTD.makeImage()

        End If

    End Sub

    ''' <summary>
    ''' Each tick first lets pending window messages run, then regenerates v1 to v10 before any
    ''' meter is drawn, so t2 to t10 always use this tick's values.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(sender As Object, e As EventArgs) Handles chartUpdateTimerRTD.Tick
        Application.DoEvents()

        ' Each value is offset plus range times NextDouble, rounded by the two-decimal format and
        ' parsed back to a Double. For example, 26 times 0.25 plus 68 gives 74.5, and the range
        ' for v1 is 68 up to just under 94.
        v1 = CDbl(Format(CDbl(26) * random.NextDouble + 68, "##.##"))
        v2 = CDbl(Format(CDbl(25) * random.NextDouble + 69, "##.##"))
        v3 = CDbl(Format(CDbl(27) * random.NextDouble + 71, "##.##"))
        v4 = CDbl(Format(CDbl(30) * random.NextDouble + 62, "##.##"))
        v5 = CDbl(Format(CDbl(28) * random.NextDouble + 71, "##.##"))
        v6 = CDbl(Format(CDbl(26) * random.NextDouble + 68, "##.##"))
        v7 = CDbl(Format(CDbl(25) * random.NextDouble + 69, "##.##"))
        v8 = CDbl(Format(CDbl(27) * random.NextDouble + 71, "##.##"))
        v9 = CDbl(Format(CDbl(27) * random.NextDouble + 72, "##.##"))
        v10 = CDbl(Format(CDbl(28) * random.NextDouble + 71, "##.##"))

        ' Counts 1 to 5 hide viewers 6 to 10 up front. Higher counts set those viewers in their
        ' own branches below.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' Each branch shows viewers 2 up to the count, draws meters t1 up to the count and hides
        ' the rest. A count outside 1 to 10 matches no branch, so nothing is redrawn and
        ' visibility is left unchanged.
        If nudDetectorRTD.Value = 1 Then
            t1()
            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 2 Then
            WinChartViewer2.Visible = True
            t1()
            t2()
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 3 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            t1()
            t2()
            t3()
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 4 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True

            t1()
            t2()
            t3()
            t4()
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 5 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()

        ElseIf nudDetectorRTD.Value = 6 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False

        ElseIf nudDetectorRTD.Value = 7 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False

        ElseIf nudDetectorRTD.Value = 8 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            t8()
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False

        ElseIf nudDetectorRTD.Value = 9 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            WinChartViewer9.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            t8()
            t9()
            WinChartViewer10.Visible = False

        ElseIf nudDetectorRTD.Value = 10 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            WinChartViewer9.Visible = True
            WinChartViewer10.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            t8()
            t9()
            t10()
        End If

    End Sub

    ''' <summary>
    ''' This is the only timer meter fed from the device: it reads register 4007 each tick, and its
    ''' v1 value is replaced by the reading. If the read fails, it beeps and keeps the old image,
    ''' and the tick still goes on to draw the other meters.
    ''' </summary>
    Private Sub t1()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 75.35
        temp = v1

        ' A Modbus read on every tick means this meter adds one device round trip per tick, on top
        ' of any other polling.
        Dim getTemp As Boolean = MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte)
        If getTemp = True Then
            temp = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The meter layout matches the RTD tab's meter exactly, so both look the same in the
        ' shared WinChartViewer11.
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)
        RTD.setScale(0, 100, 10)
        RTD.addZone(0, 50, &H99FF99)
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80)
        ' The header uses mRTdUnit, which only the RTD tab handler sets. Until that tab has been
        ' opened once, the header shows whatever mRTdUnit already holds.
        RTD.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)

        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer11.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from the generated v2 alone, with no device read, into WinChartViewer2.
    ''' t3 to t10 follow the same pattern with their own value and viewer.
    ''' </summary>
    Private Sub t2()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 89.86
        temp = v2
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)
        RTD.setScale(0, 100, 10)
        RTD.addZone(0, 50, &H99FF99)
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80)

        ' Unlike t1, the header here is the fixed text "Temp F", not the unit read from the
        ' device.
        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer2.Image = RTD.makeImage()
    End Sub

    Private Sub t3()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 76.68
        temp = v3
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)
        RTD.setScale(0, 100, 10)
        RTD.addZone(0, 50, &H99FF99)
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80)

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer3.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v4, which ranges from 62 up to just under 92, into WinChartViewer4.
    ''' </summary>
    Private Sub t4()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 78.59
        temp = v4
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer4.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v5, which ranges from 71 up to just under 99, into WinChartViewer5.
    ''' It is shown only when the count is at least 5.
    ''' </summary>
    Private Sub t5()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v5
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)
        RTD.setScale(0, 100, 10)
        RTD.addZone(0, 50, &H99FF99)
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80)

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer5.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v6 into WinChartViewer6, which is visible only when the count is 6
    ''' or more.
    ''' </summary>
    Private Sub t6()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v6
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer6.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v7 into WinChartViewer7, which is visible only when the count is 7
    ''' or more.
    ''' </summary>
    Private Sub t7()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v7
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer7.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v8 into WinChartViewer8, which is visible only when the count is 8
    ''' or more.
    ''' </summary>
    Private Sub t8()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v8
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer8.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v9, which ranges from 72 up to just under 99, into WinChartViewer9.
    ''' It is visible when the count is 9 or 10.
    ''' </summary>
    Private Sub t9()
        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v9
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        WinChartViewer9.Image = RTD.makeImage()
    End Sub

    ''' <summary>
    ''' The meter is drawn from v10 into WinChartViewer10, and only a count of exactly 10 shows it.
    ''' </summary>
    Private Sub t10()

        Dim RTD As ChartDirector.LinearMeter
        Dim temp As Double

        temp = 79.89
        temp = v10
        RTD = New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        RTD.setMeter(25, 30, 20, 200)

        RTD.setScale(0, 100, 10) ' min max step
        RTD.addZone(0, 50, &H99FF99) 'min max color
        RTD.addZone(50, 85, &HFFFF66)
        RTD.addZone(85, 100, &HFFCCCC)
        RTD.addPointer(temp, &H80) 'value color

        RTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, ChartDirector.Chart.TopCenter).setBackground(&H9999FF)
        RTD.addText(30, 260, RTD.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, ChartDirector.Chart.BottomCenter).setBackground(&H0, &H0, -1)

        ' Setting Image replaces the previous picture in the viewer, so each tick leaves only the
        ' latest meter on screen.
        WinChartViewer10.Image = RTD.makeImage()
    End Sub

End Class
