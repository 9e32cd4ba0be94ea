' Lets an operator send unit selections and manual process values to a device over Modbus, switch
' tabs that start or stop reading, and draw vertical temperature meters with ChartDirector. All
' Modbus traffic goes through MDINGN and the shared gIntValStruc and gRealValStruc arrays: values
' are placed there before a write, and results are taken from index 0 after a read. Submitting
' writes 11 integer registers, then 5 real registers, then a flash write, and stops at the first
' failure. The RTD timer redraws one to ten meters: the first shows the device RTD reading, and
' the rest show random values made on each tick.
Imports System.Threading
Imports ChartDirector

Partial Public Class frmDetector1
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        ' Under On Error Resume Next a failing statement is skipped and the handler carries on
        ' with the next one. The manual value boxes are checked as numbers before anything is
        ' written, so a non-numeric entry writes nothing.
        On Error Resume Next

        ' When MDINGN.CheckEngPassword returns False, the handler leaves before validating or
        ' writing anything, so the cursor is never changed.
        If MDINGN.CheckEngPassword = False Then Exit Sub

        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        'Variable Units ------------------------------
        gIntValStruc.IntVal(0) = cbxDensityInput.SelectedIndex
        ' The indices 0 to 10 fill the array in the order the device registers expect. A combo box
        ' with no selection contributes its SelectedIndex of -1.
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


        ' The 11 registers starting at 2121 take IntVal(0) to IntVal(10). If the write fails, the
        ' handler beeps, restores the cursor and returns, so the manual values and the flash write
        ' are skipped.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)

        'Values
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        ' The 5 real registers at 4201 take RealVal(0) to RealVal(4), in the order density,
        ' temperature, pressure, flow, mass. The failure path matches the first write, so
        ' WriteFlash runs only after both writes have succeeded.
        If MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears the continuous-read flag, disables dataRateTimer and sets freezePB to checked before
    ''' disposing the form. A disabled timer raises no further Tick events.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        ' Leaving TabPage1 for any other page turns off continuous reading in the same three steps
        ' as the cancel button.
        If TabControl2.SelectedTab IsNot TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If

        ' Entering page 2, 3, 5, 14, 15, 16 or 17 reads the device once. These reads come before
        ' the block below, which can call ReadOnce again for the same page when the port is open.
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

        ' For every page except TabPage4, an open port means auto refresh is turned off, both auto
        ' boxes are unchecked and Timer1 is stopped. DoEvents then lets pending window messages
        ' run, and the short sleep comes before a single ReadOnce.
        If TabControl2.SelectedTab IsNot TabPage4 Then
            If gCommPortOpen = True Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                Application.DoEvents()
                Thread.Sleep(10)
                ReadOnce()
            End If
        End If

        ' TabPage4 reads its unit and value straight from the device and draws one meter into
        ' WinChartViewer11, the same viewer that t1 uses.
        If TabControl2.SelectedTab Is TabPage4 Then

            ' Creates a meter image 60 by 265 pixels on a silver background. The text positions
            ' below, at x = 30 and y = 5 or 260, fall inside these bounds.
            Dim linearMeter As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

            'Detector RTD
            Dim RTD As Double

            ' One integer register at 2013 sets the unit label: 0 gives °F and any other value
            ' gives °C. The label is kept in mRTdUnit, which t1 uses as its heading on later timer
            ' ticks.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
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
            Threading.Thread.Sleep(50)
            ' One real register at 4007 holds the RTD value. If either read fails, the handler
            ' exits before drawing, so WinChartViewer11 keeps its previous image.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
                RTD = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Places the bar 20 pixels wide and 200 tall at (25, 30). A height larger than the
            ' width makes the meter vertical.
            linearMeter.setMeter(25, 30, 20, 200)

            ' The scale runs from 0 to 100 with a label every 10. Three colour bands then mark
            ' 0–50, 50–85 and 85–100.
            linearMeter.setScale(0, 100, 10)

            linearMeter.addZone(0, 50, &H99FF99)

            linearMeter.addZone(50, 85, &HFFFF66)

            linearMeter.addZone(85, 100, &HFFCCCC)


            ' The pointer uses the raw device value with no unit conversion. The label above it
            ' switches between °F and °C, but the scale stays 0 to 100 either way.
            linearMeter.addPointer(RTD, &H80)

            ' Puts the unit text near the top and the value text near the bottom. The formatValue
            ' call with "2" shows two decimal places, so 72.456 appears as 72.46.
            linearMeter.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
            linearMeter.addText(30, 260, linearMeter.formatValue(RTD, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

            WinChartViewer11.Image = linearMeter.makeImage()

        End If

    End Sub

    ''' <summary>
    ''' Each tick makes ten random values and then redraws as many meters as nudDetectorRTD asks
    ''' for. DoEvents runs first so pending window messages are handled before the Modbus read in
    ''' t1.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimerRTD.Tick
        Application.DoEvents()

        ' Each value is width × NextDouble + minimum, and NextDouble lies in [0, 1). For example,
        ' v1 with r = 0.25 gives 26 × 0.25 + 68 = 74.5, which formats as "74.5". The lowest
        ' minimum is 62 and the highest bound is 99, so each random pointer falls in the 50–85 or
        ' 85–100 band.
        v1 = Format((CDbl(94 - 68) * random.NextDouble + 68), "##.##")
        v2 = Format((CDbl(94 - 69) * random.NextDouble + 69), "##.##")
        v3 = Format((CDbl(98 - 71) * random.NextDouble + 71), "##.##")
        v4 = Format((CDbl(92 - 62) * random.NextDouble + 62), "##.##")
        v5 = Format((CDbl(99 - 71) * random.NextDouble + 71), "##.##")
        v6 = Format((CDbl(94 - 68) * random.NextDouble + 68), "##.##")
        v7 = Format((CDbl(94 - 69) * random.NextDouble + 69), "##.##")
        v8 = Format((CDbl(98 - 71) * random.NextDouble + 71), "##.##")
        v9 = Format((CDbl(99 - 72) * random.NextDouble + 72), "##.##")
        v10 = Format((CDbl(99 - 71) * random.NextDouble + 71), "##.##")


        ' For counts 1 to 5, viewers 6 to 10 are hidden up front. Counts 6 to 9 hide the viewers
        ' above the count inside their own branch. A value outside 1 to 10 matches no branch and
        ' leaves visibility and images unchanged.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If

        ' Meter 1 is drawn by t1 into WinChartViewer11, and this code never changes its
        ' visibility. Each branch shows viewers 2 to N before calling t1 to tN, and every branch
        ' calls t1, so each tick reads the device once.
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
    ''' Draws the live device RTD reading from register 4007 into WinChartViewer11, with the same
    ''' layout as the TabPage4 meter. A failed read beeps and returns without drawing. Because Exit
    ''' Sub leaves only t1, the caller still goes on to run t2 and the rest for that tick.
    ''' </summary>
    Private Sub t1()


        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 75.35
        v = v1

        'Detector RTD
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
            v = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)

        linearMeter.setScale(0, 100, 10)

        linearMeter.addZone(0, 50, &H99FF99)

        linearMeter.addZone(50, 85, &HFFFF66)

        linearMeter.addZone(85, 100, &HFFCCCC)


        linearMeter.addPointer(v, &H80)

        ' mRTdUnit is set only when TabPage4 is opened in this code, so before that visit the
        ' heading holds whatever value the field had.
        linearMeter.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer11.Image = linearMeter.makeImage()



    End Sub

    ''' <summary>
    ''' Draws v2 from the latest tick into WinChartViewer2 with a fixed "Temp F" heading. This
    ''' layout matches t1, except that no device read takes place.
    ''' </summary>
    Private Sub t2()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 89.86
        v = v2

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)

        linearMeter.setScale(0, 100, 10)

        linearMeter.addZone(0, 50, &H99FF99)

        linearMeter.addZone(50, 85, &HFFFF66)

        linearMeter.addZone(85, 100, &HFFCCCC)


        linearMeter.addPointer(v, &H80)


        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        ' The value text uses the same two-decimal format, so a tick value such as 81.3 appears as
        ' 81.30.
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer2.Image = linearMeter.makeImage()


    End Sub

    ''' <summary>
    ''' Draws v3, drawn from 71 up to but not including 98, into WinChartViewer3.
    ''' </summary>
    Private Sub t3()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 76.68
        v = v3

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer3.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v4, drawn from 62 up to but not including 92, into WinChartViewer4. This is the widest
    ''' random range, so this pointer moves the most between ticks.
    ''' </summary>
    Private Sub t4()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 78.59
        v = v4

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer4.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v5, drawn from 71 up to but not including 99, into WinChartViewer5.
    ''' </summary>
    Private Sub t5()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v5

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer5.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v6, drawn from the same 68 to 94 range as v1, into WinChartViewer6. The tick shows
    ''' this viewer only for counts 6 to 10.
    ''' </summary>
    Private Sub t6()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v6

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer6.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v7, drawn from 69 up to but not including 94, into WinChartViewer7.
    ''' </summary>
    Private Sub t7()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v7

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer7.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v8, drawn from 71 up to but not including 98, into WinChartViewer8.
    ''' </summary>
    Private Sub t8()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v8

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer8.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v9, drawn from 72 up to but not including 99, into WinChartViewer9. This meter is
    ''' shown only when the count is 9 or 10.
    ''' </summary>
    Private Sub t9()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v9

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer9.Image = linearMeter.makeImage()

    End Sub

    ''' <summary>
    ''' Draws v10, drawn from 71 up to but not including 99, into WinChartViewer10. This method runs
    ''' only when nudDetectorRTD equals 10, the one branch where all ten meters are drawn.
    ''' </summary>
    Private Sub t10()
        Dim linearMeter As LinearMeter

        'Chart value
        Dim v As Double = 79.89
        v = v10

        linearMeter = New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        linearMeter.setMeter(25, 30, 20, 200)
        linearMeter.setScale(0, 100, 10)
        linearMeter.addZone(0, 50, &H99FF99)
        linearMeter.addZone(50, 85, &HFFFF66)
        linearMeter.addZone(85, 100, &HFFCCCC)
        linearMeter.addPointer(v, &H80)
        linearMeter.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        linearMeter.addText(30, 260, linearMeter.formatValue(v, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer10.Image = linearMeter.makeImage()

    End Sub

End Class
