' Sends one analog-input channel's settings from the form to a connected device, and rebuilds the
' unit lists that those settings index into. Each submit handler first asks for the engineering
' password. It then stages eight integer settings in the shared gIntValStruc and writes them with
' MDINGN.ModbusWrite, stages five single-precision values in gRealValStruc and writes them, and
' calls MDINGN.WriteFlash only after both writes report success. Channels 1 to 4 put their integer
' blocks 10 addresses apart and their real blocks 32 apart; the D and R channels use their own
' base addresses. The input-type handlers reload the EU and flow/time combos, so the SelectedIndex
' values sent later depend on which list the current input type loaded.
Imports System.Threading
Imports System.IO.Ports
Imports ZENBEZO.GlobalVar
Imports ZENBEZO.MDINGN


Partial Public Class frmAI
    Inherits System.Windows.Forms.Form

#Region "Private Sub btnSubmitAI"
    ''' <summary>
    ''' Submits channel 1, with integer settings at address 1 and the five real values at 3001. Each
    ''' write's result is checked before the next step. A failed integer write leaves the real block
    ''' and flash untouched. A failed real write leaves the integer block already on the device but
    ''' not saved by WriteFlash.
    ''' </summary>
    Private Sub btnSubmitAI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAI1.Click
        ' A failing CInt or CSng (empty, non-numeric or out-of-range text) jumps to SubmitFailed,
        ' which beeps and restores the cursor without writing the rest or saving to flash.
        On Error GoTo SubmitFailed

        ' The password check runs before the cursor or the shared buffers are touched, so a
        ' refusal returns with nothing staged and nothing sent.
        If Not MDINGN.CheckEngPassword() Then Exit Sub

        ' Fixed 100 ms pause on the UI thread; the form neither repaints nor responds while it
        ' sleeps.
        Thread.Sleep(100)

        ' From here every exit path, including SubmitFailed, puts the cursor back to
        ' Cursors.Default.
        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputType1.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSource1.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEU1.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEU1.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManual1.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibration1.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPoint1.SelectedIndex

        'Flow/Time Unit
        gIntValStruc.IntVal(7) = cbxFlowTimeUnit1.SelectedIndex

        ' Count 8 covers IntVal(0) through IntVal(7) as staged just above. A combo with nothing
        ' selected stages a SelectedIndex of -1, and that value is included in the write.
        If Not MDINGN.ModbusWrite(1, 8, 16, gInttype, gSwapByte) Then
            ' A beep is the only failure signal; nothing tells the user which write failed or why.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVolt1.Text)
        ' These conversions run only after the integer block was written. Unparseable text in any
        ' of the five boxes therefore leaves the new integer settings on the device, unsaved, when
        ' control jumps to SubmitFailed.
        gRealValStruc.RealVal(1) = CSng(txtMaxVolt1.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValue1.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValue1.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValue1.Text)

        ' 50 ms pause between the integer write and the real write, again blocking the UI thread.
        Thread.Sleep(50)

        '5 AI1
        If Not MDINGN.ModbusWrite(3001, 5, 16, gRealtype, gSwapByte) Then
            ' Reaching here means the real write at 3001 (count 5, RealVal(0) to RealVal(4))
            ' failed; the integer block sent earlier stays as written.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only when both writes returned True. Its result is not tested, so
        ' the cursor is restored and the handler returns either way.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

' On Error covers the whole body, so an unhandled error raised inside CheckEngPassword,
' ModbusWrite or WriteFlash also lands here.
SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Channel 2 follows the same steps at other addresses. Channel n uses 1 + 10*(n-1) for
    ''' integers and 3001 + 32*(n-1) for reals; for n = 2 that gives 11 and 3033.
    ''' </summary>
    Private Sub btnSubmitAI2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAI2.Click
        On Error GoTo SubmitFailed

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputType2.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSource2.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEU2.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEU2.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManual2.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibration2.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPoint2.SelectedIndex

        'Flow/Time Unit
        gIntValStruc.IntVal(7) = cbxFlowTimeUnit2.SelectedIndex

        ' Integer block for channel 2, ten addresses past channel 1's block at 1.
        If Not MDINGN.ModbusWrite(11, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVolt2.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVolt2.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValue2.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValue2.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValue2.Text)

        Thread.Sleep(50)

        '5 AI2
        If Not MDINGN.ModbusWrite(3033, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Channel 3 uses 1 + 10*2 = 21 for integers and 3001 + 32*2 = 3065 for reals, with the same
    ''' order of password, integer write, real write and flash.
    ''' </summary>
    Private Sub btnSubmitAI3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAI3.Click
        On Error GoTo SubmitFailed

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputType3.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSource3.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEU3.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEU3.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManual3.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibration3.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPoint3.SelectedIndex

        'Flow/Time Unit
        gIntValStruc.IntVal(7) = cbxFlowTimeUnit3.SelectedIndex

        ' A failure here beeps and returns before any real value is converted, so text errors in
        ' the min/max boxes go unreported in this case.
        If Not MDINGN.ModbusWrite(21, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVolt3.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVolt3.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValue3.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValue3.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValue3.Text)

        Thread.Sleep(50)

        '5 AI3
        If Not MDINGN.ModbusWrite(3065, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Channel 4 uses 1 + 10*3 = 31 for integers and 3001 + 32*3 = 3097 for reals.
    ''' </summary>
    Private Sub btnSubmitAI4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAI4.Click
        On Error GoTo SubmitFailed

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputType4.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSource4.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEU4.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEU4.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManual4.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibration4.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPoint4.SelectedIndex

        'Flow/Time Unit
        gIntValStruc.IntVal(7) = cbxFlowTimeUnit4.SelectedIndex

        If Not MDINGN.ModbusWrite(31, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVolt4.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVolt4.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValue4.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValue4.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValue4.Text)

        Thread.Sleep(50)

        '5 AI4
        If Not MDINGN.ModbusWrite(3097, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' As in the other channels, the flash save follows two successful writes and nothing else.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Submits the D channel: integer block at 2001 and real block at 4001, outside the 1 to 31 and
    ''' 3001 to 3097 ranges of channels 1 to 4. It stages the same eight integer slots and five
    ''' reals as the numbered channels.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo SubmitFailed

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSourceD.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEUD.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex

        'Flow/Time Unit
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex
        ' This channel adds a 20 ms pause after staging and before the integer write. Channels 1
        ' to 4 pause only before the password-free steps and between the two writes.
        Thread.Sleep(20)

        If Not MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVoltD.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltD.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValueD.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValueD.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueD.Text)

        ' The pause between the two writes is 20 ms here, against 50 ms for channels 1 to 4.
        Thread.Sleep(20)

        '5 AID
        If Not MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' R channel: integer block at 2011 (ten past D's 2001) and real block at 4033 (32 past D's
    ''' 4001), the same spacing as between channels 1 and 2.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo SubmitFailed

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        'Input Type
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex

        'Other Source Value
        gIntValStruc.IntVal(1) = CInt(txtInputOtherSourceR.Text)

        'EU Value
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex

        'Other Source EU Value
        gIntValStruc.IntVal(3) = CInt(txtInputOtherEUR.Text)

        'Manual
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex

        'In-Calibration
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex

        'CAL Point
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex

        'RTD Wire Type
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex
        Thread.Sleep(20)

        ' Slot 7 of this block carries cbxRTDWireType's index, in the position where the other
        ' channels send their flow/time unit index.
        If Not MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Min (Volts), Max (Volts), Min (Value), Max (Value), Manual Value
        gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValueR.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValueR.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)

        Thread.Sleep(20)

        '5 AIR
        If Not MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

' Error path for the R channel, reached the same way as for the others: a failed CInt or CSng, or
' an unhandled error from a called routine.
SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears the shared gRefresh flag, then disposes the form, which closes it. Values typed but
    ''' not submitted are dropped without any write.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same effect as the R cancel button: clears gRefresh and disposes the form.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gRefresh = False
        Me.Dispose()
    End Sub


#End Region

#Region "Private Sub cboInputTypeX_SelectedIndexChanged"
    ''' <summary>
    ''' Reloads channel 1's EU and flow/time combos to match the chosen input type. Both combos are
    ''' enabled and the flow/time text is reset first, so each case only disables or fills what it
    ''' needs. An index with no case, such as -1 when the selection is cleared, leaves both combos
    ''' enabled with their previous items.
    ''' </summary>
    Private Sub cboInputType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputType1.SelectedIndexChanged

        cboEU1.Enabled = True
        cbxFlowTimeUnit1.Enabled = True
        ' Resetting before the Select means that leaving Volume for another type does not keep a
        ' flow/time choice showing.
        cbxFlowTimeUnit1.Text = "Not Used"

        ' Submit sends cboEU1.SelectedIndex, which is a position in the list loaded here, so one
        ' number names different units per type. Index 1 is °F for Temperature but KPA_G for
        ' Pressure.
        Select Case cboInputType1.SelectedIndex

            ' Only the displayed texts change here; the item lists from the previous type stay in
            ' both combos.
            Case 0 'Not Used
                cboEU1.Enabled = False
                cbxFlowTimeUnit1.Enabled = False
                cboEU1.Text = "Not Used"
                cbxFlowTimeUnit1.Text = "Not Used"

            Case 1 'Temperature
                ' Clearing before adding stops a previous type's units from being appended to this
                ' list.
                cboEU1.Items.Clear()
                cboEU1.Items.Add("°C")
                cboEU1.Items.Add("°F")
                ' Setting Text to a listed item selects it, so °F at index 1 becomes the value
                ' sent unless the user picks °C (index 0).
                cboEU1.Text = "°F"
                cbxFlowTimeUnit1.Enabled = False

            ' PSI_G is item 0 and the default; PASCAL_G, the last of the four, is index 3.
            Case 2 'Pressure
                cboEU1.Items.Clear()
                cboEU1.Items.Add("PSI_G")
                cboEU1.Items.Add("KPA_G")
                cboEU1.Items.Add("BAR_G")
                cboEU1.Items.Add("PASCAL_G")
                cboEU1.Text = "PSI_G"
                cbxFlowTimeUnit1.Enabled = False

            ' Volume is the only type that both fills and leaves enabled the flow/time combo.
            Case 3 'Volume
                'Fill EU list
                cboEU1.Items.Clear()
                cboEU1.Items.Add("US Gallon")
                cboEU1.Items.Add("UK Gallon")
                cboEU1.Items.Add("Cubic cm")
                cboEU1.Items.Add("Cubic metre")
                cboEU1.Items.Add("Cubic inch")
                cboEU1.Items.Add("Cubic feet")
                cboEU1.Items.Add("Cubic yard")
                cboEU1.Text = "US Gallon"

                'Fill Flow/Time Unit list
                cbxFlowTimeUnit1.Items.Clear()
                cbxFlowTimeUnit1.Items.Add("seconds")
                cbxFlowTimeUnit1.Items.Add("Minutes")
                cbxFlowTimeUnit1.Items.Add("Hours")
                cbxFlowTimeUnit1.Items.Add("Days")
                cbxFlowTimeUnit1.Items.Add("Weeks")
                cbxFlowTimeUnit1.Items.Add("Months")
                cbxFlowTimeUnit1.Items.Add("Year")
                ' With the default Minutes selected, submit sends flow/time index 1, since seconds
                ' is 0 and Year is 6.
                cbxFlowTimeUnit1.Text = "Minutes"

            ' Sixteen density units, whose order fixes the indexes sent: g/cc is 0, g/l is 6,
            ' kg/cu m is 11 and degree Twaddle is 15.
            Case 4 'Density
                cboEU1.Items.Clear()
                cboEU1.Items.Add("g/cc")
                cboEU1.Items.Add("lb/US gal")
                cboEU1.Items.Add("lb/UK gal")
                cboEU1.Items.Add("lb/cu ft")
                cboEU1.Items.Add("ston/cu yd")
                cboEU1.Items.Add("lton/cu yd")
                cboEU1.Items.Add("g/l")
                cboEU1.Items.Add("oz/cu in")
                cboEU1.Items.Add("lb/cu in")
                cboEU1.Items.Add("g/cu in")
                cboEU1.Items.Add("lb/cu yd")
                cboEU1.Items.Add("kg/cu m")
                cboEU1.Items.Add("deg API")
                cboEU1.Items.Add("degBaum lt")
                cboEU1.Items.Add("degBaum hv")
                cboEU1.Items.Add("degree Twaddle")
                cboEU1.Text = "g/cc"
                cbxFlowTimeUnit1.Enabled = False

            Case 5 'Velocity
                ' Velocity is not a flow, so the flow/time combo is locked and the EU combo offers
                ' ft/s (the default) and m/s.
                cbxFlowTimeUnit1.Enabled = False
                cboEU1.Items.Clear()
                cboEU1.Items.Add("ft/s")
                cboEU1.Items.Add("m/s")
                cboEU1.Text = "ft/s"

        End Select

    End Sub

    ''' <summary>
    ''' Same per-type lists and defaults as the channel 1 handler, applied to cboEU2 and
    ''' cbxFlowTimeUnit2. Identical lists keep an index meaning the same unit on every channel of
    ''' this form.
    ''' </summary>
    Private Sub cboInputType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputType2.SelectedIndexChanged

        cboEU2.Enabled = True
        cbxFlowTimeUnit2.Enabled = True
        cbxFlowTimeUnit2.Text = "Not Used"

        Select Case cboInputType2.SelectedIndex

            Case 0 'Not Used
                cboEU2.Enabled = False
                cbxFlowTimeUnit2.Enabled = False
                cboEU2.Text = "Not Used"
                cbxFlowTimeUnit2.Text = "Not Used"

            Case 1 'Temperature
                cboEU2.Items.Clear()
                cboEU2.Items.Add("°C")
                cboEU2.Items.Add("°F")
                cboEU2.Text = "°F"
                cbxFlowTimeUnit2.Enabled = False

            Case 2 'Pressure
                cboEU2.Items.Clear()
                cboEU2.Items.Add("PSI_G")
                cboEU2.Items.Add("KPA_G")
                cboEU2.Items.Add("BAR_G")
                cboEU2.Items.Add("PASCAL_G")
                cboEU2.Text = "PSI_G"
                cbxFlowTimeUnit2.Enabled = False

            ' Volume again keeps the flow/time combo enabled and fills its seven entries, seconds
            ' through Year.
            Case 3 'Volume
                'Fill EU list
                cboEU2.Items.Clear()
                cboEU2.Items.Add("US Gallon")
                cboEU2.Items.Add("UK Gallon")
                cboEU2.Items.Add("Cubic cm")
                cboEU2.Items.Add("Cubic metre")
                cboEU2.Items.Add("Cubic inch")
                cboEU2.Items.Add("Cubic feet")
                cboEU2.Items.Add("Cubic yard")
                cboEU2.Text = "US Gallon"

                'Fill Flow/Time Unit list
                cbxFlowTimeUnit2.Items.Clear()
                cbxFlowTimeUnit2.Items.Add("seconds")
                cbxFlowTimeUnit2.Items.Add("Minutes")
                cbxFlowTimeUnit2.Items.Add("Hours")
                cbxFlowTimeUnit2.Items.Add("Days")
                cbxFlowTimeUnit2.Items.Add("Weeks")
                cbxFlowTimeUnit2.Items.Add("Months")
                cbxFlowTimeUnit2.Items.Add("Year")
                cbxFlowTimeUnit2.Text = "Minutes"

            Case 4 'Density
                cboEU2.Items.Clear()
                cboEU2.Items.Add("g/cc")
                cboEU2.Items.Add("lb/US gal")
                cboEU2.Items.Add("lb/UK gal")
                cboEU2.Items.Add("lb/cu ft")
                cboEU2.Items.Add("ston/cu yd")
                cboEU2.Items.Add("lton/cu yd")
                cboEU2.Items.Add("g/l")
                cboEU2.Items.Add("oz/cu in")
                cboEU2.Items.Add("lb/cu in")
                cboEU2.Items.Add("g/cu in")
                cboEU2.Items.Add("lb/cu yd")
                cboEU2.Items.Add("kg/cu m")
                cboEU2.Items.Add("deg API")
                cboEU2.Items.Add("degBaum lt")
                cboEU2.Items.Add("degBaum hv")
                cboEU2.Items.Add("degree Twaddle")
                cboEU2.Text = "g/cc"
                cbxFlowTimeUnit2.Enabled = False

            ' Velocity locks flow/time and offers ft/s (index 0, the default) and m/s (index 1).
            Case 5 'Velocity
                cbxFlowTimeUnit2.Enabled = False
                cboEU2.Items.Clear()
                cboEU2.Items.Add("ft/s")
                cboEU2.Items.Add("m/s")
                cboEU2.Text = "ft/s"

        End Select

    End Sub

    ''' <summary>
    ''' Channel 3 version of the same list rebuild, driving cboEU3 and cbxFlowTimeUnit3, whose
    ''' indexes btnSubmitAI3 sends.
    ''' </summary>
    Private Sub cboInputType3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputType3.SelectedIndexChanged

        cboEU3.Enabled = True
        cbxFlowTimeUnit3.Enabled = True
        cbxFlowTimeUnit3.Text = "Not Used"

        Select Case cboInputType3.SelectedIndex

            ' Not Used disables both combos, so the user cannot change them until another type is
            ' chosen. Their SelectedIndex values are still sent on submit.
            Case 0 'Not Used
                cboEU3.Enabled = False
                cbxFlowTimeUnit3.Enabled = False
                cboEU3.Text = "Not Used"
                cbxFlowTimeUnit3.Text = "Not Used"

            Case 1 'Temperature
                cboEU3.Items.Clear()
                cboEU3.Items.Add("°C")
                cboEU3.Items.Add("°F")
                cboEU3.Text = "°F"
                cbxFlowTimeUnit3.Enabled = False

            Case 2 'Pressure
                cboEU3.Items.Clear()
                cboEU3.Items.Add("PSI_G")
                cboEU3.Items.Add("KPA_G")
                cboEU3.Items.Add("BAR_G")
                cboEU3.Items.Add("PASCAL_G")
                cboEU3.Text = "PSI_G"
                cbxFlowTimeUnit3.Enabled = False

            Case 3 'Volume
                'Fill EU list
                cboEU3.Items.Clear()
                cboEU3.Items.Add("US Gallon")
                cboEU3.Items.Add("UK Gallon")
                cboEU3.Items.Add("Cubic cm")
                cboEU3.Items.Add("Cubic metre")
                cboEU3.Items.Add("Cubic inch")
                cboEU3.Items.Add("Cubic feet")
                cboEU3.Items.Add("Cubic yard")
                cboEU3.Text = "US Gallon"

                'Fill Flow/Time Unit list
                cbxFlowTimeUnit3.Items.Clear()
                cbxFlowTimeUnit3.Items.Add("seconds")
                cbxFlowTimeUnit3.Items.Add("Minutes")
                cbxFlowTimeUnit3.Items.Add("Hours")
                cbxFlowTimeUnit3.Items.Add("Days")
                cbxFlowTimeUnit3.Items.Add("Weeks")
                cbxFlowTimeUnit3.Items.Add("Months")
                cbxFlowTimeUnit3.Items.Add("Year")
                cbxFlowTimeUnit3.Text = "Minutes"

            ' The density list order must match the other channels' lists for index 0 (g/cc)
            ' through 15 (degree Twaddle) to mean the same unit.
            Case 4 'Density
                cboEU3.Items.Clear()
                cboEU3.Items.Add("g/cc")
                cboEU3.Items.Add("lb/US gal")
                cboEU3.Items.Add("lb/UK gal")
                cboEU3.Items.Add("lb/cu ft")
                cboEU3.Items.Add("ston/cu yd")
                cboEU3.Items.Add("lton/cu yd")
                cboEU3.Items.Add("g/l")
                cboEU3.Items.Add("oz/cu in")
                cboEU3.Items.Add("lb/cu in")
                cboEU3.Items.Add("g/cu in")
                cboEU3.Items.Add("lb/cu yd")
                cboEU3.Items.Add("kg/cu m")
                cboEU3.Items.Add("deg API")
                cboEU3.Items.Add("degBaum lt")
                cboEU3.Items.Add("degBaum hv")
                cboEU3.Items.Add("degree Twaddle")
                cboEU3.Text = "g/cc"
                cbxFlowTimeUnit3.Enabled = False

            Case 5 'Velocity
                cbxFlowTimeUnit3.Enabled = False
                cboEU3.Items.Clear()
                cboEU3.Items.Add("ft/s")
                cboEU3.Items.Add("m/s")
                cboEU3.Text = "ft/s"

        End Select
    End Sub

#End Region

End Class
