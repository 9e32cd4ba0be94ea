' Engineering-only handlers that push form values to a device through MDINGN.ModbusWrite. Each
' handler first asks EngPasswordAccepted, then stages values in the shared buffers gIntValStruc or
' gRealValStruc, and calls ModbusWrite with a start address, a count and a format code that
' matches the staged buffer. The writes run in a fixed order on the UI thread, with short
' Thread.Sleep pauses between them. The first write that returns False beeps and ends the handler;
' earlier writes stay as sent and MDINGN.WriteFlash is skipped. The calibration handlers for
' points one to ten pair a value and a count at 4277 with a point number at 2207, and the delete
' handlers send a point number to 2208. Every handler except the level one clears gRefresh while
' it runs.
Imports System.Threading

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the level setup in this order: three selector indexes, the detector length, a block of
    ''' four selector values, then the two span values, and finally WriteFlash. Unlike the
    ''' calibration handlers it leaves gRefresh alone. The text fields are validated before the
    ''' first write, but the selectors are not, so whatever SelectedIndex holds is what goes out.
    ''' </summary>
    Private Sub btnSubmitLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLevel.Click
        ' A runtime error moves on to the next statement instead of stopping. A failed text
        ' conversion would therefore leave the old buffer value in place, and the following write
        ' would still send it. That is why the IsNumeric checks come first.
        On Error Resume Next

        ' A refused password returns before the cursor changes or anything is sent.
        If Not EngPasswordAccepted() Then Exit Sub

        ' All three text fields are checked up front, so a bad span value stops the handler before
        ' the selector writes rather than partway through the sequence.
        If Not IsNumeric(Me.txtDetectorLength4.Text) OrElse Not IsNumeric(Me.txtMinSpan.Text) OrElse Not IsNumeric(Me.txtMaxSpan.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        ' This blocks the UI thread for 100 ms before the first write; the 10 ms pauses between
        ' the later writes block it the same way.
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' gIntValStruc is shared by every write in this file, so each value is staged right before
        ' the call that sends it, and IntVal(0) is overwritten for the next write. With no
        ' selection, SelectedIndex is -1 and that is what gets staged.
        gIntValStruc.IntVal(0) = Me.cbxSourceHeadL.SelectedIndex
        ' Sends one 2-byte value at 2032. A False return beeps, resets the cursor and ends the
        ' handler; nothing already written is undone. The same pattern follows every write below.
        If MDINGN.ModbusWrite(2032, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The isotope selector index is sent on its own to 2373, reusing IntVal(0).
        gIntValStruc.IntVal(0) = Me.cbxisotopeL.SelectedIndex
        Thread.Sleep(10)
        If MDINGN.ModbusWrite(2373, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The unit index goes to 2036 before the length value itself is written to 4095.
        gIntValStruc.IntVal(0) = Me.cbxDetectorLengthUnit4.SelectedIndex
        If MDINGN.ModbusWrite(2036, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The text is converted to a real implicitly. Text that does not convert was refused
        ' above before any write.
        gRealValStruc.RealVal(0) = Me.txtDetectorLength4.Text
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        ' Sends the single float in RealVal(0) to 4095.
        If MDINGN.ModbusWrite(4095, 1, 16, Form_DataFormat._float, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The last item in the unit list is sent as 255 instead of its index. With five items,
        ' index 4 sends 255 and index 2 sends 2. If the list were empty, Count - 1 is -1, which
        ' equals the unselected index, so 255 would be sent.
        If Me.cbxLevelUnit.SelectedIndex = Me.cbxLevelUnit.Items.Count - 1 Then
            gIntValStruc.IntVal(0) = 255
        Else
            gIntValStruc.IntVal(0) = Me.cbxLevelUnit.SelectedIndex
        End If
        ' IntVal(1) to IntVal(3) fill the rest of the block. The order of these assignments
        ' decides which selector lands in which of the four consecutive values that start at 2067.
        gIntValStruc.IntVal(1) = Me.cbxLevelType.SelectedIndex
        gIntValStruc.IntVal(2) = Me.cbxVaporComp.SelectedIndex
        gIntValStruc.IntVal(3) = Me.cbxCascadeLevel.SelectedIndex
        ' A count of 4 sends IntVal(0) through IntVal(3) in one call, so all four selectors
        ' succeed or fail together.
        If MDINGN.ModbusWrite(2067, 4, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' RealVal(0) is reused for the minimum span; the detector length staged there earlier has
        ' already been sent.
        gRealValStruc.RealVal(0) = Me.txtMinSpan.Text

        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        If MDINGN.ModbusWrite(4281, 1, 16, Form_DataFormat._float, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor

        gRealValStruc.RealVal(0) = Me.txtMaxSpan.Text
        ' The maximum span goes to 4287. This is the last write, so a failure here skips only
        ' WriteFlash.
        If MDINGN.ModbusWrite(4287, 1, 16, Form_DataFormat._float, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        ' Reached only after every one of the seven writes above returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stores calibration point 1. It writes the point number to 2207 first, then the value and
    ''' count pair to 4277, then calls WriteFlash. The handlers for points 2 to 10 send the pair
    ''' first and the point number second.
    ''' </summary>
    Private Sub btnSubmitB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB1.Click
        On Error Resume Next

        ' This is cleared before the password check. A refused password puts it back as it was, so
        ' a running calibration is still polled; after a failed write it stays False.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False


        ' The 100 ms pause runs with gRefresh already False.
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        ' A non-numeric value or count beeps and exits with gRefresh still False, because only the
        ' refused-password path restores it.
        If Not IsNumeric(Me.txtCALB1.Text) OrElse Not IsNumeric(Me.txtCountB1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        '=======================================================
        'First Program Calibration Point
        Thread.Sleep(10)
        ' Stages the point number for this button; the other buttons stage their own number the
        ' same way.
        gIntValStruc.IntVal(0) = 1
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        ' RealVal(0) holds the calibration value and RealVal(1) the count, filling the two
        ' elements that the count of 2 covers. Text that does not convert was refused above
        ' before any write.
        gRealValStruc.RealVal(0) = Me.txtCALB1.Text
        gRealValStruc.RealVal(1) = Me.txtCountB1.Text
        ' A count of 2 with the float format sends RealVal(0) and RealVal(1) from 4277 in one
        ' call. A failure here comes after point 1 was already written to 2207.
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        ' Reached only when both writes succeeded. gRefresh stays False afterwards too, since
        ' nothing here sets it back.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Calibration point 10 sends the value and count pair to 4277, then the number 10 to 2207,
    ''' then calls WriteFlash. If the pair write fails, the point number is never sent. If the
    ''' point-number write fails, the pair has already gone out.
    ''' </summary>
    Private Sub btnSubmitB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB10.Click
        On Error Resume Next


        ' Saved so a refused password can restore it. On every other exit, success included,
        ' gRefresh stays False.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        ' Both boxes must pass before any buffer is touched; otherwise the handler beeps and sends
        ' nothing.
        If Not IsNumeric(Me.txtCALB10.Text) OrElse Not IsNumeric(Me.txtCountB10.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB10.Text
        gRealValStruc.RealVal(1) = Me.txtCountB10.Text
        ' Writes the two staged floats from 4277; the point number is not yet sent at this point.
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Staged only after the float write, so IntVal(0) holds 10 just for this second write.
        gIntValStruc.IntVal(0) = 10
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        ' Runs only after both the pair and the point number were accepted.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the point 10 handler, using the point 9 text boxes and the
    ''' number 9.
    ''' </summary>
    Private Sub btnSubmitB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB9.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        ' A refused password restores the saved gRefresh and exits before any validation or write.
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB9.Text) OrElse Not IsNumeric(Me.txtCountB9.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        ' txtCALB9 and txtCountB9 become RealVal(0) and RealVal(1), in that order, for the single
        ' two-float write.
        gRealValStruc.RealVal(0) = Me.txtCALB9.Text
        gRealValStruc.RealVal(1) = Me.txtCountB9.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' The number 9 goes to 2207 only after the pair at 4277 succeeded.
        gIntValStruc.IntVal(0) = 9
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 8 uses the same steps: the pair goes to 4277, then 8 to 2207, then WriteFlash.
    ''' </summary>
    Private Sub btnSubmitB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB8.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        ' An empty box fails IsNumeric as well, so a blank value or count beeps with nothing sent.
        If Not IsNumeric(Me.txtCALB8.Text) OrElse Not IsNumeric(Me.txtCountB8.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB8.Text
        gRealValStruc.RealVal(1) = Me.txtCountB8.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Overwrites IntVal(0) with 8 immediately before the write that reads it.
        gIntValStruc.IntVal(0) = 8
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Point 7 uses the same steps, with txtCALB7 and txtCountB7 feeding the pair at 4277.
    ''' </summary>
    Private Sub btnSubmitB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB7.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB7.Text) OrElse Not IsNumeric(Me.txtCountB7.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB7.Text
        gRealValStruc.RealVal(1) = Me.txtCountB7.Text
        ' Both floats share one call, so they are accepted or refused together.
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' If this write fails, the point 7 pair is already at 4277 and WriteFlash is skipped.
        gIntValStruc.IntVal(0) = 7
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 6 uses the same steps: validate both boxes, send the pair, send 6 to 2207, then flash.
    ''' </summary>
    Private Sub btnSubmitB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB6.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB6.Text) OrElse Not IsNumeric(Me.txtCountB6.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB6.Text
        gRealValStruc.RealVal(1) = Me.txtCountB6.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Stages the point number 6, which is sent to 2207.
        gIntValStruc.IntVal(0) = 6
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        ' Reached only when both writes for point 6 returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 5 uses the same steps, with its own text boxes and point number.
    ''' </summary>
    Private Sub btnSubmitB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB5.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB5.Text) OrElse Not IsNumeric(Me.txtCountB5.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        ' Each assignment converts the text implicitly; the IsNumeric check above guarantees the
        ' conversion succeeds.
        gRealValStruc.RealVal(0) = Me.txtCALB5.Text
        gRealValStruc.RealVal(1) = Me.txtCountB5.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Stages the point number 5, sent after the pair.
        gIntValStruc.IntVal(0) = 5
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 4 uses the same steps: the pair goes to 4277, then 4 to 2207, then WriteFlash.
    ''' </summary>
    Private Sub btnSubmitB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB4.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB4.Text) OrElse Not IsNumeric(Me.txtCountB4.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB4.Text
        gRealValStruc.RealVal(1) = Me.txtCountB4.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Stages the point number 4 for the write to 2207.
        gIntValStruc.IntVal(0) = 4
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 3 uses the same steps, with txtCALB3 and txtCountB3.
    ''' </summary>
    Private Sub btnSubmitB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB3.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB3.Text) OrElse Not IsNumeric(Me.txtCountB3.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB3.Text
        gRealValStruc.RealVal(1) = Me.txtCountB3.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Stages the point number 3; the pair is already sent when this write runs.
        gIntValStruc.IntVal(0) = 3
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Point 2 uses the same steps, ending the run of handlers that send the pair before the
    ''' number.
    ''' </summary>
    Private Sub btnSubmitB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB2.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        If Not IsNumeric(Me.txtCALB2.Text) OrElse Not IsNumeric(Me.txtCountB2.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device
        gRealValStruc.RealVal(0) = Me.txtCALB2.Text
        gRealValStruc.RealVal(1) = Me.txtCountB2.Text
        If MDINGN.ModbusWrite(4277, 2, 16, Form_DataFormat._float, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor  'Show User we are busy writing data to device

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Stages the point number 2 for the write to 2207.
        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2207, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default 'Show User we are done writing data to device


        '------------------------------------------------------------------
        ' COMMIT INDIVIDUAL TRANSACTIONS 
        '------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        ' Runs only after the point 2 pair and number were both written.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends point number 10 to 2208 and, on success, reports it in a message box. No WriteFlash
    ''' call follows, and the cursor is never switched to the wait cursor.
    ''' </summary>
    Private Sub btnDeleteB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB10.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        ' A refused password restores gRefresh. After a successful or failed delete it stays
        ' False.
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        ' This is the only value written; no float buffer is used for a delete.
        gIntValStruc.IntVal(0) = 10
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message reads IntVal(0) back after the write, so with 10 staged it shows "Delete
        ' Point 10 successful!!!".
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 9 with the same steps: password, then 9 to 2208, then the confirmation
    ''' message.
    ''' </summary>
    Private Sub btnDeleteB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB9.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        ' The number 9 is staged for the single write to 2208.
        gIntValStruc.IntVal(0) = 9
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Deletes point 8 with the same single write to 2208.
    ''' </summary>
    Private Sub btnDeleteB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB8.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        ' The message box echoes this 8 back after the write succeeds.
        gIntValStruc.IntVal(0) = 8
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Deletes point 7; a failed write beeps and shows no message.
    ''' </summary>
    Private Sub btnDeleteB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB7.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 7
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Deletes point 6 with the same single write to 2208.
    ''' </summary>
    Private Sub btnDeleteB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB6.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 6
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Deletes point 5 with the same steps.
    ''' </summary>
    Private Sub btnDeleteB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB5.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 5
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Deletes point 4 with the same single write to 2208.
    ''' </summary>
    Private Sub btnDeleteB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB4.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If Not EngPasswordAccepted() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 4
        If MDINGN.ModbusWrite(2208, 1, 16, Form_DataFormat._2Byte_unsigned_int, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Shows "Delete Point 4 successful!!!" only when the write returned True.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Wraps MDINGN.CheckEngPassword so that any exception it throws counts as a refusal. The
    ''' caller's If therefore always gets a Boolean, and every handler here calls this before its
    ''' first write.
    ''' </summary>
    Private Function EngPasswordAccepted() As Boolean
        Try
            Return MDINGN.CheckEngPassword
        Catch
            Return False
        End Try
    End Function

    ' DataType codes of the writes above (the twin writes in frmAPP1-3 pass 2 and 0): each write
    ' sends what was staged in gIntValStruc or gRealValStruc.
    Private Enum Form_DataFormat As Byte
        ''' <summary>
        ''' Enum members need constant values, so gRealtype and gInttype must be constants that fit
        ''' in a Byte.
        ''' </summary>
        _float = gRealtype
        _2Byte_unsigned_int = gInttype
    End Enum




End Class
