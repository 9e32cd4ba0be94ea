' Loads a detector's 16-row alarm configuration over Modbus into the form and sets how many chart
' viewers are shown. RefreshOne issues three reads in a fixed order: integer settings, then real
' set, clear and hold values, then one status word. After each read returns True, its values are
' taken from global value structures and copied into the row controls. A failed read beeps and
' stops the load, and btnSubmitArm is enabled only after every read and assignment has succeeded.
' The detector-count spinner shows viewers 2 through N and calls t1 through tN. The cancel button
' clears the shared gReadContinue flag, stops the timer and disposes the form.
Imports netchartdir
Imports ZENBEZO.GlobalVar
Imports System.Threading
Imports System.Net.Sockets
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every value change. For a value N from 1 to 10 it makes WinChartViewer2 through
    ''' WinChartViewerN visible, hides the numbered viewers above N up to 10, and calls t1 through
    ''' tN. For example, N = 4 shows viewers 2, 3 and 4, calls t1 to t4, and hides viewers 5 to 10.
    ''' A value outside 1 to 10 matches no branch and changes nothing.
    ''' </summary>
    Private Sub nudDetectorRTD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDetectorRTD.ValueChanged
        ' With N = 1, t1 runs first and then every viewer from 2 to 10 is hidden, so none of them
        ' stays visible.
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
            ' Only this branch and the one for 3 turn WinChartViewer11 on. The other branches
            ' never touch it, so moving from 3 back to 1 leaves it visible.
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
    ''' Calls only t1, whatever nudDetectorRTD currently shows. t2 to t10 are not rerun and no
    ''' viewer visibility changes.
    ''' </summary>
    Private Sub btnRefreshRTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshRTD.Click
        t1()
    End Sub

    ''' <summary>
    ''' Loads the 16 alarm rows with three Modbus reads, each run only if the one before it returned
    ''' True. A read returning False beeps, restores the cursor and leaves without touching
    ''' btnSubmitArm, so the button keeps whatever state it had. Controls written before a failure
    ''' keep their new values, so the form can show freshly read rows next to older ones.
    ''' </summary>
    Private Sub RefreshOne()
        ' A failed control assignment, such as a SelectedIndex outside a combo box's item range,
        ' jumps to ReadFailed, which stops the load and leaves btnSubmitArm disabled.
        On Error GoTo ReadFailed
        ' The wait cursor is set first, and every exit path below puts the default cursor back.
        Me.Cursor = Cursors.WaitCursor

        ' The first read gives 64 integers from gIntValStruc, four per row in the order source,
        ' action delay, action, message. Row k uses indices 4(k-1) to 4(k-1)+3, so row 5 uses 16,
        ' 17, 18 and 19. Source, action and message are applied as combo box indexes, so a value
        ' outside a box's item list raises the error handled at ReadFailed.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The integer is converted implicitly to its decimal text for the text box.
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
            ' The first read failed, so the other two reads are skipped and no row control is
            ' changed.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Blocks the calling thread for 50 milliseconds before the next request is sent.
        Thread.Sleep(50)

        ' The second read gives 48 real values from gRealValStruc, three per row as set point,
        ' clear point and hold value. Row k uses indices 3(k-1) to 3(k-1)+2, so row 16 takes 45,
        ' 46 and 47. Each value is shown using the default number-to-text conversion.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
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

            ' A failure here leaves the rows holding the newly read integer settings next to
            ' whatever real values they showed before.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ' The third read uses only the first unsigned word from gUIntValStruc, as a bit mask. Bit
        ' k-1 gives the status of row k, tested with &H1 shifted left by k-1. For a word of
        ' &H0005, bits 0 and 2 are on, so rows 1 and 3 show Set and every other row shows Clear.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then
            ' The And gives a number, and any nonzero result converts to True for the If.
            If gUIntValStruc.IntVal(0) And &H1 Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If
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
            If gUIntValStruc.IntVal(0) And &H8000 Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            ' A failure at this stage leaves every status box showing its previous text.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        ' Reached only when all three reads succeeded and no assignment raised an error, and this
        ' is the only place btnSubmitArm is enabled.
        Me.Cursor = Cursors.Default
        btnSubmitArm.Enabled = True
        ' Exit Sub keeps the success path from falling into the ReadFailed block, which would
        ' disable the button again.
        Exit Sub

ReadFailed:
        btnSubmitArm.Enabled = False
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        ' The cursor is reset here too, because the jump can leave from the middle of the method
        ' and skip the other resets.
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' gReadContinue is a global from GlobalVar, so clearing it is seen by any code that tests it,
    ''' not just this form.
    ''' </summary>
    Private Sub btnCancelArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelArm.Click
        gReadContinue = False

        ' The timer is disabled before Dispose, so no Tick arrives for a form whose controls have
        ' been released.
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        ' Dispose releases the form itself, and nothing after it in this handler touches any
        ' control.
        Dispose()
    End Sub

End Class
