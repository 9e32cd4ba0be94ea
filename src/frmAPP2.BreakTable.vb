Imports System.Threading
Imports System.Data.OleDb
Imports System.Math

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the level setup in a fixed order: source head, isotope, detector length unit,
    ''' detector length, the four-value block at 2067, minimum span, maximum span, then saves to
    ''' flash. A failed write beeps and returns before WriteFlash. Any earlier writes that succeeded
    ''' stay on the gauge but are not saved to flash by this click.
    ''' </summary>
    Private Sub btnSubmitLevel_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitLevel.Click
        ' Under On Error Resume Next an exception in any step does not leave the handler. For
        ' example, CSng on text that is not a number just moves on to the next line.
        On Error Resume Next

        ' The password is checked before the wait cursor is set, so a refused password leaves the
        ' cursor untouched.
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        ' This click handler runs on the UI thread, so each Thread.Sleep in this file freezes the
        ' form, with no repaint or input, for its length. Here the freeze is 100 ms, before the
        ' wait cursor appears.
        Thread.Sleep(100)
        ' The wait cursor stays until a failure branch or the end of the handler sets
        ' Cursors.Default again.
        Cursor = Cursors.WaitCursor

        'Source head (m)
        gIntValStruc.IntVal(0) = cbxSourceHeadL.SelectedIndex
        ' Function code 16 is the Modbus Write Multiple Registers request, here with a count of
        ' one value. Throughout this file integer values from gIntValStruc go with 2 as the fourth
        ' argument, and real values from gRealValStruc go with 0.
        If Not MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) Then
            ' The beep is the only sign of failure, since no message is shown. The cursor goes
            ' back to default before the early return so it does not stay as the wait cursor.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        'IsotopeIndex
        gIntValStruc.IntVal(0) = cbxisotopeL.SelectedIndex
        ' ModbusWrite takes no value argument. The value sent is whatever sits in IntVal(0) when
        ' the call runs, so each assignment must come just before its own write.
        Thread.Sleep(10)
        If Not MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        'detector length unit
        Thread.Sleep(10)
        ' The two 10 ms pauses together leave a 20 ms gap before this write.
        Thread.Sleep(10)
        ' When no item is chosen SelectedIndex is -1, and that value is written as it stands, as
        ' with every combo box in this handler.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit2.SelectedIndex
        ' The unit index is sent unchanged. Item 0 goes out as 0, item 1 as 1, and so on. Unlike
        ' the calibration unit further down, no value is remapped here.
        If Not MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        'detector length
        Thread.Sleep(10)
        ' If CSng fails here, the handler beeps and returns before anything is sent to 4095.
        Err.Clear()
        ' CSng follows the current culture's number format. For example, "12.5" becomes 12.5 where
        ' the point is the decimal separator. Empty or non-numeric text raises an error, which
        ' Resume Next turns into a nonzero Err.Number.
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength2.Text)
        ' The Err.Clear just above ensures that a nonzero number here comes from this conversion
        ' and not from any earlier step.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' On this success path nothing has switched the cursor back since the start of the
        ' handler, so this assignment changes nothing on screen.
        Cursor = Cursors.WaitCursor
        ' The write uses gRealtype with count 1, so only RealVal(0), the parsed detector length,
        ' goes to 4095.
        If Not MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        '======================================================================================
        Thread.Sleep(10)
        ' As before, the two pauses give a 20 ms gap before the four-value block is built.
        Thread.Sleep(10)
        'calibration unit
        If cbxLevelUnit.SelectedIndex = cbxLevelUnit.Items.Count - 1 Then  'N/A
            ' The last list item, N/A, is sent as 255 rather than as its index. With five items,
            ' index 4 sends 255 and indices 0 to 3 go out unchanged. If the list were empty,
            ' Items.Count - 1 would be -1, so an unselected box would also send 255.
            gIntValStruc.IntVal(0) = 255
        Else
            ' Every other index, including -1 when nothing is selected, goes out as it stands.
            gIntValStruc.IntVal(0) = cbxLevelUnit.SelectedIndex
        End If


        'level type index
        gIntValStruc.IntVal(1) = cbxLevelType.SelectedIndex

        'VaporCompX
        gIntValStruc.IntVal(2) = cbxVaporComp.SelectedIndex

        'cascade
        gIntValStruc.IntVal(3) = cbxCascadeLevel.SelectedIndex 'cascade


        ' IntVal(0) to IntVal(3) go out as four consecutive values starting at 2067. The slots
        ' must keep the order unit, type, vapour compensation, cascade.
        If Not MDINGN.ModbusWrite(2067, 4, 16, gInttype, gSwapByte) Then
            ' On this failure branch the four slots are not cleared, so IntVal(0) to IntVal(3)
            ' keep the values just set until later code overwrites them.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '=========================================================================================
        Thread.Sleep(10)
        'minSpan
        Err.Clear()
        ' RealVal(0) is overwritten here, replacing the detector length already sent to 4095. The
        ' slot only ever holds the value for the next real write.
        gRealValStruc.RealVal(0) = CSng(txtMinSpan.Text)
        ' Err.Clear just above ensures that only this conversion can trigger the beep.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Here the wait cursor is reapplied after the parse, while the maximum-span step sets it
        ' before the parse. On the success path both orders leave the same cursor.
        Cursor = Cursors.WaitCursor
        ' The minimum span goes to 4281 and the maximum span to 4287, each as one real taken from
        ' RealVal(0).
        If Not MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        'maxSpan
        Thread.Sleep(10)
        ' The cursor is already the wait cursor on this path, so this line does not change what is
        ' shown.
        Cursor = Cursors.WaitCursor
        Err.Clear()
        ' Text such as "100" becomes 100.0. Unparsable text stops the handler before 4287 and
        ' before the flash save.
        gRealValStruc.RealVal(0) = CSng(txtMaxSpan.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' This is the last gauge write. If it fails, every earlier value has already gone out, but
        ' WriteFlash is skipped.
        If Not MDINGN.ModbusWrite(4287, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The cursor switches to default and straight back to wait, so the wait cursor is what
        ' shows while WriteFlash runs.
        Cursor = Cursors.Default

        'Set Password
        Cursor = Cursors.WaitCursor
        ' Reached only when every write above returned True.
        MDINGN.WriteFlash()
        ' Nothing here examines the outcome of WriteFlash. The cursor returns to default however
        ' the save went.
        Cursor = Cursors.Default
    End Sub

#Region "Calibration Point"

    ''' <summary>
    ''' B1 sends its point number to 2207 before the reference and count pair. B2 to B10 send the
    ''' pair first and the point number after it. When editing, keep each button's order as it is.
    ''' </summary>
    Private Sub btnSubmitB1_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB1.Click
        ' From here on, errors do not leave the handler. Each parse step instead clears Err,
        ' converts, and then tests Err.Number.
        On Error Resume Next
        ' gRefresh is cleared before any write. Only a refused password puts it back as it was;
        ' it stays False on the success path and when a write fails.
        Dim tempRefresh As Boolean = gRefresh
        ' Saving gRefresh first lets the refused-password branch restore it. Every other exit
        ' leaves it False.
        gRefresh = False
        ' With gRefresh already cleared, the 100 ms pause runs before the password prompt.
        Thread.Sleep(100)

        ' The colon keeps both the restore and Exit Sub inside the single-line If, so both run
        ' only when the password is refused.
        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        '"Calibration Process Data (Level)"
        '------
        '1 Convert Table Point B1:0~1
        '2 Calibration Point Number (B1~B30):0~99
        '-----
        'Calibration Start=1;
        'Status Change(Stop,Start,Delete)

        Thread.Sleep(10)

        ' The value 1 is the point number for B1.
        gIntValStruc.IntVal(0) = 1
        ' Because B1 writes 2207 first, a failed parse or failed pair write below still leaves
        ' point number 1 sent, with no reference or count after it.
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            ' The wait cursor has not been set yet in this handler, so resetting it here only
            ' guards the default.
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The pause separates the point-number write from the pair write by 10 ms.
        Thread.Sleep(10)
        'reference B1 
        Cursor = Cursors.WaitCursor
        ' The reference level and the count go out together as two consecutive reals from 4277,
        ' RealVal(0) first and RealVal(1) second. Every point B1 to B10 uses the same address
        ' pair, so only the number sent to 2207 tells the points apart.
        Err.Clear()
        ' A failure in either CSng leaves Err.Number nonzero, and Resume Next still runs the other
        ' conversion, so the single check below covers both text boxes.
        gRealValStruc.RealVal(0) = CSng(txtCALB1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB1.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Count 2 with gRealtype sends RealVal(0) and then RealVal(1), starting at 4277.
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            ' The wait cursor is set just before being reset, so this failure branch ends with the
            ' default cursor.
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '---------------------------------------------------------------

        Cursor = Cursors.Default

        '---------------------------------------------------------------

        Cursor = Cursors.Default

        'Set Password
        Cursor = Cursors.WaitCursor
        ' The flash save happens only when both writes succeeded.
        MDINGN.WriteFlash()
        ' Once WriteFlash returns, the handler ends with the default cursor, and gRefresh is left
        ' False.
        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' B2 to B10 follow the same steps and differ only in their text boxes and in the point number
    ''' written to 2207.
    ''' </summary>
    Private Sub btnSubmitB10_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB10.Click
        ' Errors do not leave the handler. Conversions are checked through Err.Number, and writes
        ' through ModbusWrite's return value.
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        ' gRefresh stays False after this point on every exit except a refused password.
        gRefresh = False
        Thread.Sleep(100)

        ' Both the restore and Exit Sub belong to the single-line If, so they run together only
        ' when the password check returns False.
        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        ' The pause runs after the password check passes and before the text boxes are read.
        Thread.Sleep(10)

        'reference B10 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        ' For example, "2.5" and "1200" give RealVal(0) = 2.5 and RealVal(1) = 1200, which go out
        ' as the pair at 4277.
        gRealValStruc.RealVal(0) = CSng(txtCALB10.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB10.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' If this pair write fails, 2207 is never sent. The gauge then holds B10's pair without
        ' the number 10 that follows it.
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '----------------------------------------------------------------------

        Thread.Sleep(10)
        ' The number written to 2207 must match the button's point, here 10 for B10.
        gIntValStruc.IntVal(0) = 10
        ' If this write fails, the pair is already on the gauge but WriteFlash is skipped.
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The cursor is reset, then set to wait again just before the flash save.
        Cursor = Cursors.Default


        '-------------------------------------------------------------------------

        'Set Password
        Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only after both the pair write and the 2207 write succeed.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB9 and txtCountB9 and writing 9 to 2207.
    ''' </summary>
    Private Sub btnSubmitB9_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB9.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B9 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        ' The point B9 text boxes feed the same shared slots that every other point uses, so the
        ' last handler to run decides their contents.
        gRealValStruc.RealVal(0) = CSng(txtCALB9.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB9.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '---------------------------------------------------------------

        Thread.Sleep(10)
        ' 9 identifies B9 and is written after the pair, matching the order B2 to B10 use.
        gIntValStruc.IntVal(0) = 9
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        '---------------------------------------------------------------

        'Set Password
        Cursor = Cursors.WaitCursor
        ' WriteFlash runs only when the pair write and the point-number write both succeed.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB8 and txtCountB8 and writing 8 to 2207.
    ''' </summary>
    Private Sub btnSubmitB8_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB8.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B8 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB8.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB8.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '-------------------------------------------------------------------------

        Thread.Sleep(10)
        ' 8 identifies B8 and goes to 2207 after the pair at 4277.
        gIntValStruc.IntVal(0) = 8
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        '-------------------------------------------------------------------------

        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB7 and txtCountB7 and writing 7 to 2207.
    ''' </summary>
    Private Sub btnSubmitB7_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB7.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B7 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB7.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB7.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '--------------------------------------------------------------------------

        Thread.Sleep(10)
        ' 7 identifies B7. A failure here skips WriteFlash but leaves the pair already sent.
        gIntValStruc.IntVal(0) = 7
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        '--------------------------------------------------------------------------
        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB6 and txtCountB6 and writing 6 to 2207.
    ''' </summary>
    Private Sub btnSubmitB6_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB6.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B6 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB6.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB6.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '--------------------------------------------------------------------------

        Thread.Sleep(10)
        ' 6 identifies B6 and is sent after the pair.
        gIntValStruc.IntVal(0) = 6
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        '--------------------------------------------------------------------------
        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB5 and txtCountB5 and writing 5 to 2207.
    ''' </summary>
    Private Sub btnSubmitB5_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB5.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B5 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB5.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB5.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '---------------------------------------------------------------

        Thread.Sleep(10)
        ' 5 identifies B5 and is sent after the pair.
        gIntValStruc.IntVal(0) = 5
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        '---------------------------------------------------------------
        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB4 and txtCountB4 and writing 4 to 2207.
    ''' </summary>
    Private Sub btnSubmitB4_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB4.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B4 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB4.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB4.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '--------------------------------------------
        Thread.Sleep(10)
        ' 4 identifies B4 and is sent after the pair.
        gIntValStruc.IntVal(0) = 4
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        '--------------------------------------------

        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB3 and txtCountB3 and writing 3 to 2207.
    ''' </summary>
    Private Sub btnSubmitB3_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB3.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)


        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B3 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB3.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB3.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        '---------------------------------------------------------------------

        Thread.Sleep(10)
        ' 3 identifies B3 and is sent after the pair.
        gIntValStruc.IntVal(0) = 3
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default


        '---------------------------------------------------------------------

        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works like the B10 handler, using txtCALB2 and txtCountB2 and writing 2 to 2207.
    ''' </summary>
    Private Sub btnSubmitB2_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitB2.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)

        'reference B2 
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB2.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB2.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        '---------------------------------------------------------------------

        Thread.Sleep(10)
        ' 2 identifies B2. Point 1 is the one handler that writes its number before the pair.
        gIntValStruc.IntVal(0) = 2
        If Not MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        '----------------------------------------------------------------------
        'Set Password
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deleting writes the point number to 2208 rather than 2207. Unlike the submit handlers, the
    ''' delete handlers do not call WriteFlash and do not set the wait cursor.
    ''' </summary>
    Private Sub btnDeleteB10_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB10.Click
        ' Errors do not leave this handler either. Its only checked step is the single write to
        ' 2208.
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        ' As in the submit handlers, gRefresh is restored only on a refused password.
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        ' 10 picks point B10. IntVal(0) is the only value this handler writes.
        gIntValStruc.IntVal(0) = 10
        ' Only the point number goes to 2208. Nothing is sent to 4277 or 2207.
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            ' On failure no message appears, gRefresh stays False, and the beep is the only
            ' feedback.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message reads the point number back from IntVal(0), so nothing may overwrite that
        ' slot between the write and the message. The message appears only when ModbusWrite
        ' returned True.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub


    ''' <summary>
    ''' Works like the B10 delete, writing 9 to 2208.
    ''' </summary>
    Private Sub btnDeleteB9_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB9.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 9
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Since IntVal(0) still holds 9, the message reads "Delete Point 9 successful!!!".
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Works like the B10 delete, writing 8 to 2208.
    ''' </summary>
    Private Sub btnDeleteB8_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB8.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)


        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 8
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message shows 8 because IntVal(0) has not changed since the write.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Works like the B10 delete, writing 7 to 2208.
    ''' </summary>
    Private Sub btnDeleteB7_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB7.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)


        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 7
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message shows 7, read back from IntVal(0).
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Works like the B10 delete, writing 6 to 2208.
    ''' </summary>
    Private Sub btnDeleteB6_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB6.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)


        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 6
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message shows 6, read back from IntVal(0).
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Works like the B10 delete, writing 5 to 2208.
    ''' </summary>
    Private Sub btnDeleteB5_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB5.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 5
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message shows 5, read back from IntVal(0).
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    ''' <summary>
    ''' Works like the B10 delete, writing 4 to 2208.
    ''' </summary>
    Private Sub btnDeleteB4_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteB4.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword() Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)


        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 4
        ' Nothing is saved to flash after this write, whether it succeeds or fails.
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The message shows 4, read back from IntVal(0), and appears only after a successful
        ' write.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

#End Region

End Class
