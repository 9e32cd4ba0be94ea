' Reads calibration-point and totalizer settings from the connected device over Modbus into this
' form's controls, and writes the totalizer settings back. Every transfer goes through
' MDINGN.ModbusRead or MDINGN.ModbusWrite, which exchange data through the shared
' gRealValStruc.RealVal and gIntValStruc.IntVal arrays. After each read the code copies the array
' into controls before the next call can overwrite it; before each write it fills the array first.
' A failed transfer beeps and resets the cursor, and every such failure except the last read in
' ReadPointAll also exits the routine, so fields after that point keep their old values. Short
' sleeps separate the Modbus calls.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Imports ChartDirector
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The calibration method picks one of two paths. "Polynomial" loads the two-point
    ''' coefficients, the last standard count and the last standardization date/time. Any other
    ''' method loads up to ten calibration points, enabling one panel per configured point, and for
    ''' LEVEL applications also loads units and span limits.
    ''' </summary>
    Private Sub ReadPointAll()
        ' With this in force, a runtime error on any statement, such as a failed conversion or a
        ' value too big for its target, skips that statement and carries on with the next.
        On Error Resume Next
        Dim Decimalpoint As Byte

        If cbxCALMethod.Text = "Polynomial" Then
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text
            txtLastSTDCountCAL.Text = txtLastSTDCount.Text
            'read out coeeficient
            If MDINGN.ModbusRead(4281, 7, 3) = True Then
                'Write real type value
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                ' The seven reals are in register order: indices 0-2 are density, standard ratio
                ' and count for point 1, 3-5 the same for point 2, and 6 the slope.
                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                txtCountP1.Text = gRealValStruc.RealVal(2)
                txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                txtCountP2.Text = gRealValStruc.RealVal(5)
                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                ' Every failure branch beeps, restores the cursor and exits, so later reads in the
                ' sequence are not attempted.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' A 10 ms pause comes before each following Modbus request in this routine.
            System.Threading.Thread.Sleep(10)
            ' This count replaces the value copied from txtLastSTDCount at the start.
            If MDINGN.ModbusRead(4457, 1, 3) = True Then
                txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            'read TimeFormat
            gtempApp = gApp
            gApp = 1
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then
                ' This value chooses the date order below. If the register value does not fit a
                ' Byte, the assignment fails and is skipped, leaving Decimalpoint at 0.
                Decimalpoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
            gApp = gtempApp
            ' Lets the form process pending UI messages between the blocking reads.
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
            ' The six integers are three date parts at indices 0-2, then hour, minute and second
            ' at 3-5.
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then
                ' Example: with IntVal 0..2 = 5, 12, 24, case 0 gives "12/05/24", case 1 gives
                ' "05/12/24" and case 2 gives "24/12/05". Any other value leaves txtLastSTDDT
                ' unchanged, but the time is still appended to it below.
                Select Case Decimalpoint
                    Case 0
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(0), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(2), "00")

                    Case 1
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(1), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(2), "00")

                    Case 2
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(1), "00") & "/" & _
                                            Format(gIntValStruc.IntVal(0), "00")
                End Select
                'CALIBRATION DATE & TIME
                txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & _
                                       Format(gIntValStruc.IntVal(3), "00") & ":" & _
                                       Format(gIntValStruc.IntVal(4), "00") & ":" & _
                                       Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            System.Threading.Thread.Sleep(10)
            ' All ten panels are disabled first, so that after the Select below only panels 1 to
            ' gCALPoint are enabled.
            panB1.Enabled = False
            panB2.Enabled = False
            panB3.Enabled = False
            panB4.Enabled = False
            panB5.Enabled = False
            panB6.Enabled = False
            panB7.Enabled = False
            panB8.Enabled = False
            panB9.Enabled = False
            panB10.Enabled = False

            ' gApp is 1-based here, so gApplication is indexed with gApp - 1.
            If gApplication(gApp - 1) = LEVEL Then
                panSpan.Visible = True
                System.Threading.Thread.Sleep(10)
                ' The point count is read here and read again after this block for every
                ' application, so gCALPoint ends up holding the second read.
                If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) = True Then
                    gCALPoint = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) = True Then
                    ' A register value of 255 selects the last unit, indexed by cbxLevelUnit's
                    ' item count minus one. Any other value indexes gLevelUnit directly.
                    If gIntValStruc.IntVal(0) = 255 Then
                        lblUnitM1.Text = gLevelUnit((cbxLevelUnit.Items.Count) - 1)
                        lblCALUnit.Text = gLevelUnit((cbxLevelUnit.Items.Count) - 1)
                        lblSTDUnit.Text = gLevelUnit((cbxLevelUnit.Items.Count) - 1)
                    Else
                        lblUnitM1.Text = gLevelUnit(gIntValStruc.IntVal(0))
                        lblCALUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                        lblSTDUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(10)
                ' In this branch a single real at 4281 is shown as the minimum span, and the one
                ' at 4287 as the maximum.
                If MDINGN.ModbusRead(4281, 1, 3) = True Then
                    txtMinSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(4287, 1, 3) = True Then
                    txtMaxSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

            Else
                panSpan.Visible = False
                ' Non-level applications hide the span panel and use a fixed density unit label.
                lblUnitM1.Text = "g/cc"
            End If

            'Read Calibration Point
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) = True Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' A count of N enables panB1 to panBN. For example, gCALPoint = 3 gives Case 2, which
            ' enables panels 1-3. A count of 0 or above 10 matches no case, so every panel stays
            ' disabled.
            Select Case gCALPoint - 1
                Case 0
                    panB1.Enabled = True
                Case 1
                    panB1.Enabled = True
                    panB2.Enabled = True
                Case 2
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                Case 3
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                Case 4
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                Case 5
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                Case 6
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                Case 7
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                Case 8
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                    panB9.Enabled = True
                Case 9
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                    panB9.Enabled = True
                    panB10.Enabled = True
            End Select

            'read out coeeficient
            'Point 1-10 and Ratio 1-10
            System.Threading.Thread.Sleep(10)
            ' The 20 reals alternate point value and standard ratio, so point k uses indices 2k-2
            ' and 2k-1. Point 4, for example, uses 6 and 7.
            If MDINGN.ModbusRead(4295, 20, 3) = True Then
                ' All ten points are filled whatever gCALPoint is; disabled panels still show
                ' their values.
                txtCALB1.Text = gRealValStruc.RealVal(0)
                txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
                txtCALB2.Text = gRealValStruc.RealVal(2)
                txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
                txtCALB3.Text = gRealValStruc.RealVal(4)
                txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
                txtCALB4.Text = gRealValStruc.RealVal(6)
                txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)

                txtCALB5.Text = gRealValStruc.RealVal(8)
                txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
                txtCALB6.Text = gRealValStruc.RealVal(10)
                txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)
                txtCALB7.Text = gRealValStruc.RealVal(12)
                txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)
                txtCALB8.Text = gRealValStruc.RealVal(14)
                txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)

                txtCALB9.Text = gRealValStruc.RealVal(16)
                txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)
                txtCALB10.Text = gRealValStruc.RealVal(18)
                txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Count k sits at index k-1 of the ten reals read from 4471.
            If MDINGN.ModbusRead(4471, 10, 3) = True Then
                txtCountB1.Text = gRealValStruc.RealVal(0)
                txtCountB2.Text = gRealValStruc.RealVal(1)
                txtCountB3.Text = gRealValStruc.RealVal(2)
                txtCountB4.Text = gRealValStruc.RealVal(3)
                txtCountB5.Text = gRealValStruc.RealVal(4)

                txtCountB6.Text = gRealValStruc.RealVal(5)
                txtCountB7.Text = gRealValStruc.RealVal(6)
                txtCountB8.Text = gRealValStruc.RealVal(7)
                txtCountB9.Text = gRealValStruc.RealVal(8)
                txtCountB10.Text = gRealValStruc.RealVal(9)
            Else
                ' This is the last read, so falling through to the end has the same effect as
                ' exiting.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Re-reads the whole calibration-point view from the device.
    ''' </summary>
    Private Sub btnRefreshB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshB1.Click
        ReadPointAll()
    End Sub
    ''' <summary>
    ''' Re-reads the totalizer configuration and values from the device.
    ''' </summary>
    Private Sub btnRefreshTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTotal.Click
        RefreshTotal()
    End Sub
    ''' <summary>
    ''' Reads three blocks in order: 13 integers of source, output and power-up selections from
    ''' 2221, four current totals from 4091, and eight threshold and unit-per-pulse reals from 4341.
    ''' It then sets each total's engineering unit from its source. The submit button is enabled
    ''' only if all three reads succeed.
    ''' </summary>
    Private Sub RefreshTotal()
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        'Total Source
        If MDINGN.ModbusRead(2221, 13, 3, gInttype, gSwapByte) = True Then

            ' Setting SelectedIndex out of range raises an error that is skipped, so that combo
            ' box keeps its previous selection.
            cbxTotalSource1.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTotalOutput1.SelectedIndex = gIntValStruc.IntVal(1)

            cbxTotalSource2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxTotalOutput2.SelectedIndex = gIntValStruc.IntVal(3)


            cbxTotalSource3.SelectedIndex = gIntValStruc.IntVal(4)
            cbxTotalOutput3.SelectedIndex = gIntValStruc.IntVal(5)

            cbxTotalSource4.SelectedIndex = gIntValStruc.IntVal(6)
            cbxTotalOutput4.SelectedIndex = gIntValStruc.IntVal(7)

            ' Indices 9-12 correspond to registers 2230-2233, which btnSubmitTotal writes back
            ' from cbxTotal1-4. cbxAllTotals, at index 8, is only read here.
            cbxAllTotals.SelectedIndex = gIntValStruc.IntVal(8)
            cbxTotal1.SelectedIndex = gIntValStruc.IntVal(9)
            cbxTotal2.SelectedIndex = gIntValStruc.IntVal(10)
            cbxTotal3.SelectedIndex = gIntValStruc.IntVal(11)
            cbxTotal4.SelectedIndex = gIntValStruc.IntVal(12)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Unlike the other reads, this one uses Modbus function code 4 (read input registers).
        ' Each total is shown to one decimal, so 123.456 appears as "123.5".
        If MDINGN.ModbusRead(4091, 4, 4, gRealtype, gSwapByte) Then
            txtTotalValue1.Text = Format(gRealValStruc.RealVal(0), "0.0")
            txtTotalValue2.Text = Format(gRealValStruc.RealVal(1), "0.0")
            txtTotalValue3.Text = Format(gRealValStruc.RealVal(2), "0.0")
            txtTotalValue4.Text = Format(gRealValStruc.RealVal(3), "0.0")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        'Total Threshold Limit and unit per pulse
        If MDINGN.ModbusRead(4341, 8, 3, gRealtype, gSwapByte) Then
            ' These values are shown unformatted. Indices 0-3 are the four threshold limits and
            ' 4-7 the four units per pulse, the same layout btnSubmitTotal writes back to 4341.
            txtThresholdLimit1.Text = gRealValStruc.RealVal(0)
            txtThresholdLimit2.Text = gRealValStruc.RealVal(1)
            txtThresholdLimit3.Text = gRealValStruc.RealVal(2)
            txtThresholdLimit4.Text = gRealValStruc.RealVal(3)
            txtUnitPPulse1.Text = gRealValStruc.RealVal(4)
            txtUnitPPulse2.Text = gRealValStruc.RealVal(5)
            txtUnitPPulse3.Text = gRealValStruc.RealVal(6)
            txtUnitPPulse4.Text = gRealValStruc.RealVal(7)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Source index 0 shows "N/A", and indices 1-4 take element 2 of gM1Unit1 to gM4Unit1. Any
        ' other index, including -1, leaves the EU text unchanged. The same mapping repeats for
        ' totals 2-4.
        Select Case cbxTotalSource1.SelectedIndex
            Case 0
                txtEU1.Text = "N/A"
            Case 1
                txtEU1.Text = gM1Unit1(2)
            Case 2
                txtEU1.Text = gM2Unit1(2)
            Case 3
                txtEU1.Text = gM3Unit1(2)
            Case 4
                txtEU1.Text = gM4Unit1(2)
        End Select
        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(2)
            Case 2
                txtEU2.Text = gM2Unit1(2)
            Case 3
                txtEU2.Text = gM3Unit1(2)
            Case 4
                txtEU2.Text = gM4Unit1(2)
        End Select
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(2)
            Case 2
                txtEU3.Text = gM2Unit1(2)
            Case 3
                txtEU3.Text = gM3Unit1(2)
            Case 4
                txtEU3.Text = gM4Unit1(2)
        End Select
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(2)
            Case 2
                txtEU4.Text = gM2Unit1(2)
            Case 3
                txtEU4.Text = gM3Unit1(2)
            Case 4
                txtEU4.Text = gM4Unit1(2)
        End Select
        Cursor = Cursors.Default
        ' The submit button is enabled only after a refresh in which every read succeeded.
        btnSubmitTotal.Enabled = True
    End Sub
    ''' <summary>
    ''' After the engineering password check and the numeric checks, this writes source/output pairs
    ''' to 2221, power-up selections to 2230 and reals to 4341, then calls WriteFlash. A failed
    ''' write stops the sequence before later writes and before the flash save, but writes already
    ''' sent stay applied on the device.
    ''' </summary>
    Private Sub btnSubmitTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTotal.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        ' All eight numeric fields are checked before anything is sent, so one bad entry aborts
        ' with no writes.
        If Not (IsNumeric(txtThresholdLimit1.Text) AndAlso IsNumeric(txtThresholdLimit2.Text) AndAlso _
                IsNumeric(txtThresholdLimit3.Text) AndAlso IsNumeric(txtThresholdLimit4.Text) AndAlso _
                IsNumeric(txtUnitPPulse1.Text) AndAlso IsNumeric(txtUnitPPulse2.Text) AndAlso _
                IsNumeric(txtUnitPPulse3.Text) AndAlso IsNumeric(txtUnitPPulse4.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        'Sleep 100 ms
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Only the first eight shared integers are filled, matching the count of 8 in the write
        ' below.
        gIntValStruc.IntVal(0) = cbxTotalSource1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotalOutput1.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotalSource2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotalOutput2.SelectedIndex
        gIntValStruc.IntVal(4) = cbxTotalSource3.SelectedIndex
        gIntValStruc.IntVal(5) = cbxTotalOutput3.SelectedIndex
        gIntValStruc.IntVal(6) = cbxTotalSource4.SelectedIndex
        gIntValStruc.IntVal(7) = cbxTotalOutput4.SelectedIndex
        If MDINGN.ModbusWrite(2221, 8, 16, gInttype) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Register 2230 is 2221 + 9, the same positions RefreshTotal loads into cbxTotal1-4 from
        ' IntVal(9) to IntVal(12).
        gIntValStruc.IntVal(0) = cbxTotal1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotal2.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotal3.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotal4.SelectedIndex

        'Total Power UP Value
        If MDINGN.ModbusWrite(2230, 4, 16, gInttype) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        'Total Threshold Limit and Unit per Pulse
        gRealValStruc.RealVal(0) = txtThresholdLimit1.Text
        ' Under Option Strict Off the text converts implicitly to a real. The IsNumeric checks
        ' above guard these conversions.
        gRealValStruc.RealVal(1) = txtThresholdLimit2.Text
        gRealValStruc.RealVal(2) = txtThresholdLimit3.Text
        gRealValStruc.RealVal(3) = txtThresholdLimit4.Text
        gRealValStruc.RealVal(4) = txtUnitPPulse1.Text
        gRealValStruc.RealVal(5) = txtUnitPPulse2.Text
        gRealValStruc.RealVal(6) = txtUnitPPulse3.Text
        gRealValStruc.RealVal(7) = txtUnitPPulse4.Text
        ' Writes the eight reals in the same order RefreshTotal reads them: thresholds first, then
        ' units per pulse.
        If MDINGN.ModbusWrite(4341, 8, 16) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The flash save runs only after all three writes succeed. Its result is not checked.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

End Class
