' Loads sixteen alarm definitions from the connected device into this form and keeps each alarm's
' unit label in step with its chosen source. ReadAlm makes three reads in a fixed order: an
' integer block with four values per alarm, a real block with three values per alarm, and one word
' whose bits give each alarm's Set or Clear state. The results arrive through the shared
' gIntValStruc, gRealValStruc and gUIntValStruc structures. A failed read beeps and stops, so
' later blocks are not read. After all three reads succeed, the unit labels are refreshed through
' the ReadMeaUnit routines, which the source combo handlers also call, and the submit button is
' enabled.
Imports ZENBEZO.GlobalVar
Imports System.IO.Ports
Imports ZENBEZO.Utility
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every alarm field from the device and enables btnSubmitArm only after all three reads
    ''' succeed. Each read's values are taken from its global result structure right after the call,
    ''' so the order is read, copy, pause, then the next read. Another read made in between would
    ''' overwrite a shared structure before its values were copied.
    ''' </summary>
    Private Sub ReadAlm()
        ' Any runtime error stops the load: the form beeps, restores the cursor and leaves
        ' submission disabled. If the device returns a source, action or setup index outside a
        ' combo box's item range, setting SelectedIndex fails and the load stops there.
        On Error GoTo ReadFailed
        ' The wait cursor stays until one of the exits restores it: a failed-read branch, the
        ' ReadFailed handler or the normal end.
        Me.Cursor = Cursors.WaitCursor
        ' The first block holds 64 integers, four per alarm in the order source, delay, action,
        ' setup. Alarm n uses indexes 4*(n-1) to 4*(n-1)+3.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then
            ' Setting a source index raises that combo's SelectedIndexChanged, which calls
            ' ReadMeaUnit1, but only when the new index differs from the current one.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The delay is shown as the plain decimal text of the integer the device returned.
            txtActionDelay1.Text = CStr(gIntValStruc.IntVal(1))
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxSetup1.SelectedIndex = gIntValStruc.IntVal(3)

            ' Alarm 2 starts at index 4. The same pattern gives alarm 16 indexes 60 to 63, the
            ' last entries of the 64-value block.
            cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            txtActionDelay2.Text = CStr(gIntValStruc.IntVal(5))
            cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            cbxSetup2.SelectedIndex = gIntValStruc.IntVal(7)

            cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            txtActionDelay3.Text = CStr(gIntValStruc.IntVal(9))
            cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            cbxSetup3.SelectedIndex = gIntValStruc.IntVal(11)

            cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            txtActionDelay4.Text = CStr(gIntValStruc.IntVal(13))
            cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            cbxSetup4.SelectedIndex = gIntValStruc.IntVal(15)

            cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            txtActionDelay5.Text = CStr(gIntValStruc.IntVal(17))
            cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            cbxSetup5.SelectedIndex = gIntValStruc.IntVal(19)

            cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            txtActionDelay6.Text = CStr(gIntValStruc.IntVal(21))
            cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            cbxSetup6.SelectedIndex = gIntValStruc.IntVal(23)

            cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            txtActionDelay7.Text = CStr(gIntValStruc.IntVal(25))
            cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            cbxSetup7.SelectedIndex = gIntValStruc.IntVal(27)

            cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            txtActionDelay8.Text = CStr(gIntValStruc.IntVal(29))
            cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            cbxSetup8.SelectedIndex = gIntValStruc.IntVal(31)

            cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            txtActionDelay9.Text = CStr(gIntValStruc.IntVal(33))
            cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            cbxSetup9.SelectedIndex = gIntValStruc.IntVal(35)

            cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            txtActionDelay10.Text = CStr(gIntValStruc.IntVal(37))
            cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            cbxSetup10.SelectedIndex = gIntValStruc.IntVal(39)

            cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            txtActionDelay11.Text = CStr(gIntValStruc.IntVal(41))
            cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            cbxSetup11.SelectedIndex = gIntValStruc.IntVal(43)

            cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            txtActionDelay12.Text = CStr(gIntValStruc.IntVal(45))
            cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            cbxSetup12.SelectedIndex = gIntValStruc.IntVal(47)

            cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            txtActionDelay13.Text = CStr(gIntValStruc.IntVal(49))
            cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            cbxSetup13.SelectedIndex = gIntValStruc.IntVal(51)

            cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            txtActionDelay14.Text = CStr(gIntValStruc.IntVal(53))
            cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            cbxSetup14.SelectedIndex = gIntValStruc.IntVal(55)

            cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            txtActionDelay15.Text = CStr(gIntValStruc.IntVal(57))
            cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            cbxSetup15.SelectedIndex = gIntValStruc.IntVal(59)

            ' Alarm 16 ends at IntVal(63), so the whole integer block is used.
            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = CStr(gIntValStruc.IntVal(61))
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            cbxSetup16.SelectedIndex = gIntValStruc.IntVal(63)

        Else 'An error occurred.
            ' Only the cursor is restored on this path. The submit button keeps its current state,
            ' and no later block is read.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A 10 ms pause separates this request from the next one.
        System.Threading.Thread.Sleep(10)

        ' The second block holds 48 real values, three per alarm in the order set point, clear
        ' point, hold value. For example, alarm 10 uses 3*9 = 27, so it reads indexes 27, 28 and
        ' 29.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
            ' CStr formats each real number with the current culture's number format, so the
            ' decimal separator follows the machine's regional settings.
            txtSetPoint1.Text = CStr(gRealValStruc.RealVal(0))
            txtClearPoint1.Text = CStr(gRealValStruc.RealVal(1))
            txtHoldValue1.Text = CStr(gRealValStruc.RealVal(2))

            txtSetPoint2.Text = CStr(gRealValStruc.RealVal(3))
            txtClearPoint2.Text = CStr(gRealValStruc.RealVal(4))
            txtHoldValue2.Text = CStr(gRealValStruc.RealVal(5))

            txtSetPoint3.Text = CStr(gRealValStruc.RealVal(6))
            txtClearPoint3.Text = CStr(gRealValStruc.RealVal(7))
            txtHoldValue3.Text = CStr(gRealValStruc.RealVal(8))

            txtSetPoint4.Text = CStr(gRealValStruc.RealVal(9))
            txtClearPoint4.Text = CStr(gRealValStruc.RealVal(10))
            txtHoldValue4.Text = CStr(gRealValStruc.RealVal(11))

            txtSetPoint5.Text = CStr(gRealValStruc.RealVal(12))
            txtClearPoint5.Text = CStr(gRealValStruc.RealVal(13))
            txtHoldValue5.Text = CStr(gRealValStruc.RealVal(14))

            txtSetPoint6.Text = CStr(gRealValStruc.RealVal(15))
            txtClearPoint6.Text = CStr(gRealValStruc.RealVal(16))
            txtHoldValue6.Text = CStr(gRealValStruc.RealVal(17))

            txtSetPoint7.Text = CStr(gRealValStruc.RealVal(18))
            txtClearPoint7.Text = CStr(gRealValStruc.RealVal(19))
            txtHoldValue7.Text = CStr(gRealValStruc.RealVal(20))

            txtSetPoint8.Text = CStr(gRealValStruc.RealVal(21))
            txtClearPoint8.Text = CStr(gRealValStruc.RealVal(22))
            txtHoldValue8.Text = CStr(gRealValStruc.RealVal(23))

            txtSetPoint9.Text = CStr(gRealValStruc.RealVal(24))
            txtClearPoint9.Text = CStr(gRealValStruc.RealVal(25))
            txtHoldValue9.Text = CStr(gRealValStruc.RealVal(26))

            txtSetPoint10.Text = CStr(gRealValStruc.RealVal(27))
            txtClearPoint10.Text = CStr(gRealValStruc.RealVal(28))
            txtHoldValue10.Text = CStr(gRealValStruc.RealVal(29))

            txtSetPoint11.Text = CStr(gRealValStruc.RealVal(30))
            txtClearPoint11.Text = CStr(gRealValStruc.RealVal(31))
            txtHoldValue11.Text = CStr(gRealValStruc.RealVal(32))

            txtSetPoint12.Text = CStr(gRealValStruc.RealVal(33))
            txtClearPoint12.Text = CStr(gRealValStruc.RealVal(34))
            txtHoldValue12.Text = CStr(gRealValStruc.RealVal(35))

            txtSetPoint13.Text = CStr(gRealValStruc.RealVal(36))
            txtClearPoint13.Text = CStr(gRealValStruc.RealVal(37))
            txtHoldValue13.Text = CStr(gRealValStruc.RealVal(38))

            txtSetPoint14.Text = CStr(gRealValStruc.RealVal(39))
            txtClearPoint14.Text = CStr(gRealValStruc.RealVal(40))
            txtHoldValue14.Text = CStr(gRealValStruc.RealVal(41))

            txtSetPoint15.Text = CStr(gRealValStruc.RealVal(42))
            txtClearPoint15.Text = CStr(gRealValStruc.RealVal(43))
            txtHoldValue15.Text = CStr(gRealValStruc.RealVal(44))

            ' Alarm 16 uses indexes 45 to 47, the last three of the 48-value block.
            txtSetPoint16.Text = CStr(gRealValStruc.RealVal(45))
            txtClearPoint16.Text = CStr(gRealValStruc.RealVal(46))
            txtHoldValue16.Text = CStr(gRealValStruc.RealVal(47))
        Else 'An error occurred.
            ' If this read fails, the integer fields from the first block are already on screen,
            ' while the real-valued fields keep their earlier text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Only the first value of this read is used. Its sixteen low bits give the status of the
        ' sixteen alarms.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then
            ' Bit n-1 belongs to alarm n. For example, a word of 5 (binary 101) shows alarms 1 and
            ' 3 as Set and every other alarm as Clear.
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

            ' The value 256 is bit 8, so it gives the status of alarm 9.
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
            ' The value 32768 is bit 15, the top bit of a 16-bit word, so it gives the status of
            ' alarm 16.
            If (gUIntValStruc.IntVal(0) And 32768) <> 0 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If

        Else 'An error occurred.
            ' A failure here leaves the first two blocks already shown, while the status boxes
            ' keep their earlier text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The cursor is restored before the labels are refreshed, and it has already been restored
        ' on each failure path above.
        Me.Cursor = Cursors.Default
        ' Every label is refreshed here because a source combo whose loaded index matched its old
        ' index raised no change event, so its unit label could otherwise show the wrong unit. For
        ' labels that did change, this repeats the same lookup and gives the same result.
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
        ' The submit button is enabled only when control reaches this point, after every read and
        ' every label refresh completed without a runtime error.
        btnSubmitArm.Enabled = True
        Exit Sub
' On Error sends any runtime error from the steps above to this point, including an out-of-range
' SelectedIndex.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        btnSubmitArm.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs both when the user picks a source and when ReadAlm sets the index, so the unit label
    ''' follows each change of source.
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
    ''' Sets alarm 1's unit label from the source combo's displayed text, not from its index, so it
    ''' depends on the exact item captions. Each measurement caption maps to element 2 of the
    ''' matching gMeasurementUnit array. "None" maps to N/A, and any other text leaves the label as
    ''' it was.
    ''' </summary>
    Private Sub ReadMeaUnit1()
        Select Case cbxSourceID1.Text
            Case "Measurement #1"
                lblAlmUnit1.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblAlmUnit1.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblAlmUnit1.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblAlmUnit1.Text = gMeasurementUnit4(2)
            ' Selecting "None" gives a fixed N/A instead of looking up a unit array.
            Case "None"
                lblAlmUnit1.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same caption-to-unit mapping as ReadMeaUnit1, applied to alarm 2's combo and label.
    ''' </summary>
    Private Sub ReadMeaUnit2()
        Select Case cbxSourceID2.Text
            Case "Measurement #1"
                lblAlmUnit2.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblAlmUnit2.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblAlmUnit2.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblAlmUnit2.Text = gMeasurementUnit4(2)
            Case "None"
                lblAlmUnit2.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same mapping for alarm 3. Text that matches no case leaves lblAlmUnit3 unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit3()
        Select Case cbxSourceID3.Text
            Case "Measurement #1"
                lblAlmUnit3.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblAlmUnit3.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblAlmUnit3.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblAlmUnit3.Text = gMeasurementUnit4(2)
            Case "None"
                lblAlmUnit3.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same mapping for alarm 4 and writes to lblAlmUnit4.
    ''' </summary>
    Private Sub ReadMeaUnit4()
        Select Case cbxSourceID4.Text
            Case "Measurement #1"
                lblAlmUnit4.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblAlmUnit4.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblAlmUnit4.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblAlmUnit4.Text = gMeasurementUnit4(2)
            Case "None"
                lblAlmUnit4.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same mapping for alarm 5, but its result goes to lblUnit5, not to a label in the
    ''' lblAlmUnit series.
    ''' </summary>
    Private Sub ReadMeaUnit5()
        Select Case cbxSourceID5.Text
            Case "Measurement #1"
                lblUnit5.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit5.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit5.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit5.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit5.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same mapping for alarm 6 and writes to lblUnit6.
    ''' </summary>
    Private Sub ReadMeaUnit6()
        Select Case cbxSourceID6.Text
            Case "Measurement #1"
                lblUnit6.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit6.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit6.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit6.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit6.Text = "N/A"
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same mapping for alarm 7 and writes to lblUnit7. Text that matches no case leaves
    ''' the label unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit7()
        Select Case cbxSourceID7.Text
            Case "Measurement #1"
                lblUnit7.Text = gMeasurementUnit1(2)
            Case "Measurement #2"
                lblUnit7.Text = gMeasurementUnit2(2)
            Case "Measurement #3"
                lblUnit7.Text = gMeasurementUnit3(2)
            Case "Measurement #4"
                lblUnit7.Text = gMeasurementUnit4(2)
            Case "None"
                lblUnit7.Text = "N/A"
        End Select
    End Sub
End Class
