' Lets a user send detector settings to an instrument and view temperature meters. The submit
' handler writes eleven combo-box indexes and five manual values over Modbus and then calls
' WriteFlash, while tab changes stop continuous reading and trigger one-off reads. Each MDINGN
' read or write exchanges data through the shared gIntValStruc and gRealValStruc arrays, so values
' must be placed there just before a write and taken out right after a read. Opening TabPage4
' reads a unit code and one real value and draws a single ChartDirector linear meter. A timer tick
' redraws up to ten meters, chosen by a spinner, reusing the unit text kept in mRTdUnit.
Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitDet1_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitDet1.Click

        ' Errors never abort this handler: a failing statement is skipped and the next one runs.
        ' The manual value boxes are checked as numbers before anything is written, so empty or
        ' non-numeric manual text writes nothing.
        On Error Resume Next
        'Password to write to the instrument.
        If MDINGN.CheckEngPassword = False Then
            ' A failed password check ends the handler before the cursor changes, so nothing needs
            ' restoring.
            Exit Sub
        End If
        ' AndAlso stops at the first box that fails; the beep is the only feedback, and no value
        ' has been placed in the shared arrays yet.
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)
        ' From here on, every exit path sets the cursor back to Default.
        Me.Cursor = Cursors.WaitCursor


        'Sends the ints for measurement inputs/outputs.
        gIntValStruc.IntVal(0) = cbxDensityInput.SelectedIndex
        ' Each slot receives the combo box's SelectedIndex, so the order of each box's items is
        ' what the instrument receives; a box with no selection sends -1.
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
        ' Sends the eleven slots IntVal(0) to IntVal(10), starting at 2121; the count 11 must
        ' match the slots filled above. On a False result the manual values and the flash write
        ' are skipped.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Short pause between the integer write and the real-value write.
        System.Threading.Thread.Sleep(50)


        'Sends the manual I/Os
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)
        ' Writes the five real slots RealVal(0) to RealVal(4), starting at 4201; the count 5
        ' matches the five boxes.
        If MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Flashes
        Me.Cursor = Cursors.WaitCursor
        ' Reached once neither write has returned False; the wait cursor stays up while the flash
        ' write runs.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Stops continuous reading and the data-rate timer and checks freezePB before the form is
    ''' disposed, so nothing keeps polling after the form is gone.
    ''' </summary>
    Private Sub btnCancelDet1_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        ' Leaving TabPage1 halts its continuous reading in the same way as Cancel does.
        If TabControl2.SelectedTab IsNot TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If

        ' The tabs tested here each get a ReadOnce; the port-open block below also runs for them.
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

        ' For every tab except TabPage4, with the port open, automatic refresh is switched off
        ' (gRefresh, both auto checkboxes and Timer1) before a single read.
        If TabControl2.SelectedTab IsNot TabPage4 Then
            If gCommPortOpen = True Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                ' Lets pending window messages run, followed by a 10 ms pause, before ReadOnce
                ' starts.
                Application.DoEvents()
                Threading.Thread.Sleep(10)
                ReadOnce()

            End If

        End If

        ' TabPage4 rebuilds its meter each time the tab is selected, using fresh device values.
        If TabControl2.SelectedTab Is TabPage4 Then

            ' The meter is 60 by 265 pixels, the same size used by t1 to t10.
            Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

            ' Reads one integer at 2013 into IntVal(0); 0 picks °F and any other value picks °C.
            ' The result is stored in mRTdUnit, which t1 also uses.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If
            Else
                ' On a failed read the handler returns without drawing, so WinChartViewer11 keeps
                ' its previous image.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)

            Dim rtdData As Double

            ' Reads one real value at 4007; the result arrives in RealVal(0) and is copied out at
            ' once, before another call can overwrite the shared array.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                rtdData = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The scale runs from 0 to 100 with ticks every 10, and three coloured zones split it
            ' at 50 and 85.
            rtdUnitMeter.setMeter(25, 30, 20, 200)
            rtdUnitMeter.setScale(0, 100, 10)
            rtdUnitMeter.addZone(0, 50, &H99FF99)
            rtdUnitMeter.addZone(50, 85, &HFFFF66)
            rtdUnitMeter.addZone(85, 100, &HFFCCCC)
            ' The pointer sits at the device value, so a reading of 60 points into the middle
            ' zone.
            rtdUnitMeter.addPointer(rtdData, &H80)
            ' The top label shows the unit text chosen from register 2013.
            rtdUnitMeter.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
            ' The bottom label is the value formatted to two decimal places, for example 72.456
            ' shown as 72.46.
            rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(rtdData, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
            WinChartViewer11.Image = rtdUnitMeter.makeImage()
        End If

    End Sub


#Region "Dynamic RTD Meter code"


    ''' <summary>
    ''' Each tick regenerates v1 to v10 and redraws the first N meters, where N is the
    ''' nudDetectorRTD value.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(sender As System.Object, e As System.EventArgs) Handles chartUpdateTimerRTD.Tick

        ' Pending window messages are processed before the redraw starts.
        Application.DoEvents()

        ' Each value is offset plus span times NextDouble, which lies in [0, 1): v1 lies from 68
        ' up to 94. For example, a draw of 0.25 gives 26 * 0.25 + 68 = 74.5, formatted as "74.5".
        v1 = Format(26 * random.NextDouble + 68, "##.##")
        v2 = Format(25 * random.NextDouble + 69, "##.##")
        v3 = Format(27 * random.NextDouble + 71, "##.##")
        v4 = Format(30 * random.NextDouble + 62, "##.##")
        v5 = Format(28 * random.NextDouble + 71, "##.##")
        v6 = Format(26 * random.NextDouble + 68, "##.##")
        v7 = Format(25 * random.NextDouble + 69, "##.##")
        v8 = Format(27 * random.NextDouble + 71, "##.##")
        v9 = Format(27 * random.NextDouble + 72, "##.##")
        v10 = Format(28 * random.NextDouble + 71, "##.##")

        ' The spinner value N draws meters t1 through tN and hides the higher viewers. Values 1 to
        ' 5 hide viewers 6 to 10 first. A value outside 1 to 10 draws nothing.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' With the value 1, only t1 runs; it draws into WinChartViewer11, and viewers 2 to 5 are
        ' hidden.
        If nudDetectorRTD.Value = 1 Then

            t1()

            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 2 Then

            ' Each branch makes viewers 2 to N visible and calls t1 to tN in order, so t1 always
            ' reads the device first.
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

            ' Values 6 to 10 skip the hide block above, so each of these branches hides the
            ' viewers above N itself; the value 10 hides none.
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
    ''' Reads the device value at 4007 in the same way as the TabPage4 branch and redraws the meter
    ''' in WinChartViewer11, using mRTdUnit as its label.
    ''' </summary>
    Private Sub t1()

        Dim temp As Double = 75.35
        temp = v1

        Dim rtdData As Double

        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
            rtdData = gRealValStruc.RealVal(0)
        Else
            ' A failed read beeps and returns without redrawing; the tick handler still goes on to
            ' t2 and the later meters.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim rtdUnitMeter1 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter1.setMeter(25, 30, 20, 200)
        rtdUnitMeter1.setScale(0, 100, 10)
        rtdUnitMeter1.addZone(0, 50, &H99FF99)
        rtdUnitMeter1.addZone(50, 85, &HFFFF66)
        rtdUnitMeter1.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter1.addPointer(rtdData, &H80)
        rtdUnitMeter1.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter1.addText(30, 260, rtdUnitMeter1.formatValue(rtdData, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer11.Image = rtdUnitMeter1.makeImage()


    End Sub


    ''' <summary>
    ''' Draws v2 as a meter in WinChartViewer2, labelled "Temp F", with the same size, scale and
    ''' zones as t1.
    ''' </summary>
    Private Sub t2()

        Dim temp As Double = 89.86
        ' v2 replaces the starting literal, so the pointer follows the value from the latest tick,
        ' which lies from 69 up to 94.
        temp = v2

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        ' A value such as 74.5 lands in the middle zone (50 to 85); values from 85 up land in the
        ' top zone.
        rtdUnitMeter.addPointer(temp, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer2.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps as t2, but for v3 in WinChartViewer3; v3 lies from 71 up to 98.
    ''' </summary>
    Private Sub t3()

        Dim temp3 As Double = 76.68
        temp3 = v3

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp3, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp3, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer3.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v4 in WinChartViewer4; v4 lies from 62 up to 92, the widest span of
    ''' the ten.
    ''' </summary>
    Private Sub t4()

        Dim temp4 As Double = 78.59
        temp4 = v4

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp4, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp4, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer4.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v5 in WinChartViewer5; v5 lies from 71 up to 99.
    ''' </summary>
    Private Sub t5()

        Dim temp5 As Double = 79.89
        temp5 = v5

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp5, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp5, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer5.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v6 in WinChartViewer6; this meter is drawn only for spinner values 6
    ''' to 10.
    ''' </summary>
    Private Sub t6()

        Dim temp6 As Double = 79.89
        temp6 = v6

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp6, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp6, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer6.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v7 in WinChartViewer7, which the tick handler shows only for values 7
    ''' to 10.
    ''' </summary>
    Private Sub t7()

        Dim temp7 As Double = 79.89
        temp7 = v7

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp7, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp7, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer7.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v8 in WinChartViewer8, used for values 8 to 10.
    ''' </summary>
    Private Sub t8()

        Dim temp8 As Double = 79.89
        temp8 = v8

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp8, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp8, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer8.Image = rtdUnitMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Same drawing steps for v9 in WinChartViewer9; v9 lies from 72 up to 99.
    ''' </summary>
    Private Sub t9()

        Dim temp9 As Double = 79.89
        temp9 = v9

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp9, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp9, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer9.Image = rtdUnitMeter.makeImage()

    End Sub


    ''' <summary>
    ''' Same drawing steps for v10 in WinChartViewer10, drawn only when the spinner is at 10.
    ''' </summary>
    Private Sub t10()

        Dim temp10 As Double = 79.89
        temp10 = v10

        Dim rtdUnitMeter As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        rtdUnitMeter.setMeter(25, 30, 20, 200)
        rtdUnitMeter.setScale(0, 100, 10)
        rtdUnitMeter.addZone(0, 50, &H99FF99)
        rtdUnitMeter.addZone(50, 85, &HFFFF66)
        rtdUnitMeter.addZone(85, 100, &HFFCCCC)
        rtdUnitMeter.addPointer(temp10, &H80)
        rtdUnitMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        rtdUnitMeter.addText(30, 260, rtdUnitMeter.formatValue(temp10, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer10.Image = rtdUnitMeter.makeImage()

    End Sub

#End Region


End Class
