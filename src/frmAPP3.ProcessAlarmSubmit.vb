' Part of the frmAPP3 form that sends alarm settings, a single slope-factor command and a totals
' choice to the device through MDINGN.ModbusWrite, and keeps unit labels and hold textboxes in
' step with combo box choices. The ModbusWrite calls pass no data of their own. Each submit
' handler therefore first fills the shared gIntValStruc or gRealValStruc buffer and then calls the
' write. Every submit handler follows the same order: engineering password check, wait cursor,
' fill buffer, write, then MDINGN.WriteFlash. A failed conversion or a failed write beeps,
' restores the default cursor and leaves before WriteFlash is reached. The ReadMeaUnit routines
' copy element 2 of one of four global measurement unit arrays into a row's unit label, chosen by
' the text of that row's source combo box.
Option Explicit On

Imports Nini.Config
Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    'Begin on-screen control Pop-up menu 

    Private Sub ReadMeaUnit8()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID8.Text
            ' The match is on the exact display text, not the index. Text that fits none of the
            ' cases, including an empty string, leaves lblUnit8 with whatever it showed before.
            Case "Measurement #1"
                lblUnit8.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit8.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit8.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit8.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit8.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 9 uses the same text-to-array match as row 8, and it also keeps the old label on
    ''' unmatched text.
    ''' </summary>
    Private Sub ReadMeaUnit9()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID9.Text
            Case "Measurement #1"
                lblUnit9.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit9.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit9.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit9.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit9.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 10 follows the same pattern. Renaming a combo item breaks the match silently, with no
    ''' error raised.
    ''' </summary>
    Private Sub ReadMeaUnit10()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID10.Text
            Case "Measurement #1"
                lblUnit10.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit10.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit10.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit10.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit10.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 11 follows the same pattern. Only element 2 of each unit array is used.
    ''' </summary>
    Private Sub ReadMeaUnit11()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID11.Text
            Case "Measurement #1"
                lblUnit11.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit11.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit11.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit11.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit11.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 12 follows the same pattern. "None" is the only case that writes a fixed string rather
    ''' than array data.
    ''' </summary>
    Private Sub ReadMeaUnit12()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID12.Text
            Case "Measurement #1"
                lblUnit12.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit12.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit12.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit12.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit12.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 13 follows the same pattern.
    ''' </summary>
    Private Sub ReadMeaUnit13()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID13.Text
            Case "Measurement #1"
                lblUnit13.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit13.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit13.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit13.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit13.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 14 follows the same pattern.
    ''' </summary>
    Private Sub ReadMeaUnit14()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID14.Text
            Case "Measurement #1"
                lblUnit14.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit14.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit14.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit14.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit14.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 15 follows the same pattern.
    ''' </summary>
    Private Sub ReadMeaUnit15()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID15.Text
            Case "Measurement #1"
                lblUnit15.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit15.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit15.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit15.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit15.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Row 16 follows the same pattern. It is the last row that the alarm submit below packs.
    ''' </summary>
    Private Sub ReadMeaUnit16()
        ' Copy the 3-character EU De-abbreviator ID from the received modbus data packet 

        Select Case cbxSourceID16.Text
            Case "Measurement #1"
                lblUnit16.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit16.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit16.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit16.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit16.Text = "N/A"
        End Select

    End Sub


    'End On-screen control Pop-up Menu 
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click

        ' With Resume Next, a CInt or CSng that fails on blank or non-numeric text skips only that
        ' assignment. Err is checked before each write, so a failed conversion beeps and leaves
        ' without sending that block.
        On Error Resume Next

        'Check password - added 12/18/2009
        Dim passwordOk As Boolean = False
        ' The password check runs before the cursor changes or any buffer is touched, so a refusal
        ' leaves no state to restore.
        passwordOk = MDINGN.CheckEngPassword()
        If passwordOk = False Then Exit Sub


        ' The sleep runs on the UI thread, so the form stops responding for 100 ms before the
        ' write starts.
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' Clearing first keeps an earlier, unrelated error from tripping the check that follows
        ' the integer block.
        Err.Clear()
        'Set the setup integer array to the values of the combobox
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt rounds halves to even, so "2.5" becomes 2 and "3.5" becomes 4. When a conversion
        ' fails, Resume Next leaves this slot holding its previous value and carries on to the
        ' next line.
        gIntValStruc.IntVal(1) = CInt(txtActionDelay1.Text)
        gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = cbxSetup1.SelectedIndex
        gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(txtActionDelay2.Text)
        gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = cbxSetup2.SelectedIndex
        gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = CInt(txtActionDelay3.Text)
        gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = cbxSetup3.SelectedIndex
        gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = CInt(txtActionDelay4.Text)
        gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = cbxSetup4.SelectedIndex
        gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = CInt(txtActionDelay5.Text)
        gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = cbxSetup5.SelectedIndex
        gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = CInt(txtActionDelay6.Text)
        gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = cbxSetup6.SelectedIndex
        gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = CInt(txtActionDelay7.Text)
        gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = cbxSetup7.SelectedIndex
        gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = CInt(txtActionDelay8.Text)
        gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = cbxSetup8.SelectedIndex
        gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = CInt(txtActionDelay9.Text)
        gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = cbxSetup9.SelectedIndex
        gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = CInt(txtActionDelay10.Text)
        gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = cbxSetup10.SelectedIndex
        gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = CInt(txtActionDelay11.Text)
        gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = cbxSetup11.SelectedIndex
        gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = CInt(txtActionDelay12.Text)
        gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = cbxSetup12.SelectedIndex
        gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = CInt(txtActionDelay13.Text)
        gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = cbxSetup13.SelectedIndex
        gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = CInt(txtActionDelay14.Text)
        gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = cbxSetup14.SelectedIndex
        gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = CInt(txtActionDelay15.Text)
        gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = cbxSetup15.SelectedIndex
        gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = CInt(txtActionDelay16.Text)
        gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = cbxSetup16.SelectedIndex

        ' One bad delay in any of the 16 rows stops the whole submit before anything is sent.
        If Err.Number <> 0 Then
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The count of 64 matches IntVal(0) to IntVal(63) above. Adding a row means changing both
        ' the packing and this count.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then ' Write integer data
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' By this point the integer block has already been written. If a real conversion now
        ' fails, the device keeps the new integer settings alongside its old real settings, and
        ' flash is not written.
        Err.Clear()
        ' Each row n takes three slots starting at 3*(n-1): set point, clear point, hold value.
        ' For example, row 16 fills RealVal(45) to RealVal(47). CSng parses using the current
        ' culture's decimal separator.
        gRealValStruc.RealVal(0) = CSng(txtSetPoint1.Text)
        gRealValStruc.RealVal(1) = CSng(txtClearPoint1.Text)
        gRealValStruc.RealVal(2) = CSng(txtHoldValue1.Text)
        gRealValStruc.RealVal(3) = CSng(txtSetPoint2.Text)
        gRealValStruc.RealVal(4) = CSng(txtClearPoint2.Text)
        gRealValStruc.RealVal(5) = CSng(txtHoldValue2.Text)
        gRealValStruc.RealVal(6) = CSng(txtSetPoint3.Text)
        gRealValStruc.RealVal(7) = CSng(txtClearPoint3.Text)
        gRealValStruc.RealVal(8) = CSng(txtHoldValue3.Text)
        gRealValStruc.RealVal(9) = CSng(txtSetPoint4.Text)
        gRealValStruc.RealVal(10) = CSng(txtClearPoint4.Text)
        gRealValStruc.RealVal(11) = CSng(txtHoldValue4.Text)
        gRealValStruc.RealVal(12) = CSng(txtSetPoint5.Text)
        gRealValStruc.RealVal(13) = CSng(txtClearPoint5.Text)
        gRealValStruc.RealVal(14) = CSng(txtHoldValue5.Text)
        gRealValStruc.RealVal(15) = CSng(txtSetPoint6.Text)
        gRealValStruc.RealVal(16) = CSng(txtClearPoint6.Text)
        gRealValStruc.RealVal(17) = CSng(txtHoldValue6.Text)
        gRealValStruc.RealVal(18) = CSng(txtSetPoint7.Text)
        gRealValStruc.RealVal(19) = CSng(txtClearPoint7.Text)
        gRealValStruc.RealVal(20) = CSng(txtHoldValue7.Text)
        gRealValStruc.RealVal(21) = CSng(txtSetPoint8.Text)
        gRealValStruc.RealVal(22) = CSng(txtClearPoint8.Text)
        gRealValStruc.RealVal(23) = CSng(txtHoldValue8.Text)
        gRealValStruc.RealVal(24) = CSng(txtSetPoint9.Text)
        gRealValStruc.RealVal(25) = CSng(txtClearPoint9.Text)
        gRealValStruc.RealVal(26) = CSng(txtHoldValue9.Text)
        gRealValStruc.RealVal(27) = CSng(txtSetPoint10.Text)
        gRealValStruc.RealVal(28) = CSng(txtClearPoint10.Text)
        gRealValStruc.RealVal(29) = CSng(txtHoldValue10.Text)
        gRealValStruc.RealVal(30) = CSng(txtSetPoint11.Text)
        gRealValStruc.RealVal(31) = CSng(txtClearPoint11.Text)
        gRealValStruc.RealVal(32) = CSng(txtHoldValue11.Text)
        gRealValStruc.RealVal(33) = CSng(txtSetPoint12.Text)
        gRealValStruc.RealVal(34) = CSng(txtClearPoint12.Text)
        gRealValStruc.RealVal(35) = CSng(txtHoldValue12.Text)
        gRealValStruc.RealVal(36) = CSng(txtSetPoint13.Text)
        gRealValStruc.RealVal(37) = CSng(txtClearPoint13.Text)
        gRealValStruc.RealVal(38) = CSng(txtHoldValue13.Text)
        gRealValStruc.RealVal(39) = CSng(txtSetPoint14.Text)
        gRealValStruc.RealVal(40) = CSng(txtClearPoint14.Text)
        gRealValStruc.RealVal(41) = CSng(txtHoldValue14.Text)
        gRealValStruc.RealVal(42) = CSng(txtSetPoint15.Text)
        gRealValStruc.RealVal(43) = CSng(txtClearPoint15.Text)
        gRealValStruc.RealVal(44) = CSng(txtHoldValue15.Text)
        gRealValStruc.RealVal(45) = CSng(txtSetPoint16.Text)
        gRealValStruc.RealVal(46) = CSng(txtClearPoint16.Text)
        gRealValStruc.RealVal(47) = CSng(txtHoldValue16.Text)

        ' Any unparsable set, clear or hold text in any row aborts the submit here, before the
        ' real block is sent.
        If Err.Number <> 0 Then
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This leaves a short gap between the integer write and the real write.
        Thread.Sleep(10)

        ' The count of 48 matches RealVal(0) to RealVal(47), which is 16 rows of three values.
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then '   Write Real Data
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The wait cursor is set again before the flash write, as in the other submit handlers.
        Me.Cursor = Cursors.WaitCursor

        ' The flash write is reached only when both block writes succeed. Its result is not
        ' checked, so the default cursor is restored either way.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Index 0 disables the hold textbox. Any other index enables it, including -1 when nothing is
    ''' selected.
    ''' </summary>
    Private Sub cbxHoldDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldDensity.SelectedIndexChanged

        If cbxHoldDensity.SelectedIndex = 0 Then ' disable textbox
            txtHoldDensity.Enabled = False
        Else
            txtHoldDensity.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This handler applies the same index-0 rule to the flow hold textbox.
    ''' </summary>
    Private Sub cbxHoldFlow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldFlow.SelectedIndexChanged

        If cbxHoldFlow.SelectedIndex = 0 Then ' disable textbox
            txtHoldFlow.Enabled = False
        Else
            txtHoldFlow.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This handler applies the same index-0 rule to the mass hold textbox.
    ''' </summary>
    Private Sub cbxHoldMass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldMass.SelectedIndexChanged

        If cbxHoldMass.SelectedIndex = 0 Then ' disable textbox
            txtHoldMass.Enabled = False
        Else
            txtHoldMass.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This handler applies the same index-0 rule to the temperature hold textbox.
    ''' </summary>
    Private Sub cbxHoldTemp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldTemp.SelectedIndexChanged

        If cbxHoldTemp.SelectedIndex = 0 Then ' disable textbox
            txtHoldTemp.Enabled = False
        Else
            txtHoldTemp.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' gApp is set to 1 only for the single write. The saved value is put back on both the failure
    ''' path and the success path, so every exit after this point restores it.
    ''' </summary>
    Private Sub btnCalSlopeFactor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalSlopeFactor.Click

        On Error Resume Next

        'Check password - added 12/18/2009
        Dim passwordOk As Boolean = False
        passwordOk = MDINGN.CheckEngPassword()
        If passwordOk = False Then Exit Sub

        Thread.Sleep(100)

        ' gtempApp is a shared global rather than a local. A nested change to it during the write
        ' would alter what gets restored.
        gtempApp = gApp
        gApp = 1

        Me.Cursor = Cursors.WaitCursor

        ' This sends a single fixed integer, 17, in slot 0. Unlike the alarm submit, it reads no
        ' form input.
        gIntValStruc.IntVal(0) = 17

        ' 300 + 1 targets address 301, and the count of 1 sends only IntVal(0). Slots above 0 keep
        ' whatever earlier handlers left in them but are not written.
        If MDINGN.ModbusWrite(300 + 1, 1, 16, gInttype, gSwapByte) = False Then ' Write integer data
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        ' gApp is restored before the flash write, so WriteFlash runs under the caller's original
        ' setting.
        gApp = gtempApp

        ' The cursor resets briefly and is then set back to the wait cursor for the flash write.
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor

        ' The flash write runs only if the command write succeeded.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cbxTotal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The selected totals option is written to one register, the display is refreshed, and flash
    ''' is written, in that order.
    ''' </summary>
    Private Sub btnSubmitAllTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitAllTotal.Click

        ' Only the ModbusWrite result is checked in this handler. Nothing here tests Err, so a
        ' runtime error is stepped over rather than stopping the flow.
        On Error Resume Next

        'Check password - added 12/18/2009
        Dim passwordOk As Boolean = False
        passwordOk = MDINGN.CheckEngPassword()
        If passwordOk = False Then Exit Sub

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' The index goes out unchanged, so -1 is sent if no option is chosen.
        gIntValStruc.IntVal(0) = cbxAllTotals.SelectedIndex

        ' 2228 + 1 gives address 2229, and only IntVal(0) is sent.
        If MDINGN.ModbusWrite(2228 + 1, 1, 16, gInttype, gSwapByte) = False Then ' Write integer data
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This pause separates the write from RefreshTotal.
        Thread.Sleep(10)

        ' RefreshTotal runs after a successful write and before the flash write.
        RefreshTotal()

        ' The wait cursor is set again after RefreshTotal and before WriteFlash.
        Me.Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Index 0 shows "N/A", and indexes 1 to 4 pick element 2 of the matching gM1Unit1 to gM4Unit1
    ''' array. A -1 index or one above 4 leaves txtEU1 unchanged.
    ''' </summary>
    Private Sub cbxTotalSource1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxTotalSource1.SelectedIndexChanged

        Select Case cbxTotalSource1.SelectedIndex

            ' Unlike the ReadMeaUnit routines, this choice is keyed on SelectedIndex, so it still
            ' works if the item texts are renamed but breaks if the items are reordered.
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

    End Sub

End Class
