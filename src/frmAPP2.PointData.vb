' Fills calibration-point and totalizer fields on the form from device registers read through
' MDINGN.ModbusRead, and sends totalizer settings back through MDINGN.ModbusWrite. After each
' successful read, the code copies values out of the shared gRealValStruc or gIntValStruc arrays,
' so each block must use them before the next request overwrites them. Writes likewise stage their
' values in those arrays before the call. ReadPointAll shows either a polynomial view or a
' multi-point view, RefreshTotal loads the totals and enables btnSubmitTotal, and
' btnSubmitTotal_Click writes the edited settings and then calls MDINGN.WriteFlash. A failed read
' or write beeps, resets the cursor and ends the routine.
Option Explicit On
Imports System.Threading
Imports System.IO.Ports
Imports System.Media.SystemSounds

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Under On Error Resume Next, a runtime error in any statement is skipped and execution
    ''' resumes at the next statement, so this routine never raises to its caller; only a failed
    ''' ModbusRead leaves early. It never sets the wait cursor itself, yet it resets the cursor to
    ''' default on each failure path.
    ''' </summary>
    Private Sub ReadPointAll()
        On Error Resume Next
        ' Only the exact text "Polynomial" takes the two-point path; any other method text,
        ' including empty, takes the multi-point path in the Else branch.
        If cbxCALMethod.Text = "Polynomial" Then
            ' These copies of the current form values stay in place if a later read fails before
            ' it overwrites them.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text
            txtLastSTDCountCAL.Text = txtLastSTDCount.Text
            ' The seven floats map in order: point 1 density, ratio and count, then point 2
            ' density, ratio and count, then the slope at index 6.
            If MDINGN.ModbusRead(&H10B9, 7, &H3, gRealtype, gSwapByte) Then   'Read floating data
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                txtCountP1.Text = gRealValStruc.RealVal(2)
                txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                txtCountP2.Text = gRealValStruc.RealVal(5)
                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Replaces the count that was copied from txtLastSTDCount above with the device value.
            If MDINGN.ModbusRead(&H1169, 1, &H3, gRealtype, gSwapByte) Then   'Read floating data
                txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' gApp is forced to 1 for this one integer read and restored on both the success and
            ' failure paths, so code after it sees the prior value.
            gtempApp = gApp
            gApp = 1
            ' Selects the field order used to build the date string from the next read.
            Dim calStdTimeFormat As Byte
            If MDINGN.ModbusRead(209, 1, &H3, gInttype, gSwapByte) Then   'Read Integer data
                calStdTimeFormat = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
            gApp = gtempApp
            Application.DoEvents()
            Thread.Sleep(10)
            ' Of the six integers, indexes 0–2 form the date in the order chosen by
            ' calStdTimeFormat, and indexes 3–5 form the colon-joined time.
            If MDINGN.ModbusRead(&H881, 6, &H3, gInttype, gSwapByte) Then   'Read Integer data
                ' Example with IntVal = 7, 3, 24: format 0 gives "03/07/24", format 1 gives
                ' "07/03/24" and format 2 gives "24/03/07". Format "00" pads single digits, and
                ' any other format value leaves txtLastSTDDT unchanged.
                Select Case calStdTimeFormat
                    Case 0
                        txtLastSTDDT.Text = CStr(Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(2), "00"))
                    Case 1
                        txtLastSTDDT.Text = CStr(Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(2), "00"))
                    Case 2
                        txtLastSTDDT.Text = CStr(Format(gIntValStruc.IntVal(2), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00"))
                End Select
                ' The time is appended after two spaces, so IntVal(3..5) = 9, 5, 0 gives "03/07/24
                ' 09:05:00" for format 0. This runs even when no date case matched, using the old
                ' date text.
                txtLastSTDDTCAL.Text = txtLastSTDDT.Text + "  " + Format(gIntValStruc.IntVal(3), "00") + ":" + Format(gIntValStruc.IntVal(4), "00") + ":" + Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

        Else
            Thread.Sleep(10)
            ' All ten panels are disabled first so the Select further down only has to enable the
            ' first gCALPoint of them. A count of 0 or above 10 leaves every panel disabled.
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

            ' gApplication is indexed with gApp - 1, so gApp is used here as a 1-based number.
            If gApplication(gApp - 1) = LEVEL Then
                panSpan.Visible = True
                Thread.Sleep(10)
                ' For LEVEL, this value is replaced by the read of the same register after this If
                ' block, and that later value drives the panel Select.
                If MDINGN.ModbusRead(&H8A1, &H1, &H3, gInttype, gSwapByte) Then
                    gCALPoint = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(&H813, &H1, &H3, gInttype, gSwapByte) Then
                    ' &HFF picks the last gLevelUnit entry, indexed by the combo's item count
                    ' minus one. For example, with five items in cbxLevelUnit it shows
                    ' gLevelUnit(4). Any other value is used directly as the index.
                    If gIntValStruc.IntVal(0) = &HFF Then
                        lblUnitM1.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                        lblCALUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                        lblSTDUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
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
                Thread.Sleep(10)
                ' The minimum and maximum span are single floats read from &H10B9 and &H10BF.
                If MDINGN.ModbusRead(&H10B9, 1, &H3, gRealtype, gSwapByte) Then
                    txtMinSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(&H10BF, 1, &H3, gRealtype, gSwapByte) Then
                    txtMaxSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' For non-LEVEL applications the span panel is hidden and only lblUnitM1 is set;
                ' lblCALUnit and lblSTDUnit keep their previous text.
                panSpan.Visible = False
                lblUnitM1.Text = "g/cc"
            End If

            ' This read runs for every application type.
            If MDINGN.ModbusRead(&H8A1, &H1, &H3, gInttype, gSwapByte) Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' Each case enables panels 1 through gCALPoint. For example, 3 enables panB1–panB3 and
            ' leaves panB4–panB10 disabled from above.
            Select Case gCALPoint
                Case 1
                    panB1.Enabled = True
                Case 2
                    panB1.Enabled = True
                    panB2.Enabled = True
                Case 3
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                Case 4
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                Case 5
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                Case 6
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                Case 7
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                Case 8
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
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
                Case 10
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

            Thread.Sleep(10)
            ' The twenty floats are interleaved per point: point k takes its value at index 2k-2
            ' and its ratio at 2k-1, so point 4 uses indexes 6 and 7. All ten points are filled
            ' whatever gCALPoint is; only panel enabling follows the count.
            If MDINGN.ModbusRead(&H10C7, 20, &H3, gRealtype, gSwapByte) Then   'Read floating data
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
            Thread.Sleep(10)
            ' Ten counts, with point k at index k-1.
            If MDINGN.ModbusRead(&H1177, 10, &H3, gRealtype, gSwapByte) Then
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
                ' No Exit Sub is needed here because this is the routine's last step.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads every calibration field through ReadPointAll.
    ''' </summary>
    Private Sub btnRefreshB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshB1.Click
        Call ReadPointAll()

    End Sub


    ''' <summary>
    ''' Reloads the totalizer settings and values through RefreshTotal.
    ''' </summary>
    Private Sub btnRefreshTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTotal.Click
        Call RefreshTotal()
        

    End Sub
    ''' <summary>
    ''' Sets the wait cursor and resets it on every exit. btnSubmitTotal is enabled only when
    ''' control reaches the end, which a failed read never does.
    ''' </summary>
    Private Sub RefreshTotal()
        On Error Resume Next
        Cursor = Cursors.WaitCursor

        ' The 13 integers are source/output pairs for totals 1–4 at indexes 0–7, cbxAllTotals at 8
        ' and cbxTotal1–4 at 9–12. An out-of-range SelectedIndex raises
        ' ArgumentOutOfRangeException; On Error Resume Next skips it, so that box keeps its
        ' previous selection.
        If MDINGN.ModbusRead(&H8AD, &HD, &H3, gInttype, gSwapByte) Then   'Read Integer data
            cbxTotalSource1.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTotalOutput1.SelectedIndex = gIntValStruc.IntVal(1)
            cbxTotalSource2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxTotalOutput2.SelectedIndex = gIntValStruc.IntVal(3)
            cbxTotalSource3.SelectedIndex = gIntValStruc.IntVal(4)
            cbxTotalOutput3.SelectedIndex = gIntValStruc.IntVal(5)
            cbxTotalSource4.SelectedIndex = gIntValStruc.IntVal(6)
            cbxTotalOutput4.SelectedIndex = gIntValStruc.IntVal(7)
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
        Thread.Sleep(10)
        ' Unlike the other reads, this one passes &H4 as the third argument. Format "0.0" rounds
        ' to one decimal, so 1234.56 shows as "1234.6".
        If MDINGN.ModbusRead(&HFFB, &H4, &H4, gRealtype, gSwapByte) Then
            txtTotalValue1.Text = Format(gRealValStruc.RealVal(0), "0.0")
            txtTotalValue2.Text = Format(gRealValStruc.RealVal(1), "0.0")
            txtTotalValue3.Text = Format(gRealValStruc.RealVal(2), "0.0")
            txtTotalValue4.Text = Format(gRealValStruc.RealVal(3), "0.0")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Threshold limits sit at indexes 0–3 and units per pulse at 4–7; btnSubmitTotal_Click
        ' writes back the same layout.
        If MDINGN.ModbusRead(&H10F5, &H8, &H3, gRealtype, gSwapByte) Then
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

        ' Each engineering-unit label follows the source selection just loaded: index 0 shows
        ' "N/A", and 1–4 show element 1 of gM1Unit1 through gM4Unit1. Any other index, including
        ' -1 for no selection, leaves the previous text.
        Select Case cbxTotalSource1.SelectedIndex
            Case 0
                txtEU1.Text = "N/A"
            Case 1
                txtEU1.Text = gM1Unit1(1)
            Case 2
                txtEU1.Text = gM2Unit1(1)
            Case 3
                txtEU1.Text = gM3Unit1(1)
            Case 4
                txtEU1.Text = gM4Unit1(1)
        End Select
        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(1)
            Case 2
                txtEU2.Text = gM2Unit1(1)
            Case 3
                txtEU2.Text = gM3Unit1(1)
            Case 4
                txtEU2.Text = gM4Unit1(1)
        End Select
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(1)
            Case 2
                txtEU3.Text = gM2Unit1(1)
            Case 3
                txtEU3.Text = gM3Unit1(1)
            Case 4
                txtEU3.Text = gM4Unit1(1)
        End Select
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(1)
            Case 2
                txtEU4.Text = gM2Unit1(1)
            Case 3
                txtEU4.Text = gM3Unit1(1)
            Case 4
                txtEU4.Text = gM4Unit1(1)
        End Select

        Cursor = Cursors.Default
        btnSubmitTotal.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs only when MDINGN.CheckEngPassword returns True. It performs three writes in a fixed
    ''' order and calls WriteFlash only after all three succeed.
    ''' </summary>
    Private Sub btnSubmitTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTotal.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If
        Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' These eight values go back to &H8AD in the same order RefreshTotal reads them.
        gIntValStruc.IntVal(0) = cbxTotalSource1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotalOutput1.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotalSource2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotalOutput2.SelectedIndex
        gIntValStruc.IntVal(4) = cbxTotalSource3.SelectedIndex
        gIntValStruc.IntVal(5) = cbxTotalOutput3.SelectedIndex
        gIntValStruc.IntVal(6) = cbxTotalSource4.SelectedIndex
        gIntValStruc.IntVal(7) = cbxTotalOutput4.SelectedIndex
        If Not MDINGN.ModbusWrite(&H8AD, &H8, &H10, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' &H8B6 is nine past &H8AD, the offset where RefreshTotal's index 9–12 values start, so
        ' cbxAllTotals at index 8 is not written by this handler.
        gIntValStruc.IntVal(0) = cbxTotal1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotal2.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotal3.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotal4.SelectedIndex
        If Not MDINGN.ModbusWrite(&H8B6, &H4, &H10, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Err is cleared so the check below sees only errors from the conversions. With Resume
        ' Next, a failed CSng leaves that slot's earlier value, and any non-numeric field such as
        ' "abc" stops the handler before the float write. The two integer writes above have
        ' already been sent by that point.
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtThresholdLimit1.Text)
        gRealValStruc.RealVal(1) = CSng(txtThresholdLimit2.Text)
        gRealValStruc.RealVal(2) = CSng(txtThresholdLimit3.Text)
        gRealValStruc.RealVal(3) = CSng(txtThresholdLimit4.Text)
        gRealValStruc.RealVal(4) = CSng(txtUnitPPulse1.Text)
        gRealValStruc.RealVal(5) = CSng(txtUnitPPulse2.Text)
        gRealValStruc.RealVal(6) = CSng(txtUnitPPulse3.Text)
        gRealValStruc.RealVal(7) = CSng(txtUnitPPulse4.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Uses the same address and value layout as RefreshTotal's threshold and unit-per-pulse
        ' read.
        If Not MDINGN.ModbusWrite(&H10F5, &H8, &H10, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Reached only after all three writes succeed; its result is not checked.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default


    End Sub

End Class
