' Loads the sixteen pressure-alarm rows on this form from the device and keeps each row's unit
' label matched to its chosen source. ReadAlm makes three Modbus reads in a fixed order: per-row
' integer settings, per-row real thresholds, then one status word. After each read returns True,
' its block takes the values from a shared global structure. The first read that fails ends the
' load. When all three succeed, ReadAlm refreshes every row's unit label and enables btnSubmitArm.
' The source combo boxes' change handlers call the same per-row ReadMeaUnit routines, which turn
' the selected source text into a unit string taken from the global measurement-unit arrays.
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

#Region "Presure Alarm Tab"
    ''' <summary>
    ''' Runs entirely on the UI thread: it sets the wait cursor, performs the reads with short
    ''' pauses between them and writes the controls directly, so the form does not respond until it
    ''' returns. A False from any read beeps, restores the cursor and returns. Controls filled by
    ''' earlier blocks keep their new values, and btnSubmitArm keeps whatever state it had before.
    ''' Only a run that gets through every block enables btnSubmitArm.
    ''' </summary>
    Private Sub ReadAlm()

        ' Any runtime error stops the load: the form beeps, restores the cursor and leaves
        ' submission disabled. A device value that is not a valid SelectedIndex stops it there.
        On Error GoTo ReadFailed
        ' Every exit restores this cursor: each of the three failed-read returns, the end of the
        ' success path and the ReadFailed handler.
        Me.Cursor = Cursors.WaitCursor

        ' The 64 integers form 16 rows of four values each: source, action delay, action and
        ' setup. Row n uses indices 4*(n-1) to 4*(n-1)+3. For example, row 5 takes indices 16, 17,
        ' 18 and 19.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) = True Then
            ' Assigning SelectedIndex raises cbxSourceID1_SelectedIndexChanged when the index
            ' actually changes, so ReadMeaUnit1 can run here, in the middle of this block, before
            ' the later rows are filled.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The integer goes into Text through Visual Basic's implicit conversion, so a stored
            ' 250 shows as "250".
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
            ' The first read failed, so no row control has been changed yet.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        ' Blocks the UI thread for 10 ms between this read and the next one.
        Threading.Thread.Sleep(10)

        ' The 48 reals form 16 rows of three values each: set point, clear point and hold value.
        ' Row n uses indices 3*(n-1) to 3*(n-1)+2. For example, row 10 takes indices 27, 28 and
        ' 29.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) = True Then
            ' Implicit conversion turns the real value into text, so its formatting, including the
            ' decimal separator, follows the current culture.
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
            ' When this read fails, the 64 integer-driven controls from the first block already
            ' show the new device values, while the threshold boxes keep their old text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        Threading.Thread.Sleep(10)

        ' Only the first element of gUIntValStruc.IntVal is used. Each of its low 16 bits drives
        ' one row's status, with bit n-1 belonging to row n.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) = True Then

            ' Shifts the wanted bit down to position 0 and masks off everything else. For example,
            ' a word of &H0005 gives 1 for shifts 0 and 2, so rows 1 and 3 show "Set" and the
            ' other fourteen rows show "Clear".
            If ((gUIntValStruc.IntVal(0) >> 0) And &H1) = &H1 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 1) And &H1) = &H1 Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 2) And &H1) = &H1 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 3) And &H1) = &H1 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 4) And &H1) = &H1 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 5) And &H1) = &H1 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 6) And &H1) = &H1 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 7) And &H1) = &H1 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 8) And &H1) = &H1 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 9) And &H1) = &H1 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 10) And &H1) = &H1 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 11) And &H1) = &H1 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 12) And &H1) = &H1 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 13) And &H1) = &H1 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If

            If ((gUIntValStruc.IntVal(0) >> 14) And &H1) = &H1 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If

            ' Bit 15 is the highest of the sixteen bits read and belongs to row 16.
            If ((gUIntValStruc.IntVal(0) >> 15) And &H1) = &H1 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            ' Both the integer block and the threshold block have already been applied here; only
            ' the status boxes keep their previous text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        ' The cursor returns to normal before the unit refresh. The ReadMeaUnit routines shown
        ' here only read cached arrays and the combo text, and make no device calls.
        Me.Cursor = Cursors.Default

        ' SelectedIndexChanged does not fire when a combo box already held the same index, so
        ' these explicit calls make sure every row's unit label matches the source value just
        ' loaded.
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


        ' btnSubmitArm is enabled only when all three reads and the unit refresh finish without a
        ' runtime error.
        btnSubmitArm.Enabled = True
        ' Without Exit Sub, the success path would fall through into ReadFailed and disable
        ' btnSubmitArm again.
        Exit Sub
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        btnSubmitArm.Enabled = False
    End Sub

   
    ''' <summary>
    ''' Each source combo box handler does the same thing. Any change of selection, whether made by
    ''' the user or by ReadAlm setting SelectedIndex, re-derives that row's unit label at once.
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

    ''' <summary>
    ''' Row 16 follows the same pattern as the other rows: handler n calls ReadMeaUnitn.
    ''' </summary>
    Private Sub cbxSourceID16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID16.SelectedIndexChanged
        ReadMeaUnit16()
    End Sub
    ''' <summary>
    ''' Picks the row-1 unit by matching the exact display text of cbxSourceID1, not its index. Text
    ''' that matches none of the five cases, such as an empty selection, leaves lblAlmUnit1
    ''' unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit1()

        Select Case cbxSourceID1.Text
            Case "Measurement #1"
                ' Every measurement case takes element 1 of its gMeasurementUnit array. For
                ' example, "Measurement #3" shows gMeasurementUnit3(1).
                lblAlmUnit1.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblAlmUnit1.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblAlmUnit1.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblAlmUnit1.Text = gMeasurementUnit4(1)
            ' "None" has no unit array to read from, so the label shows the literal "N/A".
            Case "None"
                lblAlmUnit1.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as row 1, applied to cbxSourceID2 and lblAlmUnit2.
    ''' </summary>
    Private Sub ReadMeaUnit2()

        Select Case cbxSourceID2.Text
            Case "Measurement #1"
                lblAlmUnit2.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblAlmUnit2.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblAlmUnit2.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblAlmUnit2.Text = gMeasurementUnit4(1)
            Case "None"
                lblAlmUnit2.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping, applied to cbxSourceID3 and lblAlmUnit3.
    ''' </summary>
    Private Sub ReadMeaUnit3()

        Select Case cbxSourceID3.Text
            Case "Measurement #1"
                lblAlmUnit3.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblAlmUnit3.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblAlmUnit3.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblAlmUnit3.Text = gMeasurementUnit4(1)
            Case "None"
                lblAlmUnit3.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping, applied to cbxSourceID4 and lblAlmUnit4.
    ''' </summary>
    Private Sub ReadMeaUnit4()

        Select Case cbxSourceID4.Text
            Case "Measurement #1"
                lblAlmUnit4.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblAlmUnit4.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblAlmUnit4.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblAlmUnit4.Text = gMeasurementUnit4(1)
            Case "None"
                lblAlmUnit4.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' From row 5 onward, the label written is lblUnit5, not an lblAlmUnit control. The mapping
    ''' from text to unit is the same as in rows 1 to 4.
    ''' </summary>
    Private Sub ReadMeaUnit5()

        Select Case cbxSourceID5.Text
            Case "Measurement #1"
                lblUnit5.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblUnit5.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblUnit5.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblUnit5.Text = gMeasurementUnit4(1)
            Case "None"
                lblUnit5.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Same mapping, applied to cbxSourceID6 and lblUnit6.
    ''' </summary>
    Private Sub ReadMeaUnit6()

        Select Case cbxSourceID6.Text
            Case "Measurement #1"
                lblUnit6.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblUnit6.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblUnit6.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblUnit6.Text = gMeasurementUnit4(1)
            Case "None"
                lblUnit6.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping, applied to cbxSourceID7 and lblUnit7. Text that matches no case leaves the
    ''' label unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit7()
        Select Case cbxSourceID7.Text
            Case "Measurement #1"
                lblUnit7.Text = gMeasurementUnit1(1)
            Case "Measurement #2"
                lblUnit7.Text = gMeasurementUnit2(1)
            Case "Measurement #3"
                lblUnit7.Text = gMeasurementUnit3(1)
            Case "Measurement #4"
                lblUnit7.Text = gMeasurementUnit4(1)
            Case "None"
                lblUnit7.Text = "N/A"
        End Select

    End Sub

#End Region

End Class
