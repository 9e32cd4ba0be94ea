' Drives this form's RTD chart panel and its 16-row alarm table. Changing the RTD count spinner to
' N shows chart viewers 2 through N, calls t1 through tN in order and hides the viewers above N,
' while the RTD refresh button calls only t1. RefreshOne fills the alarm table from three Modbus
' reads made one after another through MDINGN.ModbusRead. Each read unpacks its registers into a
' shared global value structure, and the method then copies those values into the row controls.
' btnSubmitArm is enabled only when all three reads succeed. The cancel button clears the shared
' gReadContinue flag and stops the timer before disposing the form.
Option Strict Off
Option Explicit On

Imports ZENBEZO.frmMain
Imports ZENBEZO.clsModbus
Imports ZENBEZO.MDINGN
Imports ZENBEZO.basModMaster
Imports ZENBEZO.basCRC
Imports System
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO.Ports

Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Spinner values outside 1 to 10, or with a fractional part, match no Case, so no viewer
    ''' changes. From a value of 4 upward, each case shows viewers 2 to N, runs t1 to tN and hides
    ''' viewers N+1 to 10. For example, N = 6 shows 2 to 6, runs t1 to t6 and hides 7 to 10.
    ''' WinChartViewer11 is set only in cases 2 and 3, where it is made visible, and no case hides
    ''' it.
    ''' </summary>
    Private Sub nudDetectorRTD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDetectorRTD.ValueChanged
        ' There is no Case Else, so a value that matches no case leaves every viewer's visibility
        ' as it was.
        Select Case nudDetectorRTD.Value
            ' Viewers 2 to 10 are hidden after t1 runs, and no viewer is made visible in this
            ' case.
            Case 1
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
            ' In this case t1 is called twice before t2 runs, and viewers 11 and 2 are shown
            ' first.
            Case 2
                WinChartViewer11.Visible = True
                WinChartViewer2.Visible = True
                ' In every case the needed viewers are shown before the t routines run, and the
                ' unused ones are hidden afterward.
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
            Case 3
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
            ' From here on, each case adds one more viewer and one more t call than the case above
            ' it, and WinChartViewer11 is left as it was.
            Case 4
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
            Case 5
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
            Case 6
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
            Case 7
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
            Case 8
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
            Case 9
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

            ' Viewers 2 to 10 are all shown, t1 through t10 run in order, and nothing is hidden.
            Case 10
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
    ''' Runs only t1, whatever the spinner value, so this button does not re-run the routines for
    ''' the other viewers.
    ''' </summary>
    Private Sub btnRefreshRTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshRTD.Click

        t1()

    End Sub

    ''' <summary>
    ''' Loads the alarm table in three stages: integer settings, then real thresholds, then the
    ''' status bit mask. A failed read beeps, restores the cursor and returns at once. Rows already
    ''' filled by an earlier stage keep their new values, and btnSubmitArm keeps whatever state it
    ''' had before.
    ''' </summary>
    Private Sub RefreshOne()
        ' Any exception, such as a value outside a combo box's item range, jumps to ReadFailed,
        ' which stops the load and leaves btnSubmitArm disabled.
        On Error GoTo ReadFailed
        ' The wait cursor is reset on every exit path below: each failed read, the success path
        ' and the error handler.
        Cursor = Cursors.WaitCursor
        ' The type argument picks which global structure receives the decoded values, and after a
        ' read with gInttype the code takes its 64 values from gIntValStruc.IntVal. The same
        ' gSwapByte is passed to all three reads.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then
            ' Each row n uses four consecutive values starting at 4*(n-1): source ID index, action
            ' delay, action index and message index. Row 5, for example, takes IntVal(16) to
            ' IntVal(19). A value of -1 in a SelectedIndex slot clears that combo box's selection
            ' rather than raising an error.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' Option Strict Off lets the integer be assigned directly to Text, where it becomes
            ' its decimal string.
            txtActionDelay1.Text = gIntValStruc.IntVal(1)
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxMSG1.SelectedIndex = gIntValStruc.IntVal(3)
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
            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = gIntValStruc.IntVal(61)
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            cbxMSG16.SelectedIndex = gIntValStruc.IntVal(63)
        Else
            ' When the first read fails, nothing has been written yet, so the table still shows
            ' its previous contents.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Pauses 50 ms on the UI thread between reads, and the form neither repaints nor responds
        ' during the pause.
        System.Threading.Thread.Sleep(50)

        ' After a read with gRealtype, the code takes its 48 results from gRealValStruc.RealVal.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
            ' Each row n takes three values starting at 3*(n-1): set point, clear point and hold
            ' value. Row 16, for example, uses RealVal(45) to RealVal(47).
            txtSetPoint1.Text = (gRealValStruc.RealVal(0))
            txtClearPoint1.Text = (gRealValStruc.RealVal(1))
            txtHoldValue1.Text = (gRealValStruc.RealVal(2))
            txtSetPoint2.Text = (gRealValStruc.RealVal(3))
            txtClearPoint2.Text = (gRealValStruc.RealVal(4))
            txtHoldValue2.Text = (gRealValStruc.RealVal(5))
            txtSetPoint3.Text = (gRealValStruc.RealVal(6))
            txtClearPoint3.Text = (gRealValStruc.RealVal(7))
            txtHoldValue3.Text = (gRealValStruc.RealVal(8))
            txtSetPoint4.Text = (gRealValStruc.RealVal(9))
            txtClearPoint4.Text = (gRealValStruc.RealVal(10))
            txtHoldValue4.Text = (gRealValStruc.RealVal(11))
            txtSetPoint5.Text = (gRealValStruc.RealVal(12))
            txtClearPoint5.Text = (gRealValStruc.RealVal(13))
            txtHoldValue5.Text = (gRealValStruc.RealVal(14))
            txtSetPoint6.Text = (gRealValStruc.RealVal(15))
            txtClearPoint6.Text = (gRealValStruc.RealVal(16))
            txtHoldValue6.Text = (gRealValStruc.RealVal(17))
            txtSetPoint7.Text = (gRealValStruc.RealVal(18))
            txtClearPoint7.Text = (gRealValStruc.RealVal(19))
            txtHoldValue7.Text = (gRealValStruc.RealVal(20))
            txtSetPoint8.Text = (gRealValStruc.RealVal(21))
            txtClearPoint8.Text = (gRealValStruc.RealVal(22))
            txtHoldValue8.Text = (gRealValStruc.RealVal(23))
            txtSetPoint9.Text = (gRealValStruc.RealVal(24))
            txtClearPoint9.Text = (gRealValStruc.RealVal(25))
            txtHoldValue9.Text = (gRealValStruc.RealVal(26))
            txtSetPoint10.Text = (gRealValStruc.RealVal(27))
            txtClearPoint10.Text = (gRealValStruc.RealVal(28))
            txtHoldValue10.Text = (gRealValStruc.RealVal(29))
            txtSetPoint11.Text = (gRealValStruc.RealVal(30))
            txtClearPoint11.Text = (gRealValStruc.RealVal(31))
            txtHoldValue11.Text = (gRealValStruc.RealVal(32))
            txtSetPoint12.Text = (gRealValStruc.RealVal(33))
            txtClearPoint12.Text = (gRealValStruc.RealVal(34))
            txtHoldValue12.Text = (gRealValStruc.RealVal(35))
            txtSetPoint13.Text = (gRealValStruc.RealVal(36))
            txtClearPoint13.Text = (gRealValStruc.RealVal(37))
            txtHoldValue13.Text = (gRealValStruc.RealVal(38))
            txtSetPoint14.Text = (gRealValStruc.RealVal(39))
            txtClearPoint14.Text = (gRealValStruc.RealVal(40))
            txtHoldValue14.Text = (gRealValStruc.RealVal(41))
            txtSetPoint15.Text = (gRealValStruc.RealVal(42))
            txtClearPoint15.Text = (gRealValStruc.RealVal(43))
            txtHoldValue15.Text = (gRealValStruc.RealVal(44))
            txtSetPoint16.Text = (gRealValStruc.RealVal(45))
            txtClearPoint16.Text = (gRealValStruc.RealVal(46))
            txtHoldValue16.Text = (gRealValStruc.RealVal(47))
        Else
            ' Failing here leaves the integer settings from the first read on screen, while the
            ' threshold boxes keep their old text.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' This is the same 50 ms UI-thread pause as before, placed ahead of the status read.
        System.Threading.Thread.Sleep(50)

        ' After a read with gUInttype, only gUIntValStruc.IntVal(0) is used. It is a single 16-bit
        ' mask in which bit n-1 holds the state of alarm n.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then
            ' The bitwise And gives a nonzero integer when the bit is set, and the If treats that
            ' as True under Option Strict Off. For a mask of 5 (bits 0 and 2), alarms 1 and 3 show
            ' Set and the other fourteen show Clear.
            If gUIntValStruc.IntVal(0) And 1 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 2 Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 4 Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 8 Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 16 Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 32 Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 64 Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 128 Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 256 Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If

            If gUIntValStruc.IntVal(0) And 512 Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 1024 Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 2048 Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 4096 Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 8192 Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If
            If gUIntValStruc.IntVal(0) And 16384 Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If

            ' 32768 is bit 15, the top bit of the 16-bit register, and it maps to alarm 16.
            If gUIntValStruc.IntVal(0) And 32768 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If

        Else
            ' Failing here leaves the settings and thresholds updated, but the sixteen status
            ' boxes unchanged.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' btnSubmitArm is enabled only on this path, after all three reads have succeeded and
        ' filled the table.
        Cursor = Cursors.Default
        btnSubmitArm.Enabled = True
        Exit Sub

' This is reached only through On Error. Unlike the failed-read paths, it actively disables
' btnSubmitArm, so a table left half-filled by an exception cannot be submitted.
ReadFailed:
        btnSubmitArm.Enabled = False
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Delegates to ReadOnce, not to RefreshOne.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadOnce()
    End Sub
    ''' <summary>
    ''' Clears the shared gReadContinue flag and stops dataRateTimer before Dispose, so no further
    ''' tick starts once the form and its controls are released. If freezePB was unchecked, setting
    ''' its Checked property raises that control's CheckedChanged event before the form goes away.
    ''' </summary>
    Private Sub btnCancelArm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelArm.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        Dispose()
    End Sub
End Class
