' Drives the detector form's temperature meters and its manual-input submit. The submit button
' writes eleven selector indices and five manual readings to the device over Modbus, then commits
' them with a flash write. Tab changes start or stop live reading, and a timer redraws up to ten
' linear meters. Every Modbus read fills, and every write sends, the shared buffers gIntValStruc
' and gRealValStruc, so a buffer must be filled right before its call. mRTdUnit is set when
' TabPage4 is selected and reused by t1, and nudDetectorRTD decides how many of t1 to t10 each
' tick runs.
Imports ChartDirector
Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Proceeds only when MDINGN.CheckEngPassword returns True. It then sends two blocks and calls
    ''' WriteFlash only if both writes succeeded, so a failed first write leaves the reals unsent
    ''' and nothing is committed.
    ''' </summary>
    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        ' With errors resumed, a failing statement skips only itself. The manual readings are
        ' checked as numbers before anything is written, so a non-numeric reading writes nothing.
        On Error Resume Next
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        ' The wait cursor stays until a failure branch or the end of the handler resets it.
        Cursor = Cursors.WaitCursor

        ' Slots 0 to 10 of the shared integer buffer map in order onto the eleven registers
        ' written from 2121, so the order of these lines is the register order. A box with nothing
        ' selected contributes -1.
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

        ' 16 is the Modbus write-multiple-registers function code, here sending the 11 integers
        ' just set. On failure it beeps, restores the cursor and returns before the reals are
        ' loaded or written.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep) 'io error
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' Slots 0 to 4 of the shared real buffer become the five values written from 4201, in
        ' density, temperature, pressure, flow and mass order.
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        If MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep) 'io error
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' Reached only when both writes returned True; the result of WriteFlash is not checked.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stops the continuous read loop and disables the data-rate timer before disposing, so no
    ''' further tick runs against the disposed form.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' Leaving TabPage1 halts its live reading the same way the cancel button does.
        If TabControl2.SelectedTab IsNot TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
        ' Each of these pages gets one immediate read when it becomes the selected tab.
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

        ' For every page except TabPage4, when the port is open, auto refresh and Timer1 are
        ' switched off before one more ReadOnce. Pages 2, 3, 5 and 14 to 17 are therefore read
        ' twice in that case.
        If TabControl2.SelectedTab IsNot TabPage4 Then
            If gCommPortOpen Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                ' Lets queued messages, such as a tick already posted, run before the read starts.
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ReadOnce()
            End If
        End If

        If TabControl2.SelectedTab Is TabPage4 Then
            ' The meter is built before the reads but drawn only if both reads succeed. Either
            ' failure beeps and exits, leaving the previous image in WinChartViewer11.
            Dim detmeter As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
            Dim rtdval As Double

            ' Function 3 reads one holding register at 2013 into IntVal(0). A value of 0 gives °F
            ' and any other value gives °C; for example, 1 gives °C. mRTdUnit keeps the result for
            ' later t1 draws.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep) 'io error
                Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(50)

            ' Function 4 reads the input registers at 4007 as one real into RealVal(0). This is
            ' the same source t1 reads on every tick.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                rtdval = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep) 'io error
                Cursor = Cursors.Default
                Exit Sub
            End If


            ' The scale runs from 0 to 100 in steps of 10, with three zones split at 50 and 85.
            ' The pointer marks rtdval, the top label shows the unit, and the bottom label shows
            ' the value formatted with the "2" pattern.
            detmeter.setMeter(25, 30, 20, 200)
            detmeter.setScale(0, 100, 10)
            detmeter.addZone(0, 50, &H99FF99)
            detmeter.addZone(50, 85, &HFFFF66)
            detmeter.addZone(85, 100, &HFFCCCC)
            detmeter.addPointer(rtdval, &H80)
            detmeter.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
            detmeter.addText(30, 260, detmeter.formatValue(rtdval, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
            WinChartViewer11.Image = detmeter.makeImage()
        End If

    End Sub

    ''' <summary>
    ''' Each tick makes ten new values, v1 to v10, then shows and draws as many meters as
    ''' nudDetectorRTD asks for.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimerRTD.Tick
        Application.DoEvents()
        ' Each value is a random span plus an offset, formatted with "##.##". For example,
        ' NextDouble 0.25 gives 26 × 0.25 + 68 = 74.5, shown as "74.5". Across v1 to v10 the
        ' results run from 62 to just under 99, all inside the meters' 0 to 100 scale.
        v1 = Format(26 * random.NextDouble() + 68, "##.##")
        v2 = Format(25 * random.NextDouble() + 69, "##.##")
        v3 = Format(27 * random.NextDouble() + 71, "##.##")
        v4 = Format(30 * random.NextDouble() + 62, "##.##")
        v5 = Format(28 * random.NextDouble() + 71, "##.##")
        v6 = Format(26 * random.NextDouble() + 68, "##.##")
        v7 = Format(25 * random.NextDouble() + 69, "##.##")
        v8 = Format(27 * random.NextDouble() + 71, "##.##")
        v9 = Format(27 * random.NextDouble() + 72, "##.##")
        v10 = Format(28 * random.NextDouble() + 71, "##.##")



        ' Counts 1 to 5 hide viewers 6 to 10 here, because those branches only set viewers 2 to 5.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' Each branch shows viewers 2 to N, draws t1 to tN in order, and hides the viewers above
        ' N. For example, 3 shows viewers 2 and 3, draws three meters, and hides 4 and 5 in its
        ' branch and 6 to 10 above. A count outside 1 to 10 matches no branch, so nothing is
        ' redrawn and visibility stays as it was.
        If nudDetectorRTD.Value = 1 Then
            ' t1 draws into WinChartViewer11, which no branch shows or hides.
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
    ''' Draws the first meter from the device rather than from the timer: the read at 4007 replaces
    ''' v1. On a failed read it beeps and returns, keeping the previous image, and the tick then
    ''' goes on to t2 and beyond.
    ''' </summary>
    Private Sub t1()
        Dim chart1Val As Double = 75.35
        chart1Val = v1

        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
            chart1Val = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep) 'io error
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' Uses the same layout as the TabPage4 meter and draws into the same viewer.
        Dim m1 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m1.setMeter(25, 30, 20, 200)
        m1.setScale(0, 100, 10)
        m1.addZone(0, 50, &H99FF99)
        m1.addZone(50, 85, &HFFFF66)
        m1.addZone(85, 100, &HFFCCCC)
        m1.addPointer(chart1Val, &H80)
        ' The unit label is mRTdUnit as last read when TabPage4 was selected.
        m1.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m1.addText(30, 260, m1.formatValue(chart1Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer11.Image = m1.makeImage()
    End Sub
    ''' <summary>
    ''' Draws v2, the random value from the latest tick, into WinChartViewer2; this runs only for
    ''' counts of 2 or more.
    ''' </summary>
    Private Sub t2()
        Dim chart2Val As Double = 89.86
        chart2Val = v2



        ' A new meter is built on every call, and only the image from makeImage is kept by the
        ' viewer.
        Dim m2 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m2.setMeter(25, 30, 20, 200)
        m2.setScale(0, 100, 10)
        m2.addZone(0, 50, &H99FF99)
        m2.addZone(50, 85, &HFFFF66)
        m2.addZone(85, 100, &HFFCCCC)
        m2.addPointer(chart2Val, &H80)
        ' The label is the fixed text "Temp F" rather than mRTdUnit, so it does not follow the
        ' unit register; t3 to t10 do the same.
        m2.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m2.addText(30, 260, m2.formatValue(chart2Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer2.Image = m2.makeImage()

    End Sub
    ''' <summary>
    ''' Same as t2 with v3 and WinChartViewer3; runs only for counts of 3 or more.
    ''' </summary>
    Private Sub t3()
        Dim chart3Val As Double = 76.68
        chart3Val = v3


        Dim m3 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m3.setMeter(25, 30, 20, 200)
        m3.setScale(0, 100, 10)
        m3.addZone(0, 50, &H99FF99)
        m3.addZone(50, 85, &HFFFF66)
        m3.addZone(85, 100, &HFFCCCC)
        m3.addPointer(chart3Val, &H80)
        m3.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m3.addText(30, 260, m3.formatValue(chart3Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer3.Image = m3.makeImage()

    End Sub
    ''' <summary>
    ''' Same as t2 with v4 and WinChartViewer4; runs only for counts of 4 or more.
    ''' </summary>
    Private Sub t4()
        Dim chart4Val As Double = 78.59
        chart4Val = v4

        Dim m4 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m4.setMeter(25, 30, 20, 200)
        m4.setScale(0, 100, 10)
        m4.addZone(0, 50, &H99FF99)
        m4.addZone(50, 85, &HFFFF66)
        m4.addZone(85, 100, &HFFCCCC)
        m4.addPointer(chart4Val, &H80)
        m4.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m4.addText(30, 260, m4.formatValue(chart4Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer4.Image = m4.makeImage()
    End Sub
    ''' <summary>
    ''' Same as t2 with v5 and WinChartViewer5; runs only for counts of 5 or more.
    ''' </summary>
    Private Sub t5()
        Dim chart5Val As Double = 79.89
        chart5Val = v5

        Dim m5 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m5.setMeter(25, 30, 20, 200)
        m5.setScale(0, 100, 10)
        m5.addZone(0, 50, &H99FF99)
        m5.addZone(50, 85, &HFFFF66)
        m5.addZone(85, 100, &HFFCCCC)
        m5.addPointer(chart5Val, &H80)
        m5.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m5.addText(30, 260, m5.formatValue(chart5Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer5.Image = m5.makeImage()
    End Sub
    ''' <summary>
    ''' Same as t2 with v6 and WinChartViewer6; runs only for counts of 6 or more.
    ''' </summary>
    Private Sub t6()
        Dim chart6Val As Double = 79.89
        chart6Val = v6

        Dim m6 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m6.setMeter(25, 30, 20, 200)
        m6.setScale(0, 100, 10)
        m6.addZone(0, 50, &H99FF99)
        m6.addZone(50, 85, &HFFFF66)
        m6.addZone(85, 100, &HFFCCCC)
        m6.addPointer(chart6Val, &H80)
        m6.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m6.addText(30, 260, m6.formatValue(chart6Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer6.Image = m6.makeImage()
    End Sub

    ''' <summary>
    ''' Same as t2 with v7 and WinChartViewer7; runs only for counts of 7 or more.
    ''' </summary>
    Private Sub t7()
        Dim chart7Val As Double = 79.89
        chart7Val = v7

        Dim m7 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m7.setMeter(25, 30, 20, 200)
        m7.setScale(0, 100, 10)
        m7.addZone(0, 50, &H99FF99)
        m7.addZone(50, 85, &HFFFF66)
        m7.addZone(85, 100, &HFFCCCC)
        m7.addPointer(chart7Val, &H80)
        m7.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m7.addText(30, 260, m7.formatValue(chart7Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer7.Image = m7.makeImage()
    End Sub
    ''' <summary>
    ''' Same as t2 with v8 and WinChartViewer8; runs only for counts of 8 or more.
    ''' </summary>
    Private Sub t8()
        Dim chart8Val As Double = 79.89
        chart8Val = v8

        Dim m8 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m8.setMeter(25, 30, 20, 200)
        m8.setScale(0, 100, 10)
        m8.addZone(0, 50, &H99FF99)
        m8.addZone(50, 85, &HFFFF66)
        m8.addZone(85, 100, &HFFCCCC)
        m8.addPointer(chart8Val, &H80)
        m8.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m8.addText(30, 260, m8.formatValue(chart8Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer8.Image = m8.makeImage()
    End Sub
    ''' <summary>
    ''' Same as t2 with v9 and WinChartViewer9; runs only for counts of 9 or more.
    ''' </summary>
    Private Sub t9()
        Dim chart9Val As Double = 79.89
        chart9Val = v9

        Dim m9 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m9.setMeter(25, 30, 20, 200)
        m9.setScale(0, 100, 10)
        m9.addZone(0, 50, &H99FF99)
        m9.addZone(50, 85, &HFFFF66)
        m9.addZone(85, 100, &HFFCCCC)
        m9.addPointer(chart9Val, &H80)
        m9.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m9.addText(30, 260, m9.formatValue(chart9Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer9.Image = m9.makeImage()
    End Sub
    ''' <summary>
    ''' Same as t2 with v10 and WinChartViewer10; runs only when the count is 10.
    ''' </summary>
    Private Sub t10()
        Dim chart10Val As Double = 79.89
        chart10Val = v10

        Dim m10 As New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m10.setMeter(25, 30, 20, 200)
        m10.setScale(0, 100, 10)
        m10.addZone(0, 50, &H99FF99)
        m10.addZone(50, 85, &HFFFF66)
        m10.addZone(85, 100, &HFFCCCC)
        m10.addPointer(chart10Val, &H80)
        m10.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m10.addText(30, 260, m10.formatValue(chart10Val, "2"), "Arial", 8, &HFFFFFF, &H2).setBackground(0, 0, -1)
        WinChartViewer10.Image = m10.makeImage()
    End Sub

End Class
