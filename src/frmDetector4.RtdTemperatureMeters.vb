' Drives a detector form's write-back of input settings and its RTD temperature meters, moving
' values between the controls and a device through the MDINGN Modbus helpers. Writes and reads go
' through the shared buffers gIntValStruc and gRealValStruc: a write fills them before the call,
' and a read fills them so the code takes element 0 right after it returns. Changing tabs stops
' the continuous read, runs ReadOnce for most tabs and draws one meter on the RTD tab. A timer
' tick sets v1 to v10 from random numbers, then calls t1 to t10 by the detector count to redraw
' ChartDirector linear meters.
Imports ChartDirector
Imports System.Threading
Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the selected indexes of eleven combo boxes and five manual numbers to the device in
    ''' two block writes, then calls WriteFlash.
    ''' </summary>
    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        ' With On Error Resume Next, a statement that fails is skipped and the next one runs. The
        ' manual value boxes are checked as numbers before anything is written, so a non-numeric
        ' entry writes nothing.
        On Error Resume Next
        ' An engineering password check gates the write, so returning False leaves the device
        ' untouched.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' The wait cursor is set after both checks, so the early exits above never have to restore
        ' it.
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor


        ' Slots 0 to 10 are filled in this order, so the count 11 in the write below must match
        ' the highest index plus one; adding a combo box means raising both.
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
        ' A failed integer write beeps and exits before the real values are built, so a partial
        ' failure never reaches the second block or the flash step.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A short pause separates the two block writes on the link.
        Thread.Sleep(50)

        ' CSng is applied only after IsNumeric passed for every box; the five values fill
        ' RealVal(0) to RealVal(4), matching the count 5 in the next write.
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        ' Like the integer write, a failure here beeps, restores the cursor and exits before
        ' WriteFlash, so only the integer block may already have been sent.
        If MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash runs only when both block writes returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Stops the continuous read and the data timer and checks the freeze box before disposing the
    ''' form, so no tick or read runs against a disposed form.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' Leaving TabPage1 stops the continuous read, and the freeze box is checked so it stays
        ' off until the user changes it.
        If Me.TabControl2.SelectedTab IsNot Me.TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        End If
        ' Each listed tab triggers ReadOnce here; with the port open the block below calls
        ' ReadOnce again for any tab but TabPage4, so these tabs can read twice.
        If Me.TabControl2.SelectedTab Is Me.TabPage2 Then   'Tab2
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage3 Then   'Tab3
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage5 Then
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage14 Then
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage15 Then
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage16 Then
            ReadOnce()
        End If
        If Me.TabControl2.SelectedTab Is Me.TabPage17 Then
            ReadOnce()
        End If
        ' Every tab but the RTD tab, with the port open, turns off auto refresh, both auto boxes
        ' and Timer1, then lets queued messages run and waits 50 ms before the read so a pending
        ' tick does not overlap it.
        If Me.TabControl2.SelectedTab IsNot Me.TabPage4 Then
            If gCommPortOpen = True Then
                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                Application.DoEvents()
                Thread.Sleep(50)
                ReadOnce()
            End If
        End If


        ' Draws one meter for the RTD tab from two reads: a unit flag and then the temperature
        ' value.
        If Me.TabControl2.SelectedTab Is Me.TabPage4 Then     'RTD
            Dim m_SAD As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
            Dim v1 As Double
            ' A unit flag of 0 selects °F and any other value selects °C; the result is kept in
            ' mRTdUnit so t1 uses the same label later.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If
            Else
                ' A failed read beeps and exits before drawing, so WinChartViewer11 keeps its last
                ' image.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(50)
            ' This is the same read t1 makes, so the tab shows the value the timer would draw for
            ' the first meter.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                v1 = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The meter bar is drawn inside a 60 by 265 image, and its scale runs 0 to 100 with a
            ' tick every 10.
            m_SAD.setMeter(25, 30, 20, 200)
            m_SAD.setScale(0, 100, 10)

            ' Colour zones: below 50 in green, 50 to 85 in yellow, 85 to 100 in pink; a reading of
            ' 72.4 puts the pointer in the yellow band.
            m_SAD.addZone(0, 50, &H99FF99)
            m_SAD.addZone(50, 85, &HFFFF66)
            m_SAD.addZone(85, 100, &HFFCCCC)

            ' The pointer goes at the raw reading, so the meter shows the value as read with no
            ' conversion between °F and °C.
            m_SAD.addPointer(v1, &H80)

            ' The unit text is drawn at the top of the meter and the formatted value near the
            ' bottom, at y 260 inside the 265-pixel height.
            m_SAD.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
            m_SAD.addText(30, 260, m_SAD.formatValue(v1, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

            WinChartViewer11.Image = m_SAD.makeImage()

        End If
    End Sub

    ''' <summary>
    ''' On each tick v1 to v10 are refreshed, then as many meters as the detector count asks for are
    ''' drawn and the viewers past that count are hidden.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles chartUpdateTimerRTD.Tick
        ' Lets queued messages run before the Modbus read in t1 blocks the UI thread.
        Application.DoEvents()

        ' NextDouble is in [0, 1), so each value falls in a fixed band: v1 in 68 to under 94, v4
        ' in 62 to under 92, and v5 and v9 reach just under 99, all inside the 0 to 100 scale; 0.5
        ' * 26 + 68 gives 81 for v1.
        v1 = Format(random.NextDouble * 26 + 68, "##.##")
        v2 = Format(random.NextDouble * 25 + 69, "##.##")
        v3 = Format(random.NextDouble * 27 + 71, "##.##")
        v4 = Format(random.NextDouble * 30 + 62, "##.##")
        v5 = Format(random.NextDouble * 28 + 71, "##.##")
        v6 = Format(random.NextDouble * 26 + 68, "##.##")
        v7 = Format(random.NextDouble * 25 + 69, "##.##")
        v8 = Format(random.NextDouble * 27 + 71, "##.##")
        v9 = Format(random.NextDouble * 27 + 72, "##.##")
        v10 = Format(random.NextDouble * 28 + 71, "##.##")

        ' For counts 1 to 5 this hides viewers 6 to 10 once, so those branches only handle viewers
        ' 2 to 5.
        If Me.nudDetectorRTD.Value >= 1 AndAlso Me.nudDetectorRTD.Value <= 5 Then
            Me.WinChartViewer6.Visible = False
            Me.WinChartViewer7.Visible = False
            Me.WinChartViewer8.Visible = False
            Me.WinChartViewer9.Visible = False
            Me.WinChartViewer10.Visible = False
        End If
        ' Each branch shows viewers 2 through N, draws t1 to tN and hides the rest; a count
        ' outside 1 to 10 matches no branch and leaves every viewer as it was.
        If Me.nudDetectorRTD.Value = 1 Then
            t1()
            Me.WinChartViewer2.Visible = False
            Me.WinChartViewer3.Visible = False
            Me.WinChartViewer4.Visible = False
            Me.WinChartViewer5.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 2 Then
            Me.WinChartViewer2.Visible = True
            t1()
            t2()
            Me.WinChartViewer3.Visible = False
            Me.WinChartViewer4.Visible = False
            Me.WinChartViewer5.Visible = False

        ElseIf Me.nudDetectorRTD.Value = 3 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            t1()
            t2()
            t3()
            Me.WinChartViewer4.Visible = False
            Me.WinChartViewer5.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 4 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            t1()
            t2()
            t3()
            t4()
            Me.WinChartViewer5.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 5 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
        ElseIf Me.nudDetectorRTD.Value = 6 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            Me.WinChartViewer6.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            Me.WinChartViewer7.Visible = False
            Me.WinChartViewer8.Visible = False
            Me.WinChartViewer9.Visible = False
            Me.WinChartViewer10.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 7 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            Me.WinChartViewer6.Visible = True
            Me.WinChartViewer7.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            Me.WinChartViewer8.Visible = False
            Me.WinChartViewer9.Visible = False
            Me.WinChartViewer10.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 8 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            Me.WinChartViewer6.Visible = True
            Me.WinChartViewer7.Visible = True
            Me.WinChartViewer8.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            t8()
            Me.WinChartViewer9.Visible = False
            Me.WinChartViewer10.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 9 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            Me.WinChartViewer6.Visible = True
            Me.WinChartViewer7.Visible = True
            Me.WinChartViewer8.Visible = True
            Me.WinChartViewer9.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()
            t6()
            t7()
            t8()
            t9()
            Me.WinChartViewer10.Visible = False
        ElseIf Me.nudDetectorRTD.Value = 10 Then
            Me.WinChartViewer2.Visible = True
            Me.WinChartViewer3.Visible = True
            Me.WinChartViewer4.Visible = True
            Me.WinChartViewer5.Visible = True
            Me.WinChartViewer6.Visible = True
            Me.WinChartViewer7.Visible = True
            Me.WinChartViewer8.Visible = True
            Me.WinChartViewer9.Visible = True
            Me.WinChartViewer10.Visible = True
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
    ''' Draws the first meter into WinChartViewer11, which this timer never hides, so it shows for
    ''' every count from 1 to 10.
    ''' </summary>
    Private Sub t1()
        ' The starting value is replaced at once by the field and then by the device reading, so
        ' the random v1 shows only if that assignment stands.
        Dim v1 As Double = 75.35
        v1 = Me.v1
        ' On a failed read this beeps and exits without drawing, leaving the previous image in
        ' WinChartViewer11.
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
            v1 = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The meter layout matches the RTD tab's, so the two views of the first reading look the
        ' same.
        Dim m_Temperature As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)

        m_Temperature.setMeter(25, 30, 20, 200)
        m_Temperature.setScale(0, 100, 10)
        m_Temperature.addZone(0, 50, &H99FF99)
        m_Temperature.addZone(50, 85, &HFFFF66)
        m_Temperature.addZone(85, 100, &HFFCCCC)
        m_Temperature.addPointer(v1, &H80)

        ' Uses mRTdUnit, set only when the RTD tab read its unit flag, so the label stays as it
        ' was until that tab has been opened.
        m_Temperature.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_Temperature.addText(30, 260, m_Temperature.formatValue(v1, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer11.Image = m_Temperature.makeImage()
    End Sub

    ''' <summary>
    ''' Draws meter 2 from Me.v2, the random value from the latest tick, with no device read.
    ''' </summary>
    Private Sub t2()
        ' The literal start value is overwritten by the field on the next line, so it never
        ' reaches the meter.
        Dim v2 As Double = 89.86
        v2 = Me.v2
        Dim m_Temperature2 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_Temperature2.setMeter(25, 30, 20, 200)
        m_Temperature2.setScale(0, 100, 10)
        m_Temperature2.addZone(0, 50, &H99FF99)
        m_Temperature2.addZone(50, 85, &HFFFF66)
        m_Temperature2.addZone(85, 100, &HFFCCCC)
        m_Temperature2.addPointer(v2, &H80)
        ' The label is fixed text, not mRTdUnit, so it does not follow the unit read on the RTD
        ' tab.
        m_Temperature2.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_Temperature2.addText(30, 260, m_Temperature2.formatValue(v2, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer2.Image = m_Temperature2.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 3 follows the same pattern from Me.v3 into WinChartViewer3; v3 lies in 71 to under 98.
    ''' </summary>
    Private Sub t3()
        Dim v3 As Double = 76.68
        v3 = Me.v3
        Dim m_Temperature3 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_Temperature3.setMeter(25, 30, 20, 200)
        m_Temperature3.setScale(0, 100, 10)
        m_Temperature3.addZone(0, 50, &H99FF99)
        m_Temperature3.addZone(50, 85, &HFFFF66)
        m_Temperature3.addZone(85, 100, &HFFCCCC)
        m_Temperature3.addPointer(v3, &H80)
        m_Temperature3.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_Temperature3.addText(30, 260, m_Temperature3.formatValue(v3, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer3.Image = m_Temperature3.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 4 draws Me.v4 into WinChartViewer4; its band of 62 to under 92 is the widest of the
    ''' ten.
    ''' </summary>
    Private Sub t4()
        Dim v4 As Double = 78.59
        v4 = Me.v4
        Dim m_temperature4 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature4.setMeter(25, 30, 20, 200)
        m_temperature4.setScale(0, 100, 10)
        m_temperature4.addZone(0, 50, &H99FF99)
        m_temperature4.addZone(50, 85, &HFFFF66)
        m_temperature4.addZone(85, 100, &HFFCCCC)
        m_temperature4.addPointer(v4, &H80)
        m_temperature4.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature4.addText(30, 260, m_temperature4.formatValue(v4, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer4.Image = m_temperature4.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 5 draws Me.v5 into WinChartViewer5; its band of 71 to under 99 reaches the pink zone
    ''' above 85.
    ''' </summary>
    Private Sub t5()
        Dim v5 As Double = 79.89
        v5 = Me.v5
        Dim m_temperature5 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature5.setMeter(25, 30, 20, 200)
        m_temperature5.setScale(0, 100, 10)
        m_temperature5.addZone(0, 50, &H99FF99)
        m_temperature5.addZone(50, 85, &HFFFF66)
        m_temperature5.addZone(85, 100, &HFFCCCC)
        m_temperature5.addPointer(v5, &H80)
        m_temperature5.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature5.addText(30, 260, m_temperature5.formatValue(v5, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer5.Image = m_temperature5.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 6 draws Me.v6 into WinChartViewer6, which is visible only for counts 6 to 10.
    ''' </summary>
    Private Sub t6()
        Dim v6 As Double = 79.89
        v6 = Me.v6
        Dim m_temperature6 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature6.setMeter(25, 30, 20, 200)
        m_temperature6.setScale(0, 100, 10)
        m_temperature6.addZone(0, 50, &H99FF99)
        m_temperature6.addZone(50, 85, &HFFFF66)
        m_temperature6.addZone(85, 100, &HFFCCCC)
        m_temperature6.addPointer(v6, &H80)
        m_temperature6.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature6.addText(30, 260, m_temperature6.formatValue(v6, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer6.Image = m_temperature6.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 7 draws Me.v7 into WinChartViewer7, drawn for counts 7 to 10.
    ''' </summary>
    Private Sub t7()
        Dim v7 As Double = 79.89
        v7 = Me.v7
        Dim m_temperature7 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature7.setMeter(25, 30, 20, 200)
        m_temperature7.setScale(0, 100, 10)
        m_temperature7.addZone(0, 50, &H99FF99)
        m_temperature7.addZone(50, 85, &HFFFF66)
        m_temperature7.addZone(85, 100, &HFFCCCC)
        m_temperature7.addPointer(v7, &H80)
        m_temperature7.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature7.addText(30, 260, m_temperature7.formatValue(v7, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer7.Image = m_temperature7.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 8 draws Me.v8 into WinChartViewer8, drawn for counts 8 to 10.
    ''' </summary>
    Private Sub t8()
        Dim v8 As Double = 79.89
        v8 = Me.v8
        Dim m_temperature8 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature8.setMeter(25, 30, 20, 200)
        m_temperature8.setScale(0, 100, 10)
        m_temperature8.addZone(0, 50, &H99FF99)
        m_temperature8.addZone(50, 85, &HFFFF66)
        m_temperature8.addZone(85, 100, &HFFCCCC)
        m_temperature8.addPointer(v8, &H80)
        m_temperature8.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature8.addText(30, 260, m_temperature8.formatValue(v8, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)

        WinChartViewer8.Image = m_temperature8.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 9 draws Me.v9 into WinChartViewer9; its band starts at 72, the highest lower bound of
    ''' the ten.
    ''' </summary>
    Private Sub t9()
        Dim v9 As Double = 79.89
        v9 = Me.v9
        Dim m_temperature9 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature9.setMeter(25, 30, 20, 200)
        m_temperature9.setScale(0, 100, 10)
        m_temperature9.addZone(0, 50, &H99FF99)
        m_temperature9.addZone(50, 85, &HFFFF66)
        m_temperature9.addZone(85, 100, &HFFCCCC)
        m_temperature9.addPointer(v9, &H80)
        m_temperature9.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature9.addText(30, 260, m_temperature9.formatValue(v9, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer9.Image = m_temperature9.makeImage()
    End Sub

    ''' <summary>
    ''' Meter 10 draws Me.v10 into WinChartViewer10, drawn only when the count is exactly 10.
    ''' </summary>
    Private Sub t10()
        Dim v10 As Double = 79.89
        v10 = Me.v10
        Dim m_temperature10 As LinearMeter = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m_temperature10.setMeter(25, 30, 20, 200)
        m_temperature10.setScale(0, 100, 10)
        m_temperature10.addZone(0, 50, &H99FF99)
        m_temperature10.addZone(50, 85, &HFFFF66)
        m_temperature10.addZone(85, 100, &HFFCCCC)
        m_temperature10.addPointer(v10, &H80)
        m_temperature10.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, 8).setBackground(&H9999FF)
        m_temperature10.addText(30, 260, m_temperature10.formatValue(v10, "2"), "Arial", 8, &HFFFFFF, 2).setBackground(0, 0, -1)
        WinChartViewer10.Image = m_temperature10.makeImage()
    End Sub
End Class
