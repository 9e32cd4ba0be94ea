' Sends alarm, totalizer and calibration settings from the form's controls to the device through
' MDINGN.ModbusWrite, then commits them with MDINGN.WriteFlash. Each submit handler first passes
' MDINGN.CheckEngPassword and then fills the shared gIntValStruc.IntVal or gRealValStruc.RealVal
' buffer. It then calls ModbusWrite with a count equal to the number of slots it filled: 64
' integers, 48 reals, or a single integer. A zero return or a caught conversion error plays a beep
' and stops before flash. Because the buffers are shared globals, each one is filled immediately
' before its write. The smaller handlers update unit labels from the shared unit arrays and toggle
' hold text boxes.
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Drawing2D
Imports System.Threading

Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form
    
#Region "Read Measurement Units"
    ''' <summary>
    ''' Puts into lblUnit8 element 0 of the gMeasurementUnitN array named by cbxSourceID8's text, or
    ''' "N/A" for "None". Text matching none of the five cases, including an empty box, leaves the
    ''' label as it was.
    ''' </summary>
    Private Sub ReadMeaUnit8()
        Select Case cbxSourceID8.Text.ToString
            Case "Measurement #1"
                lblUnit8.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit8.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit8.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit8.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit8.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Same mapping for row 9, so a row with no source picked keeps whatever unit it last showed.
    ''' </summary>
    Private Sub ReadMeaUnit9()
        Select Case cbxSourceID9.Text.ToString
            Case "Measurement #1"
                lblUnit9.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit9.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit9.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit9.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit9.Text = "N/A"
        End Select
    End Sub
    Private Sub ReadMeaUnit10()
        Select Case cbxSourceID10.Text.ToString
            Case "Measurement #1"
                lblUnit10.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit10.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit10.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit10.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit10.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Rows 8 to 16 each have their own copy of this mapping, so a new measurement source must be
    ''' added as a Case in every one of them.
    ''' </summary>
    Private Sub ReadMeaUnit11()
        Select Case cbxSourceID11.Text.ToString
            Case "Measurement #1"
                lblUnit11.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit11.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit11.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit11.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit11.Text = "N/A"
        End Select
    End Sub
    Private Sub ReadMeaUnit12()
        Select Case cbxSourceID12.Text.ToString
            Case "Measurement #1"
                lblUnit12.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit12.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit12.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit12.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit12.Text = "N/A"
        End Select
    End Sub
    Private Sub ReadMeaUnit13()
        Select Case cbxSourceID13.Text.ToString
            Case "Measurement #1"
                lblUnit13.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit13.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit13.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit13.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit13.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' For example, choosing "Measurement #3" in cbxSourceID14 shows gMeasurementUnit3(0) in
    ''' lblUnit14.
    ''' </summary>
    Private Sub ReadMeaUnit14()
        Select Case cbxSourceID14.Text.ToString
            Case "Measurement #1"
                lblUnit14.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit14.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit14.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit14.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit14.Text = "N/A"
        End Select
    End Sub
    Private Sub ReadMeaUnit15()
        Select Case cbxSourceID15.Text.ToString
            Case "Measurement #1"
                lblUnit15.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit15.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit15.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit15.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit15.Text = "N/A"
        End Select
    End Sub
    Private Sub ReadMeaUnit16()
        Select Case cbxSourceID16.Text.ToString
            Case "Measurement #1"
                lblUnit16.Text = gMeasurementUnit1(0)
            Case "Measurement #2"
                lblUnit16.Text = gMeasurementUnit2(0)
            Case "Measurement #3"
                lblUnit16.Text = gMeasurementUnit3(0)
            Case "Measurement #4"
                lblUnit16.Text = gMeasurementUnit4(0)
            Case "None"
                lblUnit16.Text = "N/A"
        End Select
    End Sub


#End Region

#Region "Aramed Out Range Alarm"
    ''' <summary>
    ''' Packs all sixteen alarm rows into two register blocks. The integer settings go first, then
    ''' the real thresholds, and flash is written only if both blocks were accepted.
    ''' </summary>
    Private Sub btnSubmitArm_Click(sender As Object, e As EventArgs) Handles btnSubmitArm.Click

        
        ' A runtime error moves on to the next statement instead of raising, so the Err.Number
        ' tests before each write are the only thing that holds back bad input.
        On Error Resume Next

        ' A failed password check leaves before the cursor changes, so nothing needs restoring.
        If (MDINGN.CheckEngPassword() = False) Then Exit Sub

        ' Blocks the UI thread for 100 ms before the first write.
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Clears any error left from the password check so that only errors from filling the
        ' buffer below cancel the integer write.
        Err.Clear()
        ' Four integers per alarm in the order source, delay, action, setup, so alarm n starts at
        ' slot 4*(n-1); for example, alarm 16 fills slots 60 to 63. A combo box with nothing
        ' selected gives a SelectedIndex of -1, and that value is sent as it is.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' Under On Error Resume Next, delay text that CInt cannot convert skips this assignment,
        ' and the submit then stops before anything is sent.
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

        ' OrElse skips ModbusWrite entirely when a conversion failed. In either failure case the
        ' cursor is reset here because the handler returns early.
        If (Err.Number <> 0 OrElse MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = 0) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Three reals go out per alarm in the order set point, clear point, hold value, so alarm n
        ' starts at slot 3*(n-1); alarm 16 fills slots 45 to 47. Text that cannot be converted
        ' stops the submit before the reals are sent.
        Err.Clear()
        ' Assigning text to a real slot relies on implicit conversion. Empty or non-numeric text
        ' raises an error that is swallowed, and the Err.Number test below then catches it.
        gRealValStruc.RealVal(0) = txtSetPoint1.Text
        gRealValStruc.RealVal(1) = txtClearPoint1.Text
        gRealValStruc.RealVal(2) = txtHoldValue1.Text
        gRealValStruc.RealVal(3) = txtSetPoint2.Text
        gRealValStruc.RealVal(4) = txtClearPoint2.Text
        gRealValStruc.RealVal(5) = txtHoldValue2.Text
        gRealValStruc.RealVal(6) = txtSetPoint3.Text
        gRealValStruc.RealVal(7) = txtClearPoint3.Text
        gRealValStruc.RealVal(8) = txtHoldValue3.Text
        gRealValStruc.RealVal(9) = txtSetPoint4.Text
        gRealValStruc.RealVal(10) = txtClearPoint4.Text
        gRealValStruc.RealVal(11) = txtHoldValue4.Text
        gRealValStruc.RealVal(12) = txtSetPoint5.Text
        gRealValStruc.RealVal(13) = txtClearPoint5.Text
        gRealValStruc.RealVal(14) = txtHoldValue5.Text
        gRealValStruc.RealVal(15) = txtSetPoint6.Text
        gRealValStruc.RealVal(16) = txtClearPoint6.Text
        gRealValStruc.RealVal(17) = txtHoldValue6.Text
        gRealValStruc.RealVal(18) = txtSetPoint7.Text
        gRealValStruc.RealVal(19) = txtClearPoint7.Text
        gRealValStruc.RealVal(20) = txtHoldValue7.Text
        gRealValStruc.RealVal(21) = txtSetPoint8.Text
        gRealValStruc.RealVal(22) = txtClearPoint8.Text
        gRealValStruc.RealVal(23) = txtHoldValue8.Text
        gRealValStruc.RealVal(24) = txtSetPoint9.Text
        gRealValStruc.RealVal(25) = txtClearPoint9.Text
        gRealValStruc.RealVal(26) = txtHoldValue9.Text
        gRealValStruc.RealVal(27) = txtSetPoint10.Text
        gRealValStruc.RealVal(28) = txtClearPoint10.Text
        gRealValStruc.RealVal(29) = txtHoldValue10.Text
        gRealValStruc.RealVal(30) = txtSetPoint11.Text
        gRealValStruc.RealVal(31) = txtClearPoint11.Text
        gRealValStruc.RealVal(32) = txtHoldValue11.Text
        gRealValStruc.RealVal(33) = txtSetPoint12.Text
        gRealValStruc.RealVal(34) = txtClearPoint12.Text
        gRealValStruc.RealVal(35) = txtHoldValue12.Text
        gRealValStruc.RealVal(36) = txtSetPoint13.Text
        gRealValStruc.RealVal(37) = txtClearPoint13.Text
        gRealValStruc.RealVal(38) = txtHoldValue13.Text
        gRealValStruc.RealVal(39) = txtSetPoint14.Text
        gRealValStruc.RealVal(40) = txtClearPoint14.Text
        gRealValStruc.RealVal(41) = txtHoldValue14.Text
        gRealValStruc.RealVal(42) = txtSetPoint15.Text
        gRealValStruc.RealVal(43) = txtClearPoint15.Text
        gRealValStruc.RealVal(44) = txtHoldValue15.Text
        gRealValStruc.RealVal(45) = txtSetPoint16.Text
        gRealValStruc.RealVal(46) = txtClearPoint16.Text
        gRealValStruc.RealVal(47) = txtHoldValue16.Text


        ' Gives a 10 ms pause between the integer block and the real block.
        System.Threading.Thread.Sleep(10)

        ' If this write fails, the integer block sent above has already reached the device, but
        ' WriteFlash is not called.
        If (Err.Number <> 0 OrElse MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = 0) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' WriteFlash runs only after both blocks were written, and its result is not examined
        ' here.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub
#End Region

#Region "Hold Measuremen"
    ''' <summary>
    ''' Index 0 disables the hold value box. Any other index, including -1 when the selection is
    ''' cleared, enables it.
    ''' </summary>
    Private Sub cbxHoldDensity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxHoldDensity.SelectedIndexChanged
        If (cbxHoldDensity.SelectedIndex = 0) Then
            txtHoldDensity.Enabled = False
        Else
            txtHoldDensity.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the flow hold value.
    ''' </summary>
    Private Sub cbxHoldFlow_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxHoldFlow.SelectedIndexChanged
        If (cbxHoldFlow.SelectedIndex = 0) Then
            txtHoldFlow.Enabled = False
        Else
            txtHoldFlow.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the mass hold value.
    ''' </summary>
    Private Sub cbxHoldMass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxHoldMass.SelectedIndexChanged
        If (cbxHoldMass.SelectedIndex = 0) Then
            txtHoldMass.Enabled = False
        Else
            txtHoldMass.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the temperature hold value.
    ''' </summary>
    Private Sub cbxHoldTemp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxHoldTemp.SelectedIndexChanged
        If (cbxHoldTemp.SelectedIndex = 0) Then
            txtHoldTemp.Enabled = False
        Else
            txtHoldTemp.Enabled = True
        End If
    End Sub

#End Region

#Region "Calibration Slope Factor"
    ''' <summary>
    ''' Writes the fixed integer 9 as a one-register block and then writes flash. gApp is held at 1
    ''' only around that ModbusWrite call and is restored from gtempApp on both the failure path and
    ''' the success path.
    ''' </summary>
    Private Sub btnCalSlopeFactor_Click(sender As Object, e As EventArgs) Handles btnCalSlopeFactor.Click

        On Error Resume Next

        If (MDINGN.CheckEngPassword() = False) Then Exit Sub

        System.Threading.Thread.Sleep(100)
        ' gtempApp is a shared field, so it holds the saved gApp only until this handler restores
        ' it.
        gtempApp = gApp
        gApp = 1
        Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = 9
        If (MDINGN.ModbusWrite(301, 1, 16, gInttype, gSwapByte) = 0) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        ' gApp must be restored before WriteFlash so that the flash step runs with the earlier
        ' gApp value.
        gApp = gtempApp
        Cursor = Cursors.Default
        ' The cursor switches back to waiting for the flash step, matching the pattern of the
        ' other submit handlers.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub
#End Region

#Region "Total Setup"
    Private Sub cbxTotal2_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Sends the selected index of cbxAllTotals as one integer. It then calls RefreshTotal and
    ''' writes flash.
    ''' </summary>
    Private Sub btnSubmitAllTotal_Click(sender As Object, e As EventArgs) Handles btnSubmitAllTotal.Click


        ' This handler never checks Err.Number, so only a zero return from ModbusWrite stops it.
        ' An error elsewhere is passed over silently.
        On Error Resume Next

        If (MDINGN.CheckEngPassword() = False) Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' A combo box with no selection sends -1.
        gIntValStruc.IntVal(0) = cbxAllTotals.SelectedIndex

        If (MDINGN.ModbusWrite(2229, 1, 16, gInttype, gSwapByte) = 0) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' RefreshTotal runs 10 ms after a successful write and before WriteFlash.
        System.Threading.Thread.Sleep(10)
        RefreshTotal()
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Index 1 to 4 shows element 0 of gM1Unit1 to gM4Unit1 in txtEU1, and index 0 shows "N/A". For
    ''' example, index 2 shows gM2Unit1(0). An index of -1 matches no case, so the text stays
    ''' unchanged.
    ''' </summary>
    Private Sub cbxTotalSource1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxTotalSource1.SelectedIndexChanged


        Select Case cbxTotalSource1.SelectedIndex

            Case 0
                txtEU1.Text = "N/A"

            Case 1
                txtEU1.Text = gM1Unit1(0)

            Case 2
                txtEU1.Text = gM2Unit1(0)

            Case 3
                txtEU1.Text = gM3Unit1(0)

            Case 4
                txtEU1.Text = gM4Unit1(0)

        End Select


    End Sub

#End Region


End Class
