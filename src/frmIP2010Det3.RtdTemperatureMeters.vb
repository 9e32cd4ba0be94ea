' Shows RTD temperature meters and sends engineering settings to a device over Modbus through
' MDINGN. The submit handler packs combo-box indices into gIntValStruc and manual readings into
' gRealValStruc, writes each block, then writes flash. The tab handler stops streaming when the
' user leaves TabPage1 and triggers one-off reads. On TabPage4 it reads the unit flag into
' mRTdUnit and draws one meter. The RTD timer fills v1 to v10 with random values and calls t1 up
' to t10 for as many meters as the spinner asks. t1 relies on mRTdUnit having been set by the tab
' handler first.
Imports ChartDirector
Imports System.Threading
Imports System.Math
Imports System.IO.Ports
Imports ZENBEZO.LibraryMOD

Partial Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in this order: password check, numeric check, integer block write, real block write,
    ''' flash write. Each Modbus failure beeps, restores the cursor and exits, so a failed integer
    ''' write means the reals are never sent and flash is never written.
    ''' </summary>
    Private Sub btnSubmitDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click

        ' On Error Resume Next makes any failing statement below fall through to the next line, so
        ' a step that raises an error is skipped silently rather than ending the handler. The
        ' manual value boxes are checked as numbers before anything is written.
        On Error Resume Next
        ' The password gate comes before validation, so a refused password exits without a beep
        ' from this handler.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        ' All five manual boxes must pass IsNumeric. A failure exits before the cursor changes, so
        ' there is nothing to restore.
        If Not (IsNumeric(txtManualDensity.Text) AndAlso IsNumeric(txtManualTemp.Text) AndAlso IsNumeric(txtManualPressure.Text) AndAlso IsNumeric(txtManualFlow.Text) AndAlso IsNumeric(txtManualMass.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)
        Cursor = Cursors.WaitCursor

        ' Slots 0 to 10 hold the eleven selector indices that the write below sends. A combo box
        ' with no selection gives -1, and that value is stored as it is.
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

        ' Writes 11 registers starting at 2121 using Modbus function code 16, Write Multiple
        ' Registers, taking values from gIntValStruc slots 0 to 10.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)

        ' The text boxes feed the shared gRealValStruc slots; they were checked as numbers above.
        gRealValStruc.RealVal(0) = txtManualDensity.Text
        gRealValStruc.RealVal(1) = txtManualTemp.Text
        gRealValStruc.RealVal(2) = txtManualPressure.Text
        gRealValStruc.RealVal(3) = txtManualFlow.Text
        gRealValStruc.RealVal(4) = txtManualMass.Text

        ' Sends gRealValStruc slots 0 to 4 as five real values starting at 4201. This runs only
        ' after the integer block has succeeded.
        If MDINGN.ModbusWrite(4201, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Flash is written only when both block writes have succeeded. The return value of
        ' WriteFlash is not checked.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Stops the read loop flag and the data-rate timer and ticks the freeze box before disposing,
    ''' so nothing keeps polling the port for this form.
    ''' </summary>
    Private Sub btnCancelDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDet1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The If blocks are independent, not an ElseIf chain, so more than one can run for the same
    ''' tab. For example, picking TabPage3 with gCommPortOpen True calls ReadOnce at the TabPage3
    ''' block, then turns off auto refresh and calls ReadOnce again in the block below.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        ' Only TabPage1 keeps continuous reading and the data-rate timer running. Every other tab
        ' stops both.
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

        ' This covers every tab except TabPage4, including TabPage1. It runs only while the port
        ' is open.
        If TabControl2.SelectedTab IsNot TabPage4 Then


            If gCommPortOpen Then

                gRefresh = False
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                ' DoEvents lets the handlers for the unchecked auto boxes and the stopped timer
                ' run before the 50 ms pause and the fresh read.
                Application.DoEvents()
                Thread.Sleep(50)
                ReadOnce()

            End If

        End If


        ' TabPage4 shows a single meter. The unit label is set here and reused later by t1.
        If TabControl2.SelectedTab Is TabPage4 Then

            Dim m As LinearMeter
            m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
            Dim percent As Double

            ' Reads one register at 2013 with function code 3, Read Holding Registers. A value of
            ' 0 in slot 0 selects °F and any other value selects °C. A failed read exits before
            ' any meter is drawn.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then

                If gIntValStruc.IntVal(0) = 0 Then
                    mRTdUnit = "°F"
                Else
                    mRTdUnit = "°C"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(50)

            ' Reads one real value at 4007 with function code 4, Read Input Registers. On failure
            ' the handler exits and the viewer keeps its previous image.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                percent = gRealValStruc.RealVal(0)
            Else  ' errormessage sound will replace critical message
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' The meter uses a 0 to 100 scale with ticks every 10 and three colored zones: 0 to
            ' 50, 50 to 85 and 85 to 100. The same layout is repeated in t1 to t10, so a change
            ' here should be copied there.
            m.setMeter(25, 30, 20, 200)
            m.setScale(0, 100, 10)
            m.addZone(0, 50, &H99FF99)
            m.addZone(50, 85, &HFFFF66)
            m.addZone(85, 100, &HFFCCCC)
            m.addPointer(percent, &H80)
            m.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
            ' The reading is formatted by formatValue with format "2" and placed at y 260, near
            ' the bottom of the 265-pixel-high image, so it sits under the bar.
            m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
            WinChartViewer11.Image = m.makeImage()

        End If

    End Sub

    ''' <summary>
    ''' Each tick makes ten new random readings and redraws as many meters as nudDetectorRTD asks
    ''' for.
    ''' </summary>
    Private Sub chartUpdateTimerRTD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chartUpdateTimerRTD.Tick

        Application.DoEvents()

        ' NextDouble returns a value from 0 up to but not including 1, so v1 falls from 68 up to
        ' but not including 94. For example, 0.25 gives 26 × 0.25 + 68 = 74.5, which Format turns
        ' into the text "74.5".
        v1 = Format((26 * random.NextDouble) + 68, "##.##")
        v2 = Format((25 * random.NextDouble) + 69, "##.##")
        v3 = Format((27 * random.NextDouble) + 71, "##.##")
        v4 = Format((30 * random.NextDouble) + 62, "##.##")
        v5 = Format((28 * random.NextDouble) + 71, "##.##")
        v6 = Format((26 * random.NextDouble) + 68, "##.##")

        v7 = Format((25 * random.NextDouble) + 69, "##.##")
        v8 = Format((27 * random.NextDouble) + 71, "##.##")
        v9 = Format((27 * random.NextDouble) + 72, "##.##")
        v10 = Format((28 * random.NextDouble) + 71, "##.##")

        ' The spinner picks how many meters are drawn. A value outside 1 to 10 changes nothing.
        ' Values 1 to 5 hide viewers 6 to 10 first. WinChartViewer11, drawn by t1, is never
        ' hidden here.
        If nudDetectorRTD.Value >= 1 AndAlso nudDetectorRTD.Value <= 5 Then
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        End If
        ' For a count n, viewers 2 to n are made visible, t1 to tn are called in order, and
        ' viewers above n are hidden. For counts 1 to 5, viewers 6 to 10 were already hidden by
        ' the block above.
        If nudDetectorRTD.Value = 1 Then
            t1()
            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False

        ElseIf nudDetectorRTD.Value = 2 Then

            ' A viewer is made visible before its meter method assigns a new image, so a newly
            ' shown viewer gets the current reading on this tick.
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
    ''' t1 takes the pointer value from register 4007 rather than from the random set, and labels
    ''' the meter with mRTdUnit. It runs on every tick with a count of 1 or more, so each tick makes
    ''' a Modbus read. A failed read beeps and leaves WinChartViewer11 unchanged.
    ''' </summary>
    Private Sub t1()

        Dim m As LinearMeter
        Dim percent As Double = 75.35

        percent = v1

        ' This read replaces the value assigned from v1, so the drawn number is the device
        ' reading.
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
            percent = gRealValStruc.RealVal(0)
        Else  ' errormessage sound will replace critical message
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)

        m.addText(30, 5, mRTdUnit, "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)

        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)

        WinChartViewer11.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' t2 to t10 share one layout. They differ only in the v field read and the viewer drawn into,
    ''' and all use the fixed label "Temp F". A v field is converted to Double when assigned to
    ''' percent.
    ''' </summary>
    Private Sub t2()

        Dim m As LinearMeter
        Dim percent As Double = 89.86

        percent = v2

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer2.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v3 reading, from 71 up to but not including 98, into WinChartViewer3.
    ''' </summary>
    Private Sub t3()

        Dim m As LinearMeter
        Dim percent As Double = 76.68
        percent = v3

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer3.Image = m.makeImage()

    End Sub
    ''' <summary>
    ''' Draws the v4 reading, from 62 up to but not including 92, into WinChartViewer4.
    ''' </summary>
    Private Sub t4()

        Dim m As LinearMeter
        Dim percent As Double = 78.59

        percent = v4


        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer4.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v5 reading into WinChartViewer5. This is the last meter drawn when the spinner is
    ''' at 5.
    ''' </summary>
    Private Sub t5()

        Dim m As LinearMeter
        Dim percent As Double = 79.89

        percent = v5

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer5.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v6 reading into WinChartViewer6. This viewer is shown only when the count is 6 or
    ''' more.
    ''' </summary>
    Private Sub t6()

        Dim m As LinearMeter
        Dim percent As Double = 79.89
        percent = v6

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer6.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v7 reading into WinChartViewer7. It is called only for counts 7 to 10.
    ''' </summary>
    Private Sub t7()

        Dim m As LinearMeter
        Dim percent As Double = 79.89
        percent = v7

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer7.Image = m.makeImage()

    End Sub


    ''' <summary>
    ''' Draws the v8 reading into WinChartViewer8. It is called only for counts 8 to 10.
    ''' </summary>
    Private Sub t8()

        Dim m As LinearMeter
        Dim percent As Double = 79.89
        percent = v8

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer8.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v9 reading, from 72 up to but not including 99, into WinChartViewer9.
    ''' </summary>
    Private Sub t9()

        Dim m As LinearMeter
        Dim percent As Double = 79.89
        percent = v9

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer9.Image = m.makeImage()

    End Sub

    ''' <summary>
    ''' Draws the v10 reading into WinChartViewer10. It is called only when the spinner is exactly
    ''' 10.
    ''' </summary>
    Private Sub t10()

        Dim m As LinearMeter
        Dim percent As Double = 79.89
        percent = v10

        m = New LinearMeter(60, 265, Chart.silverColor(), 0, -2)
        m.setMeter(25, 30, 20, 200)
        m.setScale(0, 100, 10)
        m.addZone(0, 50, &H99FF99)
        m.addZone(50, 85, &HFFFF66)
        m.addZone(85, 100, &HFFCCCC)

        m.addPointer(percent, &H80)


        m.addText(30, 5, "Temp F", "Arial Bold", 8, &H88, Chart.TopCenter).setBackground(&H9999FF)
        m.addText(30, 260, m.formatValue(percent, "2"), "Arial", 8, &HFFFFFF, Chart.BottomCenter).setBackground(0, 0, -1)
        WinChartViewer10.Image = m.makeImage()

    End Sub


End Class
