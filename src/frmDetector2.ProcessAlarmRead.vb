Imports ZENBEZO.GlobalVar
Imports ZENBEZO.ZALTEVIAFunction
Imports ZENBEZO.CRC16
Imports System.IO.Ports
Imports System.Math
Imports System.Threading.Thread
Imports System.DateTime
Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    '=======================================================================================
    '=Event Handler
    '=======================================================================================
    Private Sub nudDetectorRTD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetectorRTD.ValueChanged
        ' Each branch shows the viewers up to the chosen count and hides every higher-numbered
        ' one, so lowering the count removes charts left from a larger selection. Values outside 1
        ' to 10 match no branch and change nothing.
        If nudDetectorRTD.Value = 1 Then
            ' With a count of 1, t1 is the only routine called and viewers 2 to 10 are hidden.
            ' WinChartViewer11 is not touched in this branch, so it keeps whatever visibility an
            ' earlier selection gave it.
            t1()
            WinChartViewer2.Visible = False
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            ' WinChartViewer10 is the last one hidden, so all nine viewers from 2 to 10 are off
            ' after a count of 1.
            WinChartViewer10.Visible = False
        ElseIf nudDetectorRTD.Value = 2 Then
            ' WinChartViewer11 is made visible only in the 2 and 3 branches. Counts of 1 and of 4
            ' and up leave its visibility unchanged.
            WinChartViewer11.Visible = True
            WinChartViewer2.Visible = True
            ' As in every branch from 2 upward, the viewers are switched on before the t routines
            ' run, and the higher ones are hidden only after them.
            t1()
            t1()
            t2()
            ' Everything from viewer 3 up is hidden, so going from a count of 5 down to 2 turns
            ' off viewers 3, 4 and 5.
            WinChartViewer3.Visible = False
            WinChartViewer4.Visible = False
            WinChartViewer5.Visible = False
            WinChartViewer6.Visible = False
            WinChartViewer7.Visible = False
            WinChartViewer8.Visible = False
            WinChartViewer9.Visible = False
            WinChartViewer10.Visible = False
        ElseIf nudDetectorRTD.Value = 3 Then
            WinChartViewer11.Visible = True
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            ' For a count of 3 the routines t1 to t3 run in ascending order, and from here up the
            ' number of t calls equals the chosen count.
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
        ElseIf nudDetectorRTD.Value = 4 Then
            ' From a count of 4 upward WinChartViewer11 is left as it was, so it stays visible
            ' after a change from 2 or 3.
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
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
        ElseIf nudDetectorRTD.Value = 5 Then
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
        ElseIf nudDetectorRTD.Value = 6 Then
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
        ElseIf nudDetectorRTD.Value = 7 Then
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
        ElseIf nudDetectorRTD.Value = 8 Then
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
            ' A count of 8 leaves only viewers 9 and 10 to hide.
            WinChartViewer10.Visible = False
        ElseIf nudDetectorRTD.Value = 9 Then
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
            ' A count of 9 leaves only viewer 10 to hide.
            WinChartViewer10.Visible = False
        ElseIf nudDetectorRTD.Value = 10 Then
            ' At a count of 10 every viewer from 2 to 10 is shown, so this is the only branch that
            ' hides nothing.
            WinChartViewer2.Visible = True
            WinChartViewer3.Visible = True
            WinChartViewer4.Visible = True
            WinChartViewer5.Visible = True
            WinChartViewer6.Visible = True
            WinChartViewer7.Visible = True
            WinChartViewer8.Visible = True
            WinChartViewer9.Visible = True
            WinChartViewer10.Visible = True
            ' t1 through t10 run in ascending order, and only after every viewer has been made
            ' visible.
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
        End If
    End Sub

    ''' <summary>
    ''' Only t1 runs here, whatever count nudDetectorRTD currently holds.
    ''' </summary>
    Private Sub btnRefreshRTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshRTD.Click
        ' Viewers 2 to 10 and the routines t2 to t10 are not touched, so a higher count chosen
        ' earlier keeps its viewers in their current state.
        t1()
    End Sub

    ''' <summary>
    ''' Loads the alarm settings, the set, clear and hold values, and the alarm status word for 16
    ''' alarms. Each read starts only after the one before it succeeded.
    ''' </summary>
    Private Sub RefreshOne()
        ' Any run-time error, including a device value outside a combo box's item range, stops the
        ' load and leaves btnSubmitArm disabled.
        On Error GoTo ReadFailed
        ' The wait cursor is set before the first read so that it stays up through all three reads
        ' and both 50 ms pauses, and every exit below sets it back to Default.
        Cursor = Cursors.WaitCursor
        ' Sixty-four values come back, 4 per alarm for 16 alarms: source ID, action delay, action
        ' and message. Alarm n starts at index 4*(n-1), so alarm 3 uses indexes 8 to 11.
        If MDINGN.ModbusRead(&H8C1, 64, 3, gInttype, gSwapByte) Then
            ' Device codes go straight into SelectedIndex, so each combo box must list its items
            ' in the same order as the device's codes.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The delay is the only one of the four values written as text, so any integer shows.
            ' The other three raise an error when outside their combo box's range, which jumps to
            ' ReadFailed and leaves every later alarm showing its old values.
            txtActionDelay1.Text = CStr(gIntValStruc.IntVal(1))
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxMSG1.SelectedIndex = gIntValStruc.IntVal(3)
            cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            txtActionDelay2.Text = CStr(gIntValStruc.IntVal(5))
            cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            cbxMSG2.SelectedIndex = gIntValStruc.IntVal(7)
            cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            txtActionDelay3.Text = CStr(gIntValStruc.IntVal(9))
            cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            cbxMSG3.SelectedIndex = gIntValStruc.IntVal(11)
            cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            txtActionDelay4.Text = CStr(gIntValStruc.IntVal(13))
            cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            cbxMSG4.SelectedIndex = gIntValStruc.IntVal(15)
            cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            txtActionDelay5.Text = CStr(gIntValStruc.IntVal(17))
            cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            cbxMSG5.SelectedIndex = gIntValStruc.IntVal(19)
            cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            txtActionDelay6.Text = CStr(gIntValStruc.IntVal(21))
            cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            cbxMSG6.SelectedIndex = gIntValStruc.IntVal(23)
            cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            txtActionDelay7.Text = CStr(gIntValStruc.IntVal(25))
            cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            cbxMSG7.SelectedIndex = gIntValStruc.IntVal(27)
            cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            txtActionDelay8.Text = CStr(gIntValStruc.IntVal(29))
            cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            cbxMSG8.SelectedIndex = gIntValStruc.IntVal(31)
            cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            txtActionDelay9.Text = CStr(gIntValStruc.IntVal(33))
            cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            cbxMSG9.SelectedIndex = gIntValStruc.IntVal(35)
            cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            txtActionDelay10.Text = CStr(gIntValStruc.IntVal(37))
            cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            cbxMSG10.SelectedIndex = gIntValStruc.IntVal(39)
            cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            txtActionDelay11.Text = CStr(gIntValStruc.IntVal(41))
            cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            cbxMSG11.SelectedIndex = gIntValStruc.IntVal(43)
            cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            txtActionDelay12.Text = CStr(gIntValStruc.IntVal(45))
            cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            cbxMSG12.SelectedIndex = gIntValStruc.IntVal(47)
            cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            txtActionDelay13.Text = CStr(gIntValStruc.IntVal(49))
            cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            cbxMSG13.SelectedIndex = gIntValStruc.IntVal(51)
            cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            txtActionDelay14.Text = CStr(gIntValStruc.IntVal(53))
            cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            cbxMSG14.SelectedIndex = gIntValStruc.IntVal(55)
            cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            txtActionDelay15.Text = CStr(gIntValStruc.IntVal(57))
            cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            cbxMSG15.SelectedIndex = gIntValStruc.IntVal(59)
            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = CStr(gIntValStruc.IntVal(61))
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            ' Alarm 16 uses indexes 60 to 63, the last of the 64 values, so the count passed to
            ' the read must stay four times the number of alarms.
            cbxMSG16.SelectedIndex = gIntValStruc.IntVal(63)
        Else
            ' A failed read stops here. This section and every later one keep their earlier
            ' values, and btnSubmitArm is not enabled by this call.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Keeps 50 ms between consecutive Modbus requests.
        Sleep(50)

        ' Forty-eight values come back, 3 per alarm: set point, clear point and hold value. Alarm
        ' n starts at index 3*(n-1), so alarm 10 uses indexes 27 to 29.
        If MDINGN.ModbusRead(&H1109, 48, 3, gRealtype, gSwapByte) Then
            ' Each real value becomes the box's text through Visual Basic's implicit
            ' number-to-string conversion, so the decimal separator follows the current culture
            ' rather than a fixed format.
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
            ' Index 47 is the last of the 48 values, matching three values for each of 16 alarms,
            ' so adding an alarm means raising the read count by three.
            txtHoldValue16.Text = gRealValStruc.RealVal(47)
        Else
            ' Same early exit as the first read. The alarm settings above stay as just loaded, but
            ' the points and status keep their earlier values.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' A second 50 ms pause separates the point read from the status read, and Thread.Sleep
        ' blocks whichever thread runs RefreshOne for that whole time.
        Sleep(50)

        ' One status word holds alarm k in bit k-1, so the masks run from 1 to 32768 for the 16
        ' alarms. A word of 5 (bits 0 and 2) shows alarms 1 and 3 as Set and the other 14 as
        ' Clear.
        If MDINGN.ModbusRead(&H803, 1, 4, gUInttype, gSwapByte) Then
            ' Alarm Status 1-16
            If (gUIntValStruc.IntVal(0) And 1UL) <> 0 Then
                ' The status comes from gUIntValStruc, matching the gUInttype argument, just as
                ' the first read pairs gIntValStruc with gInttype and the second pairs
                ' gRealValStruc with gRealtype. Changing a type argument therefore means changing
                ' the structure read after it.
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2UL) <> 0 Then
                ' Only the masks 1 to 32768 are tested, so bits above 15 in the status value have
                ' no effect on any of these boxes.
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4UL) <> 0 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8UL) <> 0 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16UL) <> 0 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 32UL) <> 0 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 64UL) <> 0 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 128UL) <> 0 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 256UL) <> 0 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 512UL) <> 0 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 1024UL) <> 0 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2048UL) <> 0 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4096UL) <> 0 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8192UL) <> 0 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16384UL) <> 0 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 32768UL) <> 0 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            ' A failed status read leaves all 16 status boxes as they were, while the settings and
            ' points above are already refreshed.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Only the success path gets here. Each failure branch restores the cursor itself before
        ' leaving.
        Cursor = Cursors.Default

        ' Submit is enabled only after all three reads have succeeded, so it is never turned on by
        ' a partial load.
        btnSubmitArm.Enabled = True
        ' Without this exit the success path would fall through into ReadFailed and disable the
        ' submit button it has just enabled.
        Exit Sub

' Reached only through On Error, from a failing read call or a failing assignment at any point
' after the wait cursor went up.
ReadFailed:
        ' Only this path turns submit off. A read that returns false leaves the button in whatever
        ' state an earlier call left it.
        btnSubmitArm.Enabled = False
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        ' The cursor is restored here as well, because an error can strike before any failure
        ' branch has had a chance to reset it.
        Cursor = Cursors.Default
    End Sub

    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ' The refresh button hands the whole read to ReadOnce, so the steps it performs are set
        ' there and not in RefreshOne.
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Closes the view without reading from or writing to the device.
    ''' </summary>
    Private Sub btnCancelArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelArm.Click
        ' The shared gReadContinue flag is cleared first, so any code that checks it sees False
        ' before the form is gone.
        gReadContinue = False
        ' The timer is switched off before Dispose, so no further Tick is raised on the disposed
        ' form.
        dataRateTimer.Enabled = False
        ' freezePB is checked before Dispose, so any change handler it raises still runs against
        ' live controls. If the box is already checked, no change event is raised.
        freezePB.Checked = True
        ' Nothing in this form can be used after this call.
        Me.Dispose()
    End Sub

End Class
