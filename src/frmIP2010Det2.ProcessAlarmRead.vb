' Loads detector alarm settings and live alarm states from a device over Modbus into the form's
' controls, and switches up to ten chart viewers on a numeric selector. RefreshOne makes three
' reads in a fixed order: integer configuration words, then real-valued thresholds, then one alarm
' status word. It waits 50 ms between reads and takes each result from the shared GlobalVar value
' structures. A read that reports failure or raises an error ends the sequence with a beep and the
' default cursor, and RefreshOne enables btnSubmitArm only after all three reads succeed. The
' cancel handler stops the shared read flag and the timer before it disposes the form.
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Data.SqlClient

Partial Public Class frmIP2010Det2

    ''' <summary>
    ''' Each selector value N from 1 to 10 shows WinChartViewer2 through WinChartViewerN, hides the
    ''' viewers above N up to WinChartViewer10, and calls t1 through tN in that order. For example,
    ''' 4 shows viewers 2 to 4, hides 5 to 10, and calls t1, t2, t3 and t4. A value outside 1 to 10
    ''' matches no branch and changes nothing.
    ''' </summary>
    Private Sub nudDetectorRTD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetectorRTD.ValueChanged
        ' With 1 no viewer from 2 upward is shown, and t1 runs before the others are hidden.
        If nudDetectorRTD.Value = 1 Then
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

        ElseIf nudDetectorRTD.Value = 2 Then
            WinChartViewer11.Visible = True
            WinChartViewer2.Visible = True
            t1()
            t1()
            t2()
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
            ' From this branch upward the viewers are made visible before the t calls and the rest
            ' are hidden after them.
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
            WinChartViewer10.Visible = False
        ElseIf nudDetectorRTD.Value = 10 Then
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
        End If
    End Sub

    ''' <summary>
    ''' Calls only t1, whatever nudDetectorRTD currently shows, so t2 to t10 are not called from
    ''' this button.
    ''' </summary>
    Private Sub btnRefreshRTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshRTD.Click
        t1()
    End Sub

    ''' <summary>
    ''' Fills the 16 alarm rows from three device reads. Row k uses integer entries 4(k-1) to
    ''' 4(k-1)+3, real entries 3(k-1) to 3(k-1)+2, and bit k-1 of the status word. Controls filled
    ''' before a later read fails keep their new values, so a partial failure leaves the rows
    ''' holding a mix of new and earlier data.
    ''' </summary>
    Private Sub RefreshOne()
        ' A failing statement, such as a value read from the device outside the item range of its
        ' combo box, jumps to ReadFailed, which stops the load and leaves btnSubmitArm disabled.
        On Error GoTo ReadFailed

        ' The wait cursor stays on for the whole sequence, and every exit path below sets the
        ' default cursor back.
        Cursor = Windows.Forms.Cursors.WaitCursor

        ' On success the 64 integers are taken from GlobalVar.gIntValStruc.IntVal, four per row in
        ' the order source, delay, action and message; row 5, for example, uses entries 16, 17, 18
        ' and 19.
        If MDINGN.ModbusRead(GlobalVar.DETECTOR_2241_MEMREAD, GlobalVar.DETECTOR_64_16BIT, 3, gInttype, gSwapByte) = True Then
            cbxSourceID1.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
            ' The Integer is turned into its decimal text by implicit conversion, so 30 appears as
            ' "30".
            txtActionDelay1.Text = GlobalVar.gIntValStruc.IntVal(1)
            cbxAction1.SelectedIndex = GlobalVar.gIntValStruc.IntVal(2)
            cbxMSG1.SelectedIndex = GlobalVar.gIntValStruc.IntVal(3)

            ' Row k starts at entry 4*(k-1), so row 2 starts at 4 and row 16 ends at 63, the last
            ' of the 64 values.
            cbxSourceID2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(4)
            txtActionDelay2.Text = GlobalVar.gIntValStruc.IntVal(5)
            cbxAction2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(6)
            cbxMSG2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(7)

            cbxSourceID3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(8)
            txtActionDelay3.Text = GlobalVar.gIntValStruc.IntVal(9)
            cbxAction3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(10)
            cbxMSG3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(11)

            cbxSourceID4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(12)
            txtActionDelay4.Text = GlobalVar.gIntValStruc.IntVal(13)
            cbxAction4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(14)
            cbxMSG4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(15)

            cbxSourceID5.SelectedIndex = GlobalVar.gIntValStruc.IntVal(16)
            txtActionDelay5.Text = GlobalVar.gIntValStruc.IntVal(17)
            cbxAction5.SelectedIndex = GlobalVar.gIntValStruc.IntVal(18)
            cbxMSG5.SelectedIndex = GlobalVar.gIntValStruc.IntVal(19)

            cbxSourceID6.SelectedIndex = GlobalVar.gIntValStruc.IntVal(20)
            txtActionDelay6.Text = GlobalVar.gIntValStruc.IntVal(21)
            cbxAction6.SelectedIndex = GlobalVar.gIntValStruc.IntVal(22)
            cbxMSG6.SelectedIndex = GlobalVar.gIntValStruc.IntVal(23)

            cbxSourceID7.SelectedIndex = GlobalVar.gIntValStruc.IntVal(24)
            txtActionDelay7.Text = GlobalVar.gIntValStruc.IntVal(25)
            cbxAction7.SelectedIndex = GlobalVar.gIntValStruc.IntVal(26)
            cbxMSG7.SelectedIndex = GlobalVar.gIntValStruc.IntVal(27)

            cbxSourceID8.SelectedIndex = GlobalVar.gIntValStruc.IntVal(28)
            txtActionDelay8.Text = GlobalVar.gIntValStruc.IntVal(29)
            cbxAction8.SelectedIndex = GlobalVar.gIntValStruc.IntVal(30)
            cbxMSG8.SelectedIndex = GlobalVar.gIntValStruc.IntVal(31)

            cbxSourceID9.SelectedIndex = GlobalVar.gIntValStruc.IntVal(32)
            txtActionDelay9.Text = GlobalVar.gIntValStruc.IntVal(33)
            cbxAction9.SelectedIndex = GlobalVar.gIntValStruc.IntVal(34)
            cbxMSG9.SelectedIndex = GlobalVar.gIntValStruc.IntVal(35)

            cbxSourceID10.SelectedIndex = GlobalVar.gIntValStruc.IntVal(36)
            txtActionDelay10.Text = GlobalVar.gIntValStruc.IntVal(37)
            cbxAction10.SelectedIndex = GlobalVar.gIntValStruc.IntVal(38)
            cbxMSG10.SelectedIndex = GlobalVar.gIntValStruc.IntVal(39)

            cbxSourceID11.SelectedIndex = GlobalVar.gIntValStruc.IntVal(40)
            txtActionDelay11.Text = GlobalVar.gIntValStruc.IntVal(41)
            cbxAction11.SelectedIndex = GlobalVar.gIntValStruc.IntVal(42)
            cbxMSG11.SelectedIndex = GlobalVar.gIntValStruc.IntVal(43)

            cbxSourceID12.SelectedIndex = GlobalVar.gIntValStruc.IntVal(44)
            txtActionDelay12.Text = GlobalVar.gIntValStruc.IntVal(45)
            cbxAction12.SelectedIndex = GlobalVar.gIntValStruc.IntVal(46)
            cbxMSG12.SelectedIndex = GlobalVar.gIntValStruc.IntVal(47)

            cbxSourceID13.SelectedIndex = GlobalVar.gIntValStruc.IntVal(48)
            txtActionDelay13.Text = GlobalVar.gIntValStruc.IntVal(49)
            cbxAction13.SelectedIndex = GlobalVar.gIntValStruc.IntVal(50)
            cbxMSG13.SelectedIndex = GlobalVar.gIntValStruc.IntVal(51)

            cbxSourceID14.SelectedIndex = GlobalVar.gIntValStruc.IntVal(52)
            txtActionDelay14.Text = GlobalVar.gIntValStruc.IntVal(53)
            cbxAction14.SelectedIndex = GlobalVar.gIntValStruc.IntVal(54)
            cbxMSG14.SelectedIndex = GlobalVar.gIntValStruc.IntVal(55)

            cbxSourceID15.SelectedIndex = GlobalVar.gIntValStruc.IntVal(56)
            txtActionDelay15.Text = GlobalVar.gIntValStruc.IntVal(57)
            cbxAction15.SelectedIndex = GlobalVar.gIntValStruc.IntVal(58)
            cbxMSG15.SelectedIndex = GlobalVar.gIntValStruc.IntVal(59)

            cbxSourceID16.SelectedIndex = GlobalVar.gIntValStruc.IntVal(60)
            txtActionDelay16.Text = GlobalVar.gIntValStruc.IntVal(61)
            cbxAction16.SelectedIndex = GlobalVar.gIntValStruc.IntVal(62)
            cbxMSG16.SelectedIndex = GlobalVar.gIntValStruc.IntVal(63)
        Else
            ' A failed first read exits before the other two reads and before any control is
            ' changed, and btnSubmitArm keeps whatever state it had.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' The 50 ms pause runs on the UI thread, so the form does not respond while it waits.
        System.Threading.Thread.Sleep(50)
        ' On success the 48 reals are taken three per row as set point, clear point and hold
        ' value; row 10, for example, uses entries 27, 28 and 29.
        If MDINGN.ModbusRead(GlobalVar.DETECTOR_4361_MEMREAD, GlobalVar.DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) = True Then
            ' The Real is turned into text by implicit conversion, which formats it with the
            ' current culture's decimal separator.
            txtSetPoint1.Text = GlobalVar.gRealValStruc.RealVal(0)
            txtClearPoint1.Text = GlobalVar.gRealValStruc.RealVal(1)
            txtHoldValue1.Text = GlobalVar.gRealValStruc.RealVal(2)

            txtSetPoint2.Text = GlobalVar.gRealValStruc.RealVal(3)
            txtClearPoint2.Text = GlobalVar.gRealValStruc.RealVal(4)
            txtHoldValue2.Text = GlobalVar.gRealValStruc.RealVal(5)

            txtSetPoint3.Text = GlobalVar.gRealValStruc.RealVal(6)
            txtClearPoint3.Text = GlobalVar.gRealValStruc.RealVal(7)
            txtHoldValue3.Text = GlobalVar.gRealValStruc.RealVal(8)

            txtSetPoint4.Text = GlobalVar.gRealValStruc.RealVal(9)
            txtClearPoint4.Text = GlobalVar.gRealValStruc.RealVal(10)
            txtHoldValue4.Text = GlobalVar.gRealValStruc.RealVal(11)

            txtSetPoint5.Text = GlobalVar.gRealValStruc.RealVal(12)
            txtClearPoint5.Text = GlobalVar.gRealValStruc.RealVal(13)
            txtHoldValue5.Text = GlobalVar.gRealValStruc.RealVal(14)

            txtSetPoint6.Text = GlobalVar.gRealValStruc.RealVal(15)
            txtClearPoint6.Text = GlobalVar.gRealValStruc.RealVal(16)
            txtHoldValue6.Text = GlobalVar.gRealValStruc.RealVal(17)

            txtSetPoint7.Text = GlobalVar.gRealValStruc.RealVal(18)
            txtClearPoint7.Text = GlobalVar.gRealValStruc.RealVal(19)
            txtHoldValue7.Text = GlobalVar.gRealValStruc.RealVal(20)

            txtSetPoint8.Text = GlobalVar.gRealValStruc.RealVal(21)
            txtClearPoint8.Text = GlobalVar.gRealValStruc.RealVal(22)
            txtHoldValue8.Text = GlobalVar.gRealValStruc.RealVal(23)

            txtSetPoint9.Text = GlobalVar.gRealValStruc.RealVal(24)
            txtClearPoint9.Text = GlobalVar.gRealValStruc.RealVal(25)
            txtHoldValue9.Text = GlobalVar.gRealValStruc.RealVal(26)

            txtSetPoint10.Text = GlobalVar.gRealValStruc.RealVal(27)
            txtClearPoint10.Text = GlobalVar.gRealValStruc.RealVal(28)
            txtHoldValue10.Text = GlobalVar.gRealValStruc.RealVal(29)

            txtSetPoint11.Text = GlobalVar.gRealValStruc.RealVal(30)
            txtClearPoint11.Text = GlobalVar.gRealValStruc.RealVal(31)
            txtHoldValue11.Text = GlobalVar.gRealValStruc.RealVal(32)

            txtSetPoint12.Text = GlobalVar.gRealValStruc.RealVal(33)
            txtClearPoint12.Text = GlobalVar.gRealValStruc.RealVal(34)
            txtHoldValue12.Text = GlobalVar.gRealValStruc.RealVal(35)

            txtSetPoint13.Text = GlobalVar.gRealValStruc.RealVal(36)
            txtClearPoint13.Text = GlobalVar.gRealValStruc.RealVal(37)
            txtHoldValue13.Text = GlobalVar.gRealValStruc.RealVal(38)

            txtSetPoint14.Text = GlobalVar.gRealValStruc.RealVal(39)
            txtClearPoint14.Text = GlobalVar.gRealValStruc.RealVal(40)
            txtHoldValue14.Text = GlobalVar.gRealValStruc.RealVal(41)

            txtSetPoint15.Text = GlobalVar.gRealValStruc.RealVal(42)
            txtClearPoint15.Text = GlobalVar.gRealValStruc.RealVal(43)
            txtHoldValue15.Text = GlobalVar.gRealValStruc.RealVal(44)

            txtSetPoint16.Text = GlobalVar.gRealValStruc.RealVal(45)
            txtClearPoint16.Text = GlobalVar.gRealValStruc.RealVal(46)
            txtHoldValue16.Text = GlobalVar.gRealValStruc.RealVal(47)
        Else
            ' At this point the configuration rows already show the new integers, while thresholds
            ' and statuses keep their earlier text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' A second 50 ms pause on the UI thread comes before the status read.
        System.Threading.Thread.Sleep(50)

        ' One unsigned word at IntVal(0) carries a bit per alarm: mask 2^(k-1) drives
        ' txtAlarmStatusk. A word of 5 (bits 0 and 2) shows alarms 1 and 3 as "Set" and the other
        ' fourteen as "Clear".
        If MDINGN.ModbusRead(GlobalVar.TAC_2051_MEMREAD, GlobalVar.TAC_1_16BIT, 4, gUInttype, gSwapByte) = True Then
            ' The And keeps only the tested bit, so any nonzero result means that alarm's bit is
            ' on.
            If (GlobalVar.gUIntValStruc.IntVal(0) And 1) <> 0 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 2) <> 0 Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 4) <> 0 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 8) <> 0 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 16) <> 0 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 32) <> 0 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 64) <> 0 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 128) <> 0 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 256) <> 0 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 512) <> 0 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 1024) <> 0 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 2048) <> 0 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 4096) <> 0 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 8192) <> 0 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If

            If (GlobalVar.gUIntValStruc.IntVal(0) And 16384) <> 0 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If

            ' 32768 is bit 15, the highest bit of the 16-bit word, so a word of 32768 sets only
            ' alarm 16.
            If (GlobalVar.gUIntValStruc.IntVal(0) And 32768) <> 0 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If

        Else
            ' Here the configuration and threshold fields already hold new values, while the
            ' sixteen status boxes keep their earlier text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Reached only when all three reads returned True and no statement raised an error.
        Cursor = Windows.Forms.Cursors.Default
        btnSubmitArm.Enabled = True
        ' Without this exit, normal flow would run on into the ReadFailed block and disable
        ' btnSubmitArm after a good load.
        Exit Sub

' Reached from any runtime error after On Error GoTo; fields filled before the error keep their
' new values.
ReadFailed:
        ' After an error the submit button stays disabled, and RefreshOne enables it again only
        ' after a complete successful pass.
        btnSubmitArm.Enabled = False
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Delegates to ReadOnce.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' The read flag, timer and freeze button are all set before Dispose, so the shutdown state is
    ''' in place before the form's controls are released.
    ''' </summary>
    Private Sub btnCancelArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelArm.Click
        'Disable the message timer so there's no ill effect disposing this form
        GlobalVar.gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True 'Set freeze pushbutton so no queries are sent in the message timer event because form is being disposed
        ' Dispose closes the form and releases its controls, so nothing on this form should be
        ' accessed once it returns.
        Dispose()
    End Sub
End Class
