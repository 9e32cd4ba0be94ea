' Takes the alarm table shown on the form, 16 rows each with a source, delay, action, message, set
' point, clear point and hold value, and sends it to the device through MDINGN. On submit, the
' four integer fields of every row are packed into the shared gIntValStruc buffer and written in
' one call. The three real fields are then packed into gRealValStruc and written in a second call,
' and WriteFlash runs only after both writes report success. Loading the form reads current values
' only while gCommPortOpen is True. Disposing the form asks MDINGN to refresh.
Partial Public Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click

        ' Any statement that raises an error jumps to the handler at the end. A delay, set, clear
        ' or hold box whose text does not convert therefore shows a message and nothing more is
        ' written or flashed.
        On Error GoTo ErrHandler

        Me.Cursor = Cursors.WaitCursor

        ' Each row takes four consecutive integer slots starting at 4 × (row − 1), in the order
        ' source, delay, action, message. Row 5, for example, fills slots 16 to 19, and row 16
        ' ends at slot 63, which gives the 64 passed to the write below. A combo box with nothing
        ' selected has SelectedIndex −1, and that −1 is stored as is.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' The text is converted to an integer implicitly, so blank or non-numeric text raises an
        ' error here. Slots already filled in the shared buffer keep their new values when that
        ' happens.
        gIntValStruc.IntVal(1) = txtActionDelay1.Text
        gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = cbxMSG1.SelectedIndex

        gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = txtActionDelay2.Text
        gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = cbxMSG2.SelectedIndex

        gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = txtActionDelay3.Text
        gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = cbxMSG3.SelectedIndex

        gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = txtActionDelay4.Text
        gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = cbxMSG4.SelectedIndex

        gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = txtActionDelay5.Text
        gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = cbxMSG5.SelectedIndex

        gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = txtActionDelay6.Text
        gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = cbxMSG6.SelectedIndex

        gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = txtActionDelay7.Text
        gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = cbxMSG7.SelectedIndex

        gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = txtActionDelay8.Text
        gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = cbxMSG8.SelectedIndex

        gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = txtActionDelay9.Text
        gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = cbxMSG9.SelectedIndex

        gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = txtActionDelay10.Text
        gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = cbxMSG10.SelectedIndex

        gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = txtActionDelay11.Text
        gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = cbxMSG11.SelectedIndex

        gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = txtActionDelay12.Text
        gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = cbxMSG12.SelectedIndex

        gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = txtActionDelay13.Text
        gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = cbxMSG13.SelectedIndex

        gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = txtActionDelay14.Text
        gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = cbxMSG14.SelectedIndex

        gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = txtActionDelay15.Text
        gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = cbxMSG15.SelectedIndex

        gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = txtActionDelay16.Text
        gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = cbxMSG16.SelectedIndex

        ' The integer block is written before any real value is even converted. On a False result
        ' the method beeps, restores the cursor and returns, so the reals are not written and
        ' flash is not saved.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If



        ' Each row takes three consecutive real slots starting at 3 × (row − 1), in the order set,
        ' clear, hold. Row 9 therefore fills slots 24, 25 and 26, and the 16 rows total the 48
        ' written below.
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

        ' Blocks the UI thread for 50 ms between the two writes.
        Threading.Thread.Sleep(50)

        ' By this point the integer block has already been accepted. A False result here, or a
        ' conversion error above, leaves the new integers on the device next to the old reals, and
        ' WriteFlash is not called.
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Reached only when both writes returned True, so flash is saved only for a fully written
        ' table.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default
        ' Keeps successful runs from falling through into the error handler.
        Exit Sub

ErrHandler:
        ' The handler can be reached while the wait cursor is still showing, so the cursor is
        ' reset before the message box appears. Err.Description is appended to the fixed text so
        ' the user sees the conversion error that was raised.
        Me.Cursor = Cursors.Default
        MsgBox("Each delay, set, clear and hold box must hold a number." & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)

    End Sub

    ''' <summary>
    ''' Whenever this form is disposed, MDINGN.Refresh is called.
    ''' </summary>
    Private Sub frmAlarmSetup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    Private Sub frmAlarmSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no open port, RefreshOne is skipped and the controls keep whatever values they were
        ' created with.
        If gCommPortOpen = True Then RefreshOne()
    End Sub

End Class
