' Pushes the first detector tab's input choices and manual values to a device over Modbus and
' saves them to flash, and draws vertical bar meters of a temperature read from the device or made
' up at random. The submit handler fills the global gIntValStruc and gRealValStruc buffers and
' hands them to MDINGN.ModbusWrite, while MDINGN.ModbusRead fills the same buffers for the meters
' to read back. Switching tabs stops live reading and refreshes data, and choosing TabPage4 reads
' a unit flag into mRTdUnit before drawing WinChartViewer11. The chartUpdateTimerRTD tick then
' redraws one to ten meters through t1 to t10, and t1 labels its meter with whatever mRTdUnit the
' last TabPage4 read stored.
Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: integer block, then real block, then a flash save, and a failed
    ''' write ends the handler so WriteFlash never follows a failed write. With On Error Resume
    ''' Next, a runtime error in any statement moves on to the next statement instead of leaving the
    ''' handler.
    ''' </summary>
    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        '********************************************************************
        '*    Sub Name:    btnSubmitDet1_Click                              *
        '*    Purpose:     Handles submit button on Det 1 tab of the dialog *
        '*    Parameter:   none                                             *
        '*    Returns:     nothing                                          *
        '*                                                                  *
        '********************************************************************
        On Error Resume Next

        ' A False password result returns silently, with no beep, unlike the input check below.
        If Not (MDINGN.CheckEngPassword) Then
            Return
        End If
        ' All five boxes are checked before anything is sent, so one non-numeric entry, such as an
        ' empty box, beeps and leaves the device untouched.
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        ' Short pause before the first Modbus transaction; later transactions are separated by 50
        ' ms pauses.
        System.Threading.Thread.Sleep(100)
        ' Start of Integer Inputs
        Cursor = Cursors.WaitCursor

        ' Put variable in ints structure, where the corresponding PLC address is the index
        gIntValStruc.IntVal(0) = cbxDensityInput.SelectedIndex
        ' Each slot takes a combo box's SelectedIndex, so a box with nothing selected sends -1.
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

        ' The count 11 matches slots 0 to 10 filled above, so exactly those eleven integers are
        ' sent.
        If Not MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            ' The cursor is reset on each early return after WaitCursor is set, because the final
            ' reset at the end of the handler is never reached on these paths.
            Cursor = Cursors.Default
            Return
        End If

        ' --------Real val-----------------
        System.Threading.Thread.Sleep(50)
        ' The manual value boxes were checked as numbers above, so no stale RealVal slot is sent.
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        ' CSng reads the text with the current culture's number format, so the decimal separator
        ' must match the locale.
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        ' The count 5 covers RealVal slots 0 to 4; if this write fails, the integer block has
        ' already been written but WriteFlash is skipped.
        If Not MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Return
        End If

        ' WriteFlash runs only once both writes have succeeded; its result is not checked, so the
        ' cursor goes back to normal whatever it returns.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the live-read flag, stops dataRateTimer and ticks freezePB before Dispose, so the
    ''' timer is already off when the form is released.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        '********************************************************************
        '*    Sub Name:    btnCancelDet1_Click                              *
        '*    Purpose:     Handles cancel button on Det 1 of the dialog     *
        '*    Parameter:   none                                             *
        '*    Returns:     nothing                                          *
        '*                                                                  *
        '********************************************************************
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Leaving TabPage1 halts live reading, each listed data tab gets a ReadOnce, any tab but
    ''' TabPage4 with the port open also has auto refresh turned off and is read again, and TabPage4
    ''' instead draws the temperature meter.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' The same three steps as the cancel handler, without Dispose, so streaming started on
        ' TabPage1 stops whenever another tab is shown.
        If TabControl2.SelectedTab IsNot TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
        ' TabPage2, 3, 5 and 14 to 17 each refresh on arrival; with the comm port open they are
        ' read a second time by the block further down, since they are also not TabPage4.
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
        ' For every tab but TabPage4, TabPage1 included, an open port clears gRefresh, both auto
        ' boxes and Timer1, waits 50 ms and reads all data; with the port closed nothing in this
        ' block runs.
        If TabControl2.SelectedTab IsNot TabPage4 Then
            If gCommPortOpen Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False ' stop all timer updates 
                ' DoEvents lets the queued Checked changes and other pending messages run before
                ' the pause and the read.
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ReadOnce() ' get all data 
            End If
        End If
        ' Draws the same meter that t1 draws, from two reads: the temperature unit flag, then the
        ' temperature value.
        If TabControl2.SelectedTab Is TabPage4 Then

            ' Every meter in this file repeats this size, scale, zone and text setup, so changing
            ' the look means changing each copy here and in t1 to t10.
            Dim meter11 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
            Dim mRTd As Double

            ' One integer is read into gIntValStruc.IntVal(0): 0 selects °F and any other value
            ' selects °C, kept in the shared mRTdUnit that t1 also uses.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If
            Else
                ' On a failed read the branch returns before drawing, so WinChartViewer11 keeps
                ' its earlier image and mRTdUnit keeps its earlier value.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

            ' The value read below lands in RealVal(0) of the shared buffer and is copied into
            ' mRTd at once, before any other call can reuse the slot.
            System.Threading.Thread.Sleep(50)
            'Read RTd Temp
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then 'RTd Temp
                mRTd = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

            ' The scale below is fixed at 0 to 100 whichever unit was read, so a °C and a °F value
            ' are drawn against the same marks.
            meter11.setMeter(25, 30, 20, 200)

            ' Set the meter scale from 0 to 100, with a major tick every 10
            meter11.setScale(0, 100, 10)

            ' Add a green (0x99ff99) zone for scale values from 0 - 50
            meter11.addZone(0, 50, &H99FF99)

            ' Add a yellow (0xffff66) zone for scale values from 50 - 85
            meter11.addZone(50, 85, &HFFFF66)

            ' Add a pink (0xffcccc) zone for scale values from 85 - 100
            meter11.addZone(85, 100, &HFFCCCC)

            ' Add a pointer at the specified value 
            meter11.addPointer(mRTd, &H80)

            ' Add a box at the top of the meter to display the unit
            meter11.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)

            ' Add a box at Meters location to display the pointer value
            meter11.addText(30, 260, meter11.formatValue(mRTd, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)

            ' Output the meter to the WinChartViewer11
            WinChartViewer11.Image = meter11.makeImage()
        End If
    End Sub



    ''' <summary>
    ''' Each tick makes ten random values and then draws as many meters as nudDetectorRTD asks for,
    ''' from t1 up to tN, showing viewers 2 to N and hiding the rest.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimerRTD.Tick
        ' Handles the timer tick event from chartUpdateTimerRTD.
        Application.DoEvents()

        ' Each value is a span times NextDouble plus a floor; NextDouble lies in [0, 1), so v1
        ' runs from 68 up to 94, and a draw of 0.5 gives 26 * 0.5 + 68 = 81.
        v1 = Format(26 * random.NextDouble + 68, "##.##")
        v2 = Format(25 * random.NextDouble + 69, "##.##")
        v3 = Format(27 * random.NextDouble + 71, "##.##")
        ' v4 has the lowest floor, 62, and reaches up to 92; v5, v9 and v10 reach the highest top,
        ' 99, so every value stays on the meters' 0 to 100 scale.
        v4 = Format(30 * random.NextDouble + 62, "##.##")
        v5 = Format(28 * random.NextDouble + 71, "##.##")
        v6 = Format(26 * random.NextDouble + 68, "##.##")
        v7 = Format(25 * random.NextDouble + 69, "##.##")
        v8 = Format(27 * random.NextDouble + 71, "##.##")
        v9 = Format(27 * random.NextDouble + 72, "##.##")
        v10 = Format(28 * random.NextDouble + 71, "##.##")

        ' Values 1 to 5 hide WinChartViewer6 to WinChartViewer10 first. WinChartViewer11, which
        ' t1 draws into, is never hidden here. For a value outside 1 to 10, no branch runs and
        ' nothing is redrawn.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' If t1's device read fails, only t1 returns; the later t2 to tN calls in the same branch
        ' still draw.
        If (nudDetectorRTD.Value = 1) Then
            Call t1()
            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
        ElseIf (nudDetectorRTD.Value = 2) Then
            WinChartViewer2.Visible = True
            Call t1()
            Call t2()
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
        ElseIf (nudDetectorRTD.Value = 3) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            Call t1()
            Call t2()
            Call t3()
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
        ElseIf (nudDetectorRTD.Value = 4) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            WinChartViewer5.Visible = False
        ElseIf (nudDetectorRTD.Value = 5) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
        ElseIf (nudDetectorRTD.Value = 6) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
            Call t6()
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        ElseIf (nudDetectorRTD.Value = 7) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
            Call t6()
            Call t7()
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        ElseIf (nudDetectorRTD.Value = 8) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
            Call t6()
            Call t7()
            Call t8()
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        ElseIf (nudDetectorRTD.Value = 9) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            WinChartViewer9.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
            Call t6()
            Call t7()
            Call t8()
            Call t9()
            WinChartViewer10.Visible = False
        ElseIf (nudDetectorRTD.Value = 10) Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            WinChartViewer9.Visible = True
            WinChartViewer10.Visible = True
            Call t1()
            Call t2()
            Call t3()
            Call t4()
            Call t5()
            Call t6()
            Call t7()
            Call t8()
            Call t9()
            Call t10()
        End If

    End Sub
    ''' <summary>
    ''' Unlike t2 to t10, draws the device reading rather than a random value: the starting value
    ''' and v1 are replaced by the Modbus read, and a failed read beeps, resets the cursor and
    ''' returns, leaving WinChartViewer11 unchanged.
    ''' </summary>
    Private Sub t1()
        Dim v11 As Double = 75.35
        v11 = v1

        ' This is the same read call as the TabPage4 branch, so both put the same reading into
        ' WinChartViewer11.
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then 'RTd Temp
            v11 = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Return
        End If

        ' A new meter is built on each call, so nothing carries over between ticks except the
        ' image handed to the viewer.
        Dim meter11 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        meter11.setMeter(25, 30, 20, 200)

        ' Set the meter scale from 0 to 100, with a major tick every 10
        meter11.setScale(0, 100, 10)

        ' Add a green (0x99ff99) zone for scale values from 0 - 50
        meter11.addZone(0, 50, &H99FF99)

        ' Add a yellow (0xffff66) zone for scale values from 50 - 85
        meter11.addZone(50, 85, &HFFFF66)

        ' Add a pink (0xffcccc) zone for scale values from 85 - 100
        meter11.addZone(85, 100, &HFFCCCC)

        ' Add a pointer at the specified value 
        meter11.addPointer(v11, &H80)

        ' Add a box at the top of the meter to display the unit
        meter11.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)

        ' Add a box at Meters location to display the pointer value
        meter11.addText(30, 260, meter11.formatValue(v11, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)

        ' Output the meter to the WinChartViewer11
        WinChartViewer11.Image = meter11.makeImage()

    End Sub
    ''' <summary>
    ''' Draws v2 into WinChartViewer2; the starting 89.86 is replaced by v2 before use, so the meter
    ''' shows the latest tick's random value, from 69 up to 94.
    ''' </summary>
    Private Sub t2()
        Dim v22 As Double = 89.86
        v22 = v2
        Dim meter2 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)

        meter2.setMeter(25, 30, 20, 200)
        meter2.setScale(0, 100, 10)
        meter2.addZone(0, 50, &H99FF99)
        ' With v2 between 69 and 94, the pointer lands in the 50 to 85 zone up to 85 and in the 85
        ' to 100 zone above it, never in the lowest zone.
        meter2.addZone(50, 85, &HFFFF66)
        meter2.addZone(85, 100, &HFFCCCC)
        meter2.addPointer(v22, &H80)
        ' Unlike t1, the label is fixed text and does not follow mRTdUnit.
        meter2.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        ' The bottom box is formatted from the same v22 as the pointer, so the number and the
        ' pointer always agree.
        meter2.addText(30, 260, meter2.formatValue(v22, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        ' Assigning Image replaces the previous frame; the next tick builds a fresh meter again.
        WinChartViewer2.Image = meter2.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v3 and WinChartViewer3; v3 runs from 71 up to 98, so a draw of 0.5
    ''' gives 84.5, just below the 85 zone boundary.
    ''' </summary>
    Private Sub t3()

        Dim v33 As Double = 76.68
        v33 = v3
        Dim meter3 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter3.setMeter(25, 30, 20, 200)
        meter3.setScale(0, 100, 10)
        meter3.addZone(0, 50, &H99FF99)
        meter3.addZone(50, 85, &HFFFF66)
        meter3.addZone(85, 100, &HFFCCCC)
        meter3.addPointer(v33, &H80)
        meter3.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter3.addText(30, 260, meter3.formatValue(v33, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer3.Image = meter3.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v4 and WinChartViewer4; v4 runs from 62 up to 92, the widest span of
    ''' the ten.
    ''' </summary>
    Private Sub t4()

        Dim v44 As Double = 78.59
        v44 = v4
        Dim meter4 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter4.setMeter(25, 30, 20, 200)
        meter4.setScale(0, 100, 10)
        meter4.addZone(0, 50, &H99FF99)
        meter4.addZone(50, 85, &HFFFF66)
        meter4.addZone(85, 100, &HFFCCCC)
        meter4.addPointer(v44, &H80)
        meter4.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter4.addText(30, 260, meter4.formatValue(v44, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer4.Image = meter4.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v5 and WinChartViewer5, called only for counts of 5 and up; v5 runs
    ''' from 71 up to 99.
    ''' </summary>
    Private Sub t5()

        Dim v55 As Double = 79.89
        v55 = v5
        Dim meter5 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter5.setMeter(25, 30, 20, 200)
        meter5.setScale(0, 100, 10)
        meter5.addZone(0, 50, &H99FF99)
        meter5.addZone(50, 85, &HFFFF66)
        meter5.addZone(85, 100, &HFFCCCC)
        meter5.addPointer(v55, &H80)
        meter5.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter5.addText(30, 260, meter5.formatValue(v55, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer5.Image = meter5.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v6 and WinChartViewer6, called only for counts of 6 to 10; v6 runs from
    ''' 68 up to 94.
    ''' </summary>
    Private Sub t6()
        Dim v66 As Double = 79.89
        v66 = v6
        Dim meter6 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter6.setMeter(25, 30, 20, 200)
        meter6.setScale(0, 100, 10)
        meter6.addZone(0, 50, &H99FF99)
        meter6.addZone(50, 85, &HFFFF66)
        meter6.addZone(85, 100, &HFFCCCC)
        meter6.addPointer(v66, &H80)
        meter6.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter6.addText(30, 260, meter6.formatValue(v66, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer6.Image = meter6.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v7 and WinChartViewer7, called only for counts of 7 to 10; v7 runs from
    ''' 69 up to 94.
    ''' </summary>
    Private Sub t7()
        Dim v66 As Double = 79.89
        v66 = v7
        Dim meter7 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter7.setMeter(25, 30, 20, 200)
        meter7.setScale(0, 100, 10)
        meter7.addZone(0, 50, &H99FF99)
        meter7.addZone(50, 85, &HFFFF66)
        meter7.addZone(85, 100, &HFFCCCC)
        meter7.addPointer(v66, &H80)
        meter7.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter7.addText(30, 260, meter7.formatValue(v66, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer7.Image = meter7.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v8 and WinChartViewer8, called only for counts of 8 to 10; v8 runs from
    ''' 71 up to 98.
    ''' </summary>
    Private Sub t8()
        Dim v77 As Double = 79.89
        v77 = v8
        Dim meter8 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter8.setMeter(25, 30, 20, 200)
        meter8.setScale(0, 100, 10)
        meter8.addZone(0, 50, &H99FF99)
        meter8.addZone(50, 85, &HFFFF66)
        meter8.addZone(85, 100, &HFFCCCC)
        meter8.addPointer(v77, &H80)
        meter8.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter8.addText(30, 260, meter8.formatValue(v77, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer8.Image = meter8.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v9 and WinChartViewer9, called only for counts of 9 and 10; v9 runs
    ''' from 72 up to 99.
    ''' </summary>
    Private Sub t9()
        Dim v88 As Double = 79.89
        v88 = v9
        Dim meter9 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter9.setMeter(25, 30, 20, 200)
        meter9.setScale(0, 100, 10)
        meter9.addZone(0, 50, &H99FF99)
        meter9.addZone(50, 85, &HFFFF66)
        meter9.addZone(85, 100, &HFFCCCC)
        meter9.addPointer(v88, &H80)
        meter9.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter9.addText(30, 260, meter9.formatValue(v88, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer9.Image = meter9.makeImage()
    End Sub

    ''' <summary>
    ''' Same steps as t2 for v10 and WinChartViewer10, called only when the count is 10; v10 runs
    ''' from 71 up to 99.
    ''' </summary>
    Private Sub t10()
        Dim v99 As Double = 79.89
        v99 = v10
        Dim meter10 As New ChartDirector.LinearMeter(60, 265, ChartDirector.Chart.silverColor(), 0, -2)
        meter10.setMeter(25, 30, 20, 200)
        meter10.setScale(0, 100, 10)
        meter10.addZone(0, 50, &H99FF99)
        meter10.addZone(50, 85, &HFFFF66)
        meter10.addZone(85, 100, &HFFCCCC)
        meter10.addPointer(v99, &H80)
        meter10.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        meter10.addText(30, 260, meter10.formatValue(v99, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(&H0, &H0, &HFFFFFFFF)
        WinChartViewer10.Image = meter10.makeImage()


    End Sub


End Class
