' Handles the detail form's submit and cancel buttons and its tab changes, and draws RTD
' temperature bar meters as ChartDirector LinearMeter images. Submitting fills the shared
' gIntValStruc and gRealValStruc buffers from the combo boxes and text boxes, hands each buffer to
' MDINGN.ModbusWrite, then calls WriteFlash. Reads go the other way: MDINGN.ModbusRead leaves its
' result in slot 0 of the same buffers. Changing tabs clears the continuous-read flag, stops
' timers and calls ReadOnce, while TabPage4 reads a temperature unit and value and draws one
' meter. A timer tick fills v1 to v10 and uses nudDetectorRTD to decide how many meter viewers to
' show and which of t1 to t10 to run.
Imports ChartDirector
Imports System.Threading
Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

#Region "IP2010 Det ----------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Writes the eleven selection indexes first and the five manual numbers second, as two
    ''' separate writes, and only then calls WriteFlash. A failed write beeps, restores the cursor
    ''' and stops, so when the first write fails nothing later is sent.
    ''' </summary>
    Private Sub btnSubmitDet1_Click(sender As Object, e As EventArgs) Handles btnSubmitDet1.Click
        ' Any runtime error skips only the failing statement. The manual value boxes are checked
        ' as numbers before anything is written, so an empty or non-numeric box writes nothing.
        On Error Resume Next
        ' A failed engineering password check returns before the cursor is changed, so there is
        ' nothing to restore on this path.
        If Not MDINGN.CheckEngPassword Then
            Return
        End If
        ' One bad box aborts the whole submit, including the combo-box indexes, which need no
        ' check of their own. Passing IsNumeric here is also what lets the CSng conversions
        ' further down succeed.
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Selected indexes go into IntVal slots 0 to 10 in this fixed order, and a combo box with
        ' no selection contributes -1. The 11 in the write below equals the number of slots
        ' filled, so adding or removing a combo box means changing both.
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

        ' ModbusWrite takes no value argument, so it sends whatever the shared gIntValStruc holds;
        ' the slots must be filled before this call.
        If Not MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        Threading.Thread.Sleep(50)

        ' Slots 0 to 4 hold density, temperature, pressure, flow and mass in that order, matching
        ' the 5 passed to the next write.
        gRealValStruc.RealVal(0) = CSng(txtManualDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtManualTemp.Text)
        gRealValStruc.RealVal(2) = CSng(txtManualPressure.Text)
        gRealValStruc.RealVal(3) = CSng(txtManualFlow.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualMass.Text)

        ' The second write sends the shared real buffer with gRealtype instead of gInttype and
        ' uses the same byte-swap setting. If it fails, the indexes from the first write have
        ' already been sent.
        If Not MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Reached only after both writes returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub 'btnSubmitDet1_Click

    ''' <summary>
    ''' Closes the form. It clears gReadContinue, disables dataRateTimer and checks freezePB before
    ''' Dispose, so the timer raises no further ticks against released controls.
    ''' </summary>
    Private Sub btnCancelDet1_Click(sender As Object, e As EventArgs) Handles btnCancelDet1.Click

        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True

        Me.Dispose()

    End Sub 'btnCancelDet1_Click

    ''' <summary>
    ''' Runs on every tab change, in this order: stop continuous reading when leaving TabPage1,
    ''' ReadOnce for pages 2, 3, 5 and 14 to 17, a stop-and-read for every page but TabPage4 while
    ''' the port is open, and finally the meter draw for TabPage4. With the port open, pages 2, 3, 5
    ''' and 14 to 17 therefore call ReadOnce twice.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged

        ' Any page other than TabPage1 stops continuous reading. Coming back to TabPage1 does not
        ' restart it here.
        If TabControl2.SelectedTab IsNot TabPage1 Then
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True

        End If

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

        ' For every page except TabPage4, and only while gCommPortOpen is set, auto refresh is
        ' turned off through gRefresh, both auto check boxes and Timer1 before the single read.
        If TabControl2.SelectedTab IsNot TabPage4 Then
            If gCommPortOpen Then
                gRefresh = False
                chkAuto1.Checked = False
                Me.chkAuto2.Checked = False
                Timer1.Enabled = False

                ' Pending window messages are processed and a 50 ms pause follows, so the stopped
                ' timer and check boxes take effect before ReadOnce uses the port.
                Application.DoEvents()
                Threading.Thread.Sleep(50)

                ReadOnce()
            End If
        End If


        ' TabPage4 draws one meter into WinChartViewer11 from two reads: the unit register and the
        ' temperature value. If either read fails it beeps and returns, and the viewer keeps its
        ' previous image.
        If TabControl2.SelectedTab Is TabPage4 Then
            Dim tRTd As Double
            ' The image is 60 pixels wide and 265 high. The bar set by setMeter starts at (25, 30)
            ' and is 20 wide and 200 tall. It sits between the unit label near the top and the
            ' value label near the bottom, and both labels are centred on x = 30.
            Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

            ' The unit comes back in IntVal(0): 0 gives °F and any other value gives °C. mRTdUnit
            ' keeps that text, and t1 reuses it for its label.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If

            Threading.Thread.Sleep(50)
            ' The value is drawn as read. Nothing converts between °F and °C; only the label
            ' changes.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
                tRTd = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If


            mLMeterRTD.setMeter(25, 30, 20, 200)

            'Format the axis and labels.
            mLMeterRTD.setScale(0, 100, 10)

            'Add color zones to the axis
            mLMeterRTD.addZone(0, 50, &H99FF99)
            ' The zones split the 0 to 100 scale at 50 and 85. For example, a reading of 72 lies
            ' in the middle zone and 90 in the top one.
            mLMeterRTD.addZone(50, 85, &HFFFF66)
            mLMeterRTD.addZone(85, 100, &HFFCCCC)

            'Add a pointer to the axis
            mLMeterRTD.addPointer(tRTd, &H80)

            'Add a text box to display the pointer value
            mLMeterRTD.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
            ' The bottom label shows the same number the pointer marks, formatted through the
            ' meter's own formatValue.
            mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
            ' The meter object is rebuilt on each selection of TabPage4, and makeImage replaces
            ' the viewer's image with it.
            WinChartViewer11.Image = mLMeterRTD.makeImage()

        End If
    End Sub

    ''' <summary>
    ''' On each tick, fills v1 to v10, then makes viewers 2 to N visible for N = nudDetectorRTD and
    ''' draws through t1 to tN. Viewers above N are hidden.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(sender As Object, e As EventArgs) Handles chartUpdateTimerRTD.Tick
        ' Pending window messages are processed before this tick's reads and drawing begin.
        Application.DoEvents()
        ' Each value is a * NextDouble + b, so it lies from b up to but not including a + b.
        ' Format with ##.## rounds it to at most two decimals before CDbl turns it back into a
        ' Double. For example, NextDouble = 0.25 gives 26 * 0.25 + 68 = 74.5. Several ranges reach
        ' the top zone; v9 spans 72 to 99.
        v1 = CDbl(Format((26 * random.NextDouble) + 68, "##.##"))
        v2 = CDbl(Format((25 * random.NextDouble) + 69, "##.##"))
        v3 = CDbl(Format((27 * random.NextDouble) + 71, "##.##"))
        v4 = CDbl(Format((30 * random.NextDouble) + 62, "##.##"))
        v5 = CDbl(Format((28 * random.NextDouble) + 71, "##.##"))
        v6 = CDbl(Format((26 * random.NextDouble) + 68, "##.##"))
        v7 = CDbl(Format((25 * random.NextDouble) + 69, "##.##"))
        v8 = CDbl(Format((27 * random.NextDouble) + 71, "##.##"))
        v9 = CDbl(Format((27 * random.NextDouble) + 72, "##.##"))
        v10 = CDbl(Format((28 * random.NextDouble) + 71, "##.##"))

        ' Only values 1 to 10 match a branch; any other value draws nothing on this tick. Each
        ' branch returns, so at most one of them runs. Values 1 to 5 hide viewers 6 to 10 first.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' With one detector only t1 draws, into WinChartViewer11, and viewers 2 to 5 are hidden.
        ' Viewers 6 to 10 were already hidden by the block above.
        If nudDetectorRTD.Value = 1 Then
            t1()
            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
            Return
        End If

        ' Values 2 to 5 follow one pattern: show viewers 2 to N, draw t1 to tN, then hide viewers
        ' N+1 to 5.
        If nudDetectorRTD.Value = 2 Then
            WinChartViewer2.Visible = True
            t1()
            t2()

            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
            Return
        End If

        If nudDetectorRTD.Value = 3 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            t1()
            t2()
            t3()

            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
            Return
        End If

        If nudDetectorRTD.Value = 4 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            t1()
            t2()
            t3()
            t4()

            WinChartViewer5.Visible = False
            Return
        End If

        If nudDetectorRTD.Value = 5 Then
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            t1()
            t2()
            t3()
            t4()
            t5()

            Return
        End If

        ' Values 6 to 9 hide viewers N+1 to 10 themselves, because the shared hiding block above
        ' covers only values 1 to 5.
        If nudDetectorRTD.Value = 6 Then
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
            Return
        End If

        If nudDetectorRTD.Value = 7 Then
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
            Return
        End If

        If nudDetectorRTD.Value = 8 Then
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
            Return
        End If

        If nudDetectorRTD.Value = 9 Then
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

            Return
        End If

        ' Ten shows viewers 2 to 10, runs all ten draw routines and hides nothing.
        If nudDetectorRTD.Value = 10 Then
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
            Return
        End If
    End Sub

    ''' <summary>
    ''' Draws the first meter into WinChartViewer11 from a fresh read of register 4007 and labels it
    ''' with mRTdUnit. A failed read beeps, resets the cursor and returns without drawing. Because
    ''' t1 is a Sub, the tick still continues with t2 and the later routines, and a failed read
    ''' beeps again on every tick.
    ''' </summary>
    Private Sub t1()
        Dim tRTd As Double = 75.35
        tRTd = v1
        ' On success, tRTd takes RealVal(0) from the shared real buffer, the same slot the
        ' TabPage4 branch reads.
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
            tRTd = gRealValStruc.RealVal(0)
        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        ' Layout, scale and zones match the TabPage4 meter, so both draws into WinChartViewer11
        ' differ only in the value shown.
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)
        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer11.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Draws v2 from the latest tick into WinChartViewer2 with no Modbus read. The top label is the
    ''' fixed text Temp F, whatever mRTdUnit holds. Between t2 and t10 only the value and the viewer
    ''' differ, so changing the meter's look means editing each copy, plus t1 and the TabPage4
    ''' branch.
    ''' </summary>
    Private Sub t2()
        Dim tRTd As Double = 89.86
        tRTd = v2
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer2.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v3 and WinChartViewer3; it runs only when nudDetectorRTD is 3 or
    ''' more.
    ''' </summary>
    Private Sub t3()
        Dim tRTd As Double = 76.68

        tRTd = v3
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer3.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v4, whose range of 62 to 92 can cross both zone borders at 85.
    ''' </summary>
    Private Sub t4()
        Dim tRTd As Double = 78.59
        tRTd = v4
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer4.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v5 and WinChartViewer5, the last viewer covered by the shared
    ''' hiding block for values 1 to 5.
    ''' </summary>
    Private Sub t5()
        Dim tRTd As Double = 79.89
        tRTd = v5
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer5.Image = mLMeterRTD.makeImage()
    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v6 and WinChartViewer6; it runs only when nudDetectorRTD is 6 or
    ''' more.
    ''' </summary>
    Private Sub t6()
        Dim tRTd As Double = 79.89
        tRTd = v6
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)

        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer6.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v7 and WinChartViewer7.
    ''' </summary>
    Private Sub t7()
        Dim tRTd As Double = 79.89
        tRTd = v7
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)
        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer7.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v8 and WinChartViewer8.
    ''' </summary>
    Private Sub t8()
        Dim tRTd As Double = 79.89
        tRTd = v8
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)
        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer8.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Same drawing as t2, using v9, whose range of 72 to 99 reaches furthest into the top zone.
    ''' </summary>
    Private Sub t9()
        Dim tRTd As Double = 79.89
        tRTd = v9
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)
        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer9.Image = mLMeterRTD.makeImage()

    End Sub
    ''' <summary>
    ''' Last copy of the drawing: v10 into WinChartViewer10, reached only when nudDetectorRTD is 10.
    ''' </summary>
    Private Sub t10()
        Dim tRTd As Double = 79.89
        tRTd = v10
        Dim mLMeterRTD As New LinearMeter(60, 265, Chart.silverColor, 0, -2)
        mLMeterRTD.setMeter(25, 30, 20, 200)

        'Format the axis and labels.
        mLMeterRTD.setScale(0, 100, 10)

        'Add color zones to the axis
        mLMeterRTD.addZone(0, 50, &H99FF99)
        mLMeterRTD.addZone(50, 85, &HFFFF66)
        mLMeterRTD.addZone(85, 100, &HFFCCCC)

        'Add a pointer to the axis
        mLMeterRTD.addPointer(tRTd, &H80)

        'Add a text box to display the pointer value
        mLMeterRTD.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        mLMeterRTD.addText(30, 260, mLMeterRTD.formatValue(tRTd, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer10.Image = mLMeterRTD.makeImage()

    End Sub


#End Region

End Class
