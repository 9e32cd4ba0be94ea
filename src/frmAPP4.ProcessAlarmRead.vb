' Reads the setup and live state of sixteen alarm channels from a device over Modbus and shows
' them on the form. The reads go in a fixed order: an integer block (four values per channel), a
' real block (three values per channel), then a status word with one bit per channel. After each
' successful ModbusRead, the code copies the results out of the shared globals gIntValStruc,
' gRealValStruc and gUIntValStruc into the controls. Once all three reads succeed, the unit label
' of every channel is refreshed from its source combo box through the ReadMeaUnit routines, which
' the source combo handlers also call.
Imports System.Threading

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables btnSubmitArm only when all three reads and all sixteen unit refreshes finish without
    ''' a run-time error. A read that returns False takes an early Exit Sub instead of the error
    ''' handler, so btnSubmitArm keeps whatever state it had before. The earlier blocks stay filled
    ''' and the later ones keep their old values.
    ''' </summary>
    Private Sub ReadAlm()


        ' Any run-time error, such as a device value outside a combo box's item range, jumps to
        ' the handler at the end, which beeps, restores the cursor and disables submitting.
        On Error GoTo ReadAlmError

        ' Every path out of this routine sets the cursor back to Default: each early exit, the
        ' normal end and the error handler.
        Me.Cursor = Cursors.WaitCursor

        ' The integer results are read as 64 entries, four per channel in the order source, delay,
        ' action, setup. Channel n uses indexes 4*(n-1) to 4*(n-1)+3; for example, channel 5 takes
        ' entries 16, 17, 18 and 19.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) = True Then
            ' Setting SelectedIndex to a new value raises the combo's SelectedIndexChanged, so the
            ' matching ReadMeaUnit routine may already run here, before the explicit refresh at
            ' the end. An index outside the combo's items raises an error that goes to
            ' ReadAlmError.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The integer is turned into text by implicit conversion when it is assigned to Text.
            txtActionDelay1.Text = gIntValStruc.IntVal(1)
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxSetup1.SelectedIndex = gIntValStruc.IntVal(3)
            cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            txtActionDelay2.Text = gIntValStruc.IntVal(5)
            cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            cbxSetup2.SelectedIndex = gIntValStruc.IntVal(7)
            cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            txtActionDelay3.Text = gIntValStruc.IntVal(9)
            cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            cbxSetup3.SelectedIndex = gIntValStruc.IntVal(11)
            cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            txtActionDelay4.Text = gIntValStruc.IntVal(13)
            cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            cbxSetup4.SelectedIndex = gIntValStruc.IntVal(15)
            cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            txtActionDelay5.Text = gIntValStruc.IntVal(17)
            cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            cbxSetup5.SelectedIndex = gIntValStruc.IntVal(19)
            cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            txtActionDelay6.Text = gIntValStruc.IntVal(21)
            cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            cbxSetup6.SelectedIndex = gIntValStruc.IntVal(23)
            cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            txtActionDelay7.Text = gIntValStruc.IntVal(25)
            cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            cbxSetup7.SelectedIndex = gIntValStruc.IntVal(27)
            cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            txtActionDelay8.Text = gIntValStruc.IntVal(29)
            cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            cbxSetup8.SelectedIndex = gIntValStruc.IntVal(31)
            cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            txtActionDelay9.Text = gIntValStruc.IntVal(33)
            cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            cbxSetup9.SelectedIndex = gIntValStruc.IntVal(35)
            cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            txtActionDelay10.Text = gIntValStruc.IntVal(37)
            cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            cbxSetup10.SelectedIndex = gIntValStruc.IntVal(39)
            cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            txtActionDelay11.Text = gIntValStruc.IntVal(41)
            cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            cbxSetup11.SelectedIndex = gIntValStruc.IntVal(43)
            cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            txtActionDelay12.Text = gIntValStruc.IntVal(45)
            cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            cbxSetup12.SelectedIndex = gIntValStruc.IntVal(47)
            cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            txtActionDelay13.Text = gIntValStruc.IntVal(49)
            cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            cbxSetup13.SelectedIndex = gIntValStruc.IntVal(51)
            cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            txtActionDelay14.Text = gIntValStruc.IntVal(53)
            cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            cbxSetup14.SelectedIndex = gIntValStruc.IntVal(55)
            cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            txtActionDelay15.Text = gIntValStruc.IntVal(57)
            cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            cbxSetup15.SelectedIndex = gIntValStruc.IntVal(59)
            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = gIntValStruc.IntVal(61)
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            cbxSetup16.SelectedIndex = gIntValStruc.IntVal(63)
        Else
            ' On a failed integer read, nothing on the form is changed except the cursor, and the
            ' real and status reads are skipped.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Blocks the UI thread for 10 ms so that consecutive device requests are spaced apart; the
        ' same pause sits between the second and third reads.
        Thread.Sleep(10)
        ' The real results are read as 48 entries, three per channel in the order set point, clear
        ' point, hold value. Channel n uses indexes 3*(n-1) to 3*(n-1)+2; for example, channel 5
        ' takes 12, 13 and 14, and channel 16 takes 45, 46 and 47.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) = True Then
            ' Each real value is converted to text implicitly, so the number format follows the
            ' default conversion rules rather than a fixed pattern.
            txtSetPoint1.Text = gRealValStruc.RealVal(0)
            txtClearPoint1.Text = gRealValStruc.RealVal(1)
            txtHoldValue1.Text = gRealValStruc.RealVal(2)
            txtSetPoint2.Text = gRealValStruc.RealVal(3)
            txtClearPoint2.Text = gRealValStruc.RealVal(4)
            txtHoldValue2.Text = gRealValStruc.RealVal(5)
            txtSetPoint3.Text = gRealValStruc.RealVal(6)
            txtClearPoint3.Text = gRealValStruc.RealVal(7)
            txtHoldValue3.Text = gRealValStruc.RealVal(8)
            txtSetPoint4.Text = gRealValStruc.RealVal(9)
            txtClearPoint4.Text = gRealValStruc.RealVal(10)
            txtHoldValue4.Text = gRealValStruc.RealVal(11)
            txtSetPoint5.Text = gRealValStruc.RealVal(12)
            txtClearPoint5.Text = gRealValStruc.RealVal(13)
            txtHoldValue5.Text = gRealValStruc.RealVal(14)
            txtSetPoint6.Text = gRealValStruc.RealVal(15)
            txtClearPoint6.Text = gRealValStruc.RealVal(16)
            txtHoldValue6.Text = gRealValStruc.RealVal(17)
            txtSetPoint7.Text = gRealValStruc.RealVal(18)
            txtClearPoint7.Text = gRealValStruc.RealVal(19)
            txtHoldValue7.Text = gRealValStruc.RealVal(20)
            txtSetPoint8.Text = gRealValStruc.RealVal(21)
            txtClearPoint8.Text = gRealValStruc.RealVal(22)
            txtHoldValue8.Text = gRealValStruc.RealVal(23)
            txtSetPoint9.Text = gRealValStruc.RealVal(24)
            txtClearPoint9.Text = gRealValStruc.RealVal(25)
            txtHoldValue9.Text = gRealValStruc.RealVal(26)
            txtSetPoint10.Text = gRealValStruc.RealVal(27)
            txtClearPoint10.Text = gRealValStruc.RealVal(28)
            txtHoldValue10.Text = gRealValStruc.RealVal(29)
            txtSetPoint11.Text = gRealValStruc.RealVal(30)
            txtClearPoint11.Text = gRealValStruc.RealVal(31)
            txtHoldValue11.Text = gRealValStruc.RealVal(32)
            txtSetPoint12.Text = gRealValStruc.RealVal(33)
            txtClearPoint12.Text = gRealValStruc.RealVal(34)
            txtHoldValue12.Text = gRealValStruc.RealVal(35)
            txtSetPoint13.Text = gRealValStruc.RealVal(36)
            txtClearPoint13.Text = gRealValStruc.RealVal(37)
            txtHoldValue13.Text = gRealValStruc.RealVal(38)
            txtSetPoint14.Text = gRealValStruc.RealVal(39)
            txtClearPoint14.Text = gRealValStruc.RealVal(40)
            txtHoldValue14.Text = gRealValStruc.RealVal(41)
            txtSetPoint15.Text = gRealValStruc.RealVal(42)
            txtClearPoint15.Text = gRealValStruc.RealVal(43)
            txtHoldValue15.Text = gRealValStruc.RealVal(44)
            txtSetPoint16.Text = gRealValStruc.RealVal(45)
            txtClearPoint16.Text = gRealValStruc.RealVal(46)
            txtHoldValue16.Text = gRealValStruc.RealVal(47)
        Else
            ' On a failed real read, the integer fields already filled from the first read stay on
            ' screen, and the status texts keep their previous contents.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Only entry 0 of the unsigned result is used. It is one word in which bit n-1 holds the
        ' state of channel n.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) = True Then
            ' Channel n is tested with mask 2^(n-1). For example, a word of 5 (bits 0 and 2) shows
            ' channels 1 and 3 as Set and the other fourteen as Clear.
            If (gUIntValStruc.IntVal(0) And 1) <> 0 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2) <> 0 Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4) <> 0 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8) <> 0 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16) <> 0 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 32) <> 0 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 64) <> 0 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 128) <> 0 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 256) <> 0 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 512) <> 0 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 1024) <> 0 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2048) <> 0 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4096) <> 0 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8192) <> 0 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16384) <> 0 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If
            ' 32768 is bit 15, the highest bit of a 16-bit word. Because the word comes from the
            ' unsigned buffer, this test is a plain positive mask.
            If (gUIntValStruc.IntVal(0) And 32768) <> 0 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            ' On a failed status read, the unit labels are not refreshed and submitting is not
            ' enabled.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The cursor is restored before the unit refresh, because those routines only read the
        ' global unit arrays and the combo text; they do no device I/O.
        Me.Cursor = Cursors.Default

        ' The explicit calls are needed because SelectedIndexChanged fires only when the index
        ' actually changes. A source combo that already held the value just read would otherwise
        ' keep an outdated unit label.
        ReadMeaUnit1()
        ReadMeaUnit2()
        ReadMeaUnit3()
        ReadMeaUnit4()
        ReadMeaUnit5()
        ReadMeaUnit6()
        ReadMeaUnit7()
        ReadMeaUnit8()
        ReadMeaUnit9()
        ReadMeaUnit10()
        ReadMeaUnit11()
        ReadMeaUnit12()
        ReadMeaUnit13()
        ReadMeaUnit14()
        ReadMeaUnit15()
        ReadMeaUnit16()

        ' This line is reached only when no statement above raised an error, including the sixteen
        ' unit refreshes.
        btnSubmitArm.Enabled = True
        Exit Sub
' Errors from any step land here: a bad SelectedIndex, a failing conversion, or an error inside a
' ReadMeaUnit routine. Controls filled before the error keep their new values, but submitting is
' turned off.
ReadAlmError:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        btnSubmitArm.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs both when the user picks a source and when ReadAlm assigns a different SelectedIndex,
    ''' so the unit label follows the source choice either way.
    ''' </summary>
    Private Sub cbxSourceID1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID1.SelectedIndexChanged
        ReadMeaUnit1()
    End Sub

    Private Sub cbxSourceID2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID2.SelectedIndexChanged
        ReadMeaUnit2()
    End Sub

    Private Sub cbxSourceID3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID3.SelectedIndexChanged
        ReadMeaUnit3()
    End Sub

    Private Sub cbxSourceID4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID4.SelectedIndexChanged
        ReadMeaUnit4()
    End Sub

    Private Sub cbxSourceID5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID5.SelectedIndexChanged
        ReadMeaUnit5()
    End Sub

    Private Sub cbxSourceID6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID6.SelectedIndexChanged
        ReadMeaUnit6()
    End Sub

    Private Sub cbxSourceID7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID7.SelectedIndexChanged
        ReadMeaUnit7()
    End Sub

    Private Sub cbxSourceID8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID8.SelectedIndexChanged
        ReadMeaUnit8()
    End Sub

    Private Sub cbxSourceID9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID9.SelectedIndexChanged
        ReadMeaUnit9()
    End Sub

    Private Sub cbxSourceID10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID10.SelectedIndexChanged
        ReadMeaUnit10()
    End Sub

    Private Sub cbxSourceID11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID11.SelectedIndexChanged
        ReadMeaUnit11()
    End Sub

    Private Sub cbxSourceID12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID12.SelectedIndexChanged
        ReadMeaUnit12()
    End Sub

    Private Sub cbxSourceID13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID13.SelectedIndexChanged
        ReadMeaUnit13()
    End Sub

    Private Sub cbxSourceID14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID14.SelectedIndexChanged
        ReadMeaUnit14()
    End Sub

    Private Sub cbxSourceID15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID15.SelectedIndexChanged
        ReadMeaUnit15()
    End Sub

    Private Sub cbxSourceID16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID16.SelectedIndexChanged
        ReadMeaUnit16()
    End Sub

    ''' <summary>
    ''' Chooses the label text by matching the combo's displayed text against four fixed measurement
    ''' names, or "None". Each match copies element 3 of the corresponding global unit array. If the
    ''' text matches none of the five cases, for example when nothing is selected and the text is
    ''' empty, the label keeps its previous text. Renaming the combo items without updating these
    ''' strings would stop the label from updating.
    ''' </summary>
    Private Sub ReadMeaUnit1()
        Select Case cbxSourceID1.Text
            Case "Measurement #1"
                ' Element 3 of the unit array is read on every call, so that array must hold at
                ' least four elements whenever a source is chosen.
                lblAlmUnit1.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblAlmUnit1.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblAlmUnit1.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblAlmUnit1.Text = gMeasurementUnit4(3)
            ' "None" shows a fixed "N/A" instead of reading any unit array.
            Case "None"
                lblAlmUnit1.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as ReadMeaUnit1, applied to channel 2's source combo and label.
    ''' </summary>
    Private Sub ReadMeaUnit2()
        Select Case cbxSourceID2.Text
            Case "Measurement #1"
                lblAlmUnit2.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblAlmUnit2.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblAlmUnit2.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblAlmUnit2.Text = gMeasurementUnit4(3)
            Case "None"
                lblAlmUnit2.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping, driven by cbxSourceID3 and written to lblAlmUnit3.
    ''' </summary>
    Private Sub ReadMeaUnit3()
        Select Case cbxSourceID3.Text
            Case "Measurement #1"
                lblAlmUnit3.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblAlmUnit3.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblAlmUnit3.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblAlmUnit3.Text = gMeasurementUnit4(3)
            Case "None"
                lblAlmUnit3.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping, driven by cbxSourceID4 and written to lblAlmUnit4.
    ''' </summary>
    Private Sub ReadMeaUnit4()
        Select Case cbxSourceID4.Text
            Case "Measurement #1"
                lblAlmUnit4.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblAlmUnit4.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblAlmUnit4.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblAlmUnit4.Text = gMeasurementUnit4(3)
            Case "None"
                lblAlmUnit4.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping for channel 5, but the result goes to lblUnit5 rather than to a label in the
    ''' lblAlmUnit series. Any change to the channel 5 label has to use that name.
    ''' </summary>
    Private Sub ReadMeaUnit5()
        Select Case cbxSourceID5.Text
            Case "Measurement #1"
                lblUnit5.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblUnit5.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblUnit5.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblUnit5.Text = gMeasurementUnit4(3)
            Case "None"
                lblUnit5.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Same mapping for channel 6, writing to lblUnit6.
    ''' </summary>
    Private Sub ReadMeaUnit6()
        Select Case cbxSourceID6.Text
            Case "Measurement #1"
                lblUnit6.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblUnit6.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblUnit6.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblUnit6.Text = gMeasurementUnit4(3)
            Case "None"
                lblUnit6.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Same mapping for channel 7, writing to lblUnit7. An unmatched source text again leaves the
    ''' label unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit7()
        Select Case cbxSourceID7.Text
            Case "Measurement #1"
                lblUnit7.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                lblUnit7.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                lblUnit7.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                lblUnit7.Text = gMeasurementUnit4(3)
            Case "None"
                lblUnit7.Text = "N/A"
        End Select
    End Sub
End Class
