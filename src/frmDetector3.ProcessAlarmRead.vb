Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows chart viewers 2 up to the selected count, calls t1 up to the matching tN in order, and
    ''' hides the viewers above the count. Values outside 1 to 10 match no case and change nothing.
    ''' WinChartViewer1 is never shown or hidden here.
    ''' </summary>
    Private Sub nudDetectorRTD_ValueChanged(sender As Object, e As EventArgs) Handles nudDetectorRTD.ValueChanged

        ' Select Case True runs only the first Case whose comparison is True. nudDetectorRTD.Value
        ' is a Decimal, so a fractional value such as 2.5 equals none of the whole numbers and
        ' leaves every viewer as it was.
        Select Case True
            ' At 1 only the first channel remains, so t1 runs and then viewers 2 to 10 are all
            ' hidden.
            Case nudDetectorRTD.Value = 1

                t1()
                WinChartViewer2.Visible = False
                WinChartViewer3.Visible = False
                WinChartViewer4.Visible = False
                WinChartViewer5.Visible = False
                WinChartViewer6.Visible = False
                WinChartViewer7.Visible = False
                WinChartViewer8.Visible = False
                WinChartViewer9.Visible = False
                WinChartViewer10.Visible = False

            ' Only cases 2 and 3 set WinChartViewer11 visible; no case hides it.
            Case nudDetectorRTD.Value = 2
                WinChartViewer11.Visible = True
                WinChartViewer2.Visible = True

                ' In this case t1 runs once before t1 and t2 run together.
                t1()

                t1()
                t2()

                ' Hiding the viewers above the count matters when the count goes down. Going from
                ' 8 to 2, for example, hides viewers 3 to 8 that the earlier selection had shown.
                WinChartViewer3.Visible = False
                WinChartViewer4.Visible = False
                WinChartViewer5.Visible = False
                WinChartViewer6.Visible = False
                WinChartViewer7.Visible = False
                WinChartViewer8.Visible = False
                WinChartViewer9.Visible = False
                WinChartViewer10.Visible = False

            Case nudDetectorRTD.Value = 3
                WinChartViewer11.Visible = True
                WinChartViewer2.Visible = True
                WinChartViewer3.Visible = True
                t1()
                t2()
                t3()
                WinChartViewer4.Visible = False
                WinChartViewer5.Visible = False
                WinChartViewer6.Visible = False
                WinChartViewer7.Visible = False
                WinChartViewer8.Visible = False
                WinChartViewer9.Visible = False
                WinChartViewer10.Visible = False

            Case nudDetectorRTD.Value = 4
                WinChartViewer2.Visible = True
                WinChartViewer3.Visible = True
                WinChartViewer4.Visible = True

                ' From case 2 on, the tN calls come after the matching viewers are made visible
                ' and before the higher ones are hidden.
                t1()
                t2()
                t3()
                t4()

                WinChartViewer5.Visible = False
                WinChartViewer6.Visible = False
                WinChartViewer7.Visible = False
                WinChartViewer8.Visible = False
                WinChartViewer9.Visible = False
                WinChartViewer10.Visible = False

            Case nudDetectorRTD.Value = 5

                WinChartViewer2.Visible = True
                WinChartViewer3.Visible = True
                WinChartViewer4.Visible = True
                WinChartViewer5.Visible = True

                t1()
                t2()
                t3()
                t4()
                t5()
                WinChartViewer6.Visible = False
                WinChartViewer7.Visible = False
                WinChartViewer8.Visible = False
                WinChartViewer9.Visible = False
                WinChartViewer10.Visible = False


            Case nudDetectorRTD.Value = 6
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

            ' For example, at 7 viewers 2 to 7 are shown, t1 through t7 run in order, and viewers
            ' 8, 9 and 10 are hidden.
            Case nudDetectorRTD.Value = 7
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


            Case nudDetectorRTD.Value = 8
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

            Case nudDetectorRTD.Value = 9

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

                ' At 9, viewer 10 is the only one above the count.
                WinChartViewer10.Visible = False

            ' At 10 every viewer from 2 to 10 is visible, so nothing is hidden.
            Case nudDetectorRTD.Value = 10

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
        End Select
    End Sub

    ''' <summary>
    ''' Calls t1 only, whatever the channel count.
    ''' </summary>
    Private Sub btnRefreshRTD_Click(sender As Object, e As EventArgs) Handles btnRefreshRTD.Click

        t1()

    End Sub


    ''' <summary>
    ''' Fills the alarm settings and alarm states of all 16 channels from three Modbus reads, in
    ''' order. Each block runs only if the read before it succeeded, and the wait cursor stays on
    ''' until the end or a failure exit.
    ''' </summary>
    Private Sub RefreshOne()

        ' Any runtime error here, such as a device value outside a combo box's item range or a
        ' ModbusRead call that throws, ends the refresh: beep, restore the cursor and disable
        ' btnSubmitArm.
        On Error GoTo RefreshFailed

        ' The wait cursor is set before the first read so that it covers all three reads and both
        ' pauses. Each exit path below restores it on its own.
        Me.Cursor = Cursors.WaitCursor

        ' Reads 64 integers, four per channel for 16 channels, in the order source ID, action
        ' delay, action, message. Channel n uses indices 4(n-1) to 4(n-1)+3, so channel 5 uses 16
        ' to 19.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then

            ' A buffer value of -1 clears the combo box selection. A value at or past the item
            ' count raises an error and jumps to RefreshFailed, with the channels before it
            ' already filled in.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The integer is converted to text implicitly, so a delay of 250 shows as "250".
            txtActionDelay1.Text = gIntValStruc.IntVal(1)
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxMSG1.SelectedIndex = gIntValStruc.IntVal(3)
            ' Channel 2 starts at index 4, right after channel 1's four values.
            cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            txtActionDelay2.Text = gIntValStruc.IntVal(5)
            cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            cbxMSG2.SelectedIndex = gIntValStruc.IntVal(7)
            cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            txtActionDelay3.Text = gIntValStruc.IntVal(9)
            cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            cbxMSG3.SelectedIndex = gIntValStruc.IntVal(11)
            cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            txtActionDelay4.Text = gIntValStruc.IntVal(13)
            cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            cbxMSG4.SelectedIndex = gIntValStruc.IntVal(15)
            cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            txtActionDelay5.Text = gIntValStruc.IntVal(17)
            cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            cbxMSG5.SelectedIndex = gIntValStruc.IntVal(19)
            cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            txtActionDelay6.Text = gIntValStruc.IntVal(21)
            cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            cbxMSG6.SelectedIndex = gIntValStruc.IntVal(23)
            cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            txtActionDelay7.Text = gIntValStruc.IntVal(25)
            cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            cbxMSG7.SelectedIndex = gIntValStruc.IntVal(27)
            cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            txtActionDelay8.Text = gIntValStruc.IntVal(29)
            cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            cbxMSG8.SelectedIndex = gIntValStruc.IntVal(31)
            cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            txtActionDelay9.Text = gIntValStruc.IntVal(33)
            cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            cbxMSG9.SelectedIndex = gIntValStruc.IntVal(35)
            cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            txtActionDelay10.Text = gIntValStruc.IntVal(37)
            cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            cbxMSG10.SelectedIndex = gIntValStruc.IntVal(39)
            cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            txtActionDelay11.Text = gIntValStruc.IntVal(41)
            cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            cbxMSG11.SelectedIndex = gIntValStruc.IntVal(43)
            cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            txtActionDelay12.Text = gIntValStruc.IntVal(45)
            cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            cbxMSG12.SelectedIndex = gIntValStruc.IntVal(47)
            cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            txtActionDelay13.Text = gIntValStruc.IntVal(49)
            cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            cbxMSG13.SelectedIndex = gIntValStruc.IntVal(51)
            cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            txtActionDelay14.Text = gIntValStruc.IntVal(53)
            cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            cbxMSG14.SelectedIndex = gIntValStruc.IntVal(55)
            cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            txtActionDelay15.Text = gIntValStruc.IntVal(57)
            cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            cbxMSG15.SelectedIndex = gIntValStruc.IntVal(59)
            ' Channel 16 takes indices 60 to 63, the last four of the 64 values read.
            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = gIntValStruc.IntVal(61)
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            cbxMSG16.SelectedIndex = gIntValStruc.IntVal(63)
        Else
            ' On a failed read, beep, restore the cursor and stop. The later reads are skipped and
            ' btnSubmitArm is left as it was.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            ' Exit Sub skips the cursor reset near the end of this method, so the reset has to
            ' happen here.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Blocks the calling thread for 50 ms before the next request.
        Threading.Thread.Sleep(50)

        ' Reads 48 real values, three per channel, in the order set point, clear point, hold
        ' value. Channel n uses indices 3(n-1) to 3(n-1)+2, so channel 16 uses 45 to 47.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
            ' Each real value becomes the text box's text through implicit conversion. Index 0 is
            ' channel 1's set point, and each later channel shifts by three.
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
            ' Channel 16 takes indices 45 to 47, the last three of the 48 values read.
            txtSetPoint16.Text = gRealValStruc.RealVal(45)
            txtClearPoint16.Text = gRealValStruc.RealVal(46)
            txtHoldValue16.Text = gRealValStruc.RealVal(47)
        Else
            ' A failure here leaves the integer fields from the first read on screen. The
            ' real-value boxes and alarm states keep their earlier text, and btnSubmitArm is not
            ' changed.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This is the same 50 ms pause, placed before the third read.
        Threading.Thread.Sleep(50)

        ' One input register holds all 16 alarm states, one bit per channel: bit n-1 is channel n.
        ' A value of &H0005 shows channels 1 and 3 as Set and the rest as Clear.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then

            ' A nonzero And result converts to True, so only the tested bit decides the text.
            If gUIntValStruc.IntVal(0) And &H1 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If

            ' &H2 is bit 1, which is channel 2.
            If gUIntValStruc.IntVal(0) And &H2 Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H4 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H8 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If

            ' &H10 is bit 4, which is channel 5.
            If gUIntValStruc.IntVal(0) And &H10 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H20 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H40 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H80 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If

            ' &H100 is bit 8, which is channel 9, the first channel in the register's upper byte.
            If gUIntValStruc.IntVal(0) And &H100 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H200 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H400 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H800 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H1000 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H2000 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And &H4000 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If

            ' &H8000 is bit 15, the last of the 16 channels.
            If gUIntValStruc.IntVal(0) And &H8000 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            ' When only the third read fails, the alarm settings and points are already updated,
            ' but every txtAlarmStatus box keeps its earlier Set or Clear text.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' On the success path the cursor is reset before the button is enabled.
        Me.Cursor = Cursors.Default

        ' Reached only after all three reads returned True; every failure path exits before this
        ' line.
        btnSubmitArm.Enabled = True
        ' Without this Exit Sub, a successful refresh would fall through into RefreshFailed, beep
        ' and disable btnSubmitArm again.
        Exit Sub

' Control reaches this label only from the On Error handler. Any fields filled before the error
' stay on the form. An out-of-range combo index on channel 5, for example, leaves channels 1 to 4
' updated.
RefreshFailed:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        ' Only a later RefreshOne that completes all three reads enables the button again.
        btnSubmitArm.Enabled = False

    End Sub

    ''' <summary>
    ''' This button calls ReadOnce, the same routine that the other refresh buttons and the Timer1
    ''' auto refresh use.
    ''' </summary>
    Private Sub btnRefreshArm_Click(sender As Object, e As EventArgs) Handles btnRefreshArm.Click

        ' Any cursor handling or error reporting depends on ReadOnce, because this handler adds
        ' none.
        ReadOnce()

    End Sub

    ''' <summary>
    ''' This handler follows the same shutdown steps as the other cancel buttons, but it leaves
    ''' gRefresh and Timer1 as they are. The D and R cancel buttons clear gRefresh, and Button1 and
    ''' Button3 also stop Timer1.
    ''' </summary>
    Private Sub btnCancelArm_Click(sender As Object, e As EventArgs) Handles btnCancelArm.Click


        ' The flag and the timer are stopped before Dispose, so no timer tick arrives after the
        ' form's controls are gone.
        gReadContinue = False
        dataRateTimer.Enabled = False

        ' Setting Checked to True raises freezePB's CheckedChanged only if the box was unchecked.
        ' Either way, it happens while the form still exists, before Dispose.
        freezePB.Checked = True

        ' Disposing the form also closes it.
        Me.Dispose()

    End Sub

End Class
