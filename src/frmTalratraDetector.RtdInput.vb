' Moves detector settings and readings between text boxes, combo boxes and device registers
' through MDINGN's ModbusRead and ModbusWrite. Every transfer passes through the shared buffers
' gIntValStruc, gUIntValStruc and gRealValStruc, chosen by the type argument: a read leaves its
' values in slots from 0 upward, and a write sends those slots, so each submit fills the slots
' just before its write. Submits check the engineering password, write one or more blocks, and
' call WriteFlash only after every write has returned True; refreshes read several blocks in turn
' and stop at the first read that returns False. Option Strict Off lets numbers go straight into
' Text and SelectedIndex without explicit conversion.
Option Strict Off
Option Explicit On

Partial Public Class frmTalratraDetector
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the 24 amplitude thresholds and the 8 resistance ratios as two separate blocks, then
    ''' saves to flash.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitGeneral.Click
        ' A box whose text will not convert jumps to SubmitError, which beeps and stops before
        ' that block is written or anything is saved to flash.
        On Error GoTo SubmitError

        ' When the password check returns False the handler leaves before the cursor changes, so
        ' nothing is read or written.
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor


        ' The 24-slot block holds eight low thresholds in slots 0-7, eight high in 8-15 and eight
        ' sums in 16-23, so channel n of each group sits at n, 8+n and 16+n; txtAMPHighThreshold3,
        ' for example, lands in slot 11. CUInt rounds fractional text to the nearest integer and a
        ' tie to the even one, so "3.6" becomes 4 and "2.5" becomes 2, while empty or negative
        ' text raises an error that jumps to SubmitError.
        gUIntValStruc.IntVal(0) = CUInt(txtAMPLowThreshold0.Text)
        gUIntValStruc.IntVal(1) = CUInt(txtAMPLowThreshold1.Text)
        gUIntValStruc.IntVal(2) = CUInt(txtAMPLowThreshold2.Text)
        gUIntValStruc.IntVal(3) = CUInt(txtAMPLowThreshold3.Text)
        gUIntValStruc.IntVal(4) = CUInt(txtAMPLowThreshold4.Text)
        gUIntValStruc.IntVal(5) = CUInt(txtAMPLowThreshold5.Text)
        gUIntValStruc.IntVal(6) = CUInt(txtAMPLowThreshold6.Text)
        gUIntValStruc.IntVal(7) = CUInt(txtAMPLowThreshold7.Text)

        gUIntValStruc.IntVal(8) = CUInt(txtAMPHighThreshold0.Text)
        gUIntValStruc.IntVal(9) = CUInt(txtAMPHighThreshold1.Text)
        gUIntValStruc.IntVal(10) = CUInt(txtAMPHighThreshold2.Text)
        gUIntValStruc.IntVal(11) = CUInt(txtAMPHighThreshold3.Text)
        gUIntValStruc.IntVal(12) = CUInt(txtAMPHighThreshold4.Text)
        gUIntValStruc.IntVal(13) = CUInt(txtAMPHighThreshold5.Text)
        gUIntValStruc.IntVal(14) = CUInt(txtAMPHighThreshold6.Text)
        gUIntValStruc.IntVal(15) = CUInt(txtAMPHighThreshold7.Text)

        gUIntValStruc.IntVal(16) = CUInt(txtAMPSumThreshold0.Text)
        gUIntValStruc.IntVal(17) = CUInt(txtAMPSumThreshold1.Text)
        gUIntValStruc.IntVal(18) = CUInt(txtAMPSumThreshold2.Text)
        gUIntValStruc.IntVal(19) = CUInt(txtAMPSumThreshold3.Text)
        gUIntValStruc.IntVal(20) = CUInt(txtAMPSumThreshold4.Text)
        gUIntValStruc.IntVal(21) = CUInt(txtAMPSumThreshold5.Text)
        gUIntValStruc.IntVal(22) = CUInt(txtAMPSumThreshold6.Text)
        gUIntValStruc.IntVal(23) = CUInt(txtAMPSumThreshold7.Text)

        ' The threshold block starts at 50022 with a count of 24; on failure the handler beeps and
        ' returns before the ratio boxes are converted, so neither the ratios nor flash are
        ' touched.
        If Not MDINGN.ModbusWrite(50022, 24, 16, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        ' Ratio text goes through CSng and may hold fractions; text that will not convert jumps to
        ' SubmitError after the threshold block is already on the device, and WriteFlash is then
        ' skipped.
        gRealValStruc.RealVal(0) = CSng(txtResistanceRatio0.Text)
        gRealValStruc.RealVal(1) = CSng(txtResistanceRatio1.Text)
        gRealValStruc.RealVal(2) = CSng(txtResistanceRatio2.Text)
        gRealValStruc.RealVal(3) = CSng(txtResistanceRatio3.Text)
        gRealValStruc.RealVal(4) = CSng(txtResistanceRatio4.Text)
        gRealValStruc.RealVal(5) = CSng(txtResistanceRatio5.Text)
        gRealValStruc.RealVal(6) = CSng(txtResistanceRatio6.Text)
        gRealValStruc.RealVal(7) = CSng(txtResistanceRatio7.Text)

        ' If this second write fails, the threshold block stays written in the device registers
        ' while WriteFlash is not called.
        If Not MDINGN.ModbusWrite(52201, 8, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.WaitCursor
        ' Reached only after both ModbusWrite calls returned True.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        RefreshAIR()

    End Sub
    ''' <summary>
    ''' Fills the input page from four reads in turn: an 8-value integer configuration block, an
    ''' 11-value real block, one status word and two live reals.
    ''' </summary>
    Sub RefreshAIR()
        ' Under On Error Resume Next, an error on a line, such as a device value outside a combo
        ' box's item range being assigned to SelectedIndex, skips just that line and the refresh
        ' carries on.
        On Error Resume Next
        '=======================================
        If Not MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then '02011~02018(2010+1~2010+8 in dec)
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            ' Slots 1 and 3 of the configuration block are read but have no control; each combo
            ' box takes its raw value as an item position, so the item order in each list must
            ' match the device's numbering.
            cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
            cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
            cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
            cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
            cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
            cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)

        End If
        ' Input type 0 overrides the engineering-unit box text with "Not Used" after its index was
        ' set from slot 2.
        If cboInputTypeR.SelectedIndex = 0 Then
            cboEUR.Text = "Not Used"
        End If
        System.Threading.Thread.Sleep(10)
        '=======================================
        If Not MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then '14033~14043(4032+1~4032+11 in dec)
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            ' Slots 2 and 3 of the real block are not shown; raw values use the "0.0" format, so
            ' 12.36 shows as "12.4", while the other values go through the default
            ' Single-to-string conversion.
            txtMinVoltR.Text = gRealValStruc.RealVal(0)
            txtMaxVoltR.Text = gRealValStruc.RealVal(1)
            txtManualValueR.Text = gRealValStruc.RealVal(4)
            txtEUMinValueR.Text = gRealValStruc.RealVal(5)
            txtRawMinValueR.Text = Format(gRealValStruc.RealVal(6), "0.0")
            txtEUMidValueR.Text = gRealValStruc.RealVal(7)
            txtRawMidValueR.Text = Format(gRealValStruc.RealVal(8), "0.0")
            txtEUMaxValueR.Text = gRealValStruc.RealVal(9)
            txtRawMaxValueR.Text = Format(gRealValStruc.RealVal(10), "0.0")

        End If
        System.Threading.Thread.Sleep(10)
        '=======================================
        If Not MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then '02006, point 6 (2005+1) in dec
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            txtStatusR.Text = ""

            ' The status word is decoded bit by bit: bit 0 chooses "Manual" or "Live" and each
            ' other tested bit appends its label, so &H13 (bits 0, 1 and 4) reads "Manual, In
            ' Calibration, Low Alarm" and 0 reads "Live". Bits that are not tested, such as &H200,
            ' add nothing.
            If (gIntValStruc.IntVal(0) And &H1) <> 0 Then
                txtStatusR.Text = "Manual"
            Else
                txtStatusR.Text = "Live"
            End If
            If (gIntValStruc.IntVal(0) And &H2) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", In Calibration"
            If (gIntValStruc.IntVal(0) And &H4) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
            If (gIntValStruc.IntVal(0) And &H8) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
            If (gIntValStruc.IntVal(0) And &H10) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
            If (gIntValStruc.IntVal(0) And &H20) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", High Alarm"
            If (gIntValStruc.IntVal(0) And &H40) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
            If (gIntValStruc.IntVal(0) And &H80) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
            If (gIntValStruc.IntVal(0) And &H100) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
            If (gIntValStruc.IntVal(0) And &H2000) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
            If (gIntValStruc.IntVal(0) And &H4000) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Out of Range"
            If (gIntValStruc.IntVal(0) And &H800) <> 0 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
        End If
        System.Threading.Thread.Sleep(10)
        '=======================================
        If Not MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then '14007~14012(4006+1~4006+2 in dec)
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            ' btnSubmitAIR is enabled just below, which is reached only when none of the four
            ' reads returned False, because every failed read exits first.
            txtLiveValueR.Text = gRealValStruc.RealVal(0)
            txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
        End If
        '=======================================

        btnSubmitAIR.Enabled = True
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes the input page back by read-modify-write: each block is first read from the device so
    ''' that slots without a control go back unchanged, then the controls overwrite their own slots
    ''' and the block is written.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo SubmitError

        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        '=============================================================================

        ' Slots 1 and 3 have no control: they go back as read from the device.
        If Not MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Each combo box position becomes the stored value, the reverse of the mapping in
        ' RefreshAIR.
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex

        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex

        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex

        ' Uses the same start address and count of 8 as the read above; a failure here returns
        ' before the real block is touched or flash is saved.
        If Not MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) Then '02011~02018(2010+1~2010+8 in dec)
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The write below covers slots 0-4. Slots 2 and 3 keep the values just read from the
        ' device. The EU and raw calibration points in slots 5-10 are displayed but never written
        ' by this form.
        If Not MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' A CSng error here jumps to SubmitError after the integer block was already written, and
        ' flash is then not saved.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)

        System.Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) Then '14033~14043(4032+1~4032+11 in dec)
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Flash is saved only when both writes returned True.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Clears the shared gReadContinue and gRefresh flags, then disposes the form; Button1 through
    ''' Button4 repeat the same three steps.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False

        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same close steps as btnCancelR.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()

    End Sub


    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        RefreshD()

    End Sub
    ''' <summary>
    ''' Reads the diagnostic page: a 22-value unsigned block from 50001, the signed value at 50011
    ''' and two reals from 51823, beeping and stopping at the first failed read.
    ''' </summary>
    Private Sub RefreshD()

        On Error Resume Next
        ' Pauses 100 ms and shows the wait cursor before the first read; RefreshAIR does not set
        ' the wait cursor itself.
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Slot n of this block is address 50001+n, as the comments below show; slots 10, 18 and 19
        ' are read but not displayed.
        If Not MDINGN.ModbusRead(50001, 22, 4, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            txtADCCountVref1024V.Text = gUIntValStruc.IntVal(0)
            txtADCCount5VMonitorInput.Text = gUIntValStruc.IntVal(1)
            txtADCCount12VMonitorInput.Text = gUIntValStruc.IntVal(2)
            txtADCCountATP.Text = gUIntValStruc.IntVal(3)
            txtADCCount30VMonitorInput.Text = gUIntValStruc.IntVal(4)
            txtADCCountVref4096V.Text = gUIntValStruc.IntVal(5)
            txtADCCountHVVout.Text = gUIntValStruc.IntVal(6)
            txtADCCountGCVout.Text = gUIntValStruc.IntVal(7)
            txtADCCountHVIsense.Text = gUIntValStruc.IntVal(8)
            txtADCCountHV5Vref.Text = gUIntValStruc.IntVal(9)
            txtDACCountHVThresholdControl.Text = gUIntValStruc.IntVal(11)
            txtDACCount.Text = gUIntValStruc.IntVal(12)
            txtVM_JP_U11Port.Text = gUIntValStruc.IntVal(13)
            txtPowerMonStatus.Text = gUIntValStruc.IntVal(14)
            txtADCCountRTD.Text = gUIntValStruc.IntVal(15)
            txtADCCountBoardTemp.Text = gUIntValStruc.IntVal(16)
            txtXrayhistogramrelatedflag.Text = gUIntValStruc.IntVal(17)
            txtTopDeadZone.Text = gUIntValStruc.IntVal(20) '50001+20 = 50021
            txtBottomDeadZone.Text = gUIntValStruc.IntVal(21) '50001+21 = 50022

        End If

        System.Threading.Thread.Sleep(50)
        ' Address 50011 is slot 10 of the block read above; it is read again on its own as a
        ' signed value for the bin number box.
        If Not MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            txtBinNumber.Text = gIntValStruc.IntVal(0) '50011+0 = 50011

        End If

        System.Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusRead(51823, 2, 4, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Cursor = Cursors.Default
            Exit Sub
        Else
            ' The "0.000" format keeps three decimals, so 2.5 shows as "2.500".
            txtDetectorLength.Text = Format(gRealValStruc.RealVal(0), "0.000") '51823+0 = 51823
            txtBinSize.Text = Format(gRealValStruc.RealVal(1), "0.000") '51823+1 = 51824

        End If


        Cursor = Cursors.Default

        ' Both captions take the unit box's current text and are reached only when all three reads
        ' succeeded; a unit text U gives "Detector Length (U)".
        lblBinSize.Text = "Profile Point Size (" & cbxDetectorLengthUnit.Text & ")"
        lblDetectorLength.Text = "Detector Length (" & cbxDetectorLengthUnit.Text & ")"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Empty handlers; these events do nothing.
    ''' </summary>
    Private Sub Label110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label110.Click
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

End Class
