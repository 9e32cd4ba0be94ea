Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

#Region " Set Cal "

    ''' <summary>
    ''' Sends point 1. Here the point number goes to 2207 before the value pair goes to 4277. The B2
    ''' to B10 handlers send the pair first and the point number second, so a failed write leaves
    ''' the instrument in a different state depending on which button was pressed.
    ''' </summary>
    Private Sub btnSubmitB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB1.Click
        ' A blank or non-numeric text box makes CSng raise an error. Execution resumes at the next
        ' line, and the Err check after the conversions stops the handler before any write.
        On Error Resume Next
        ' This is cleared before the password prompt and set back only when the password is
        ' refused. It stays False after a failed write.
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        ' These sleeps run on the UI thread and freeze the form. Together they add 210 ms before
        ' the first write.
        Threading.Thread.Sleep(100)

        ' If the engineering password check fails, the handler exits and nothing is written.
        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        ' From here on, each exit path sets Cursor back to Default before leaving, so the wait
        ' cursor never outlives the handler.
        Cursor = Cursors.WaitCursor
        ' Clearing Err here makes the check below reflect only the two conversions. Without it, an
        ' error left over from an earlier line in this handler would still be in Err.Number and
        ' stop the handler before any write.
        Err.Clear()
        ' CSng parses the text using the current culture's number format. If it fails, the
        ' assignment does not happen, RealVal(0) keeps whatever the shared structure held before,
        ' and the next line still runs.
        gRealValStruc.RealVal(0) = CSng(txtCALB1.Text)
        ' A failure on either line leaves Err.Number non-zero for the check below, because a later
        ' line that succeeds does not reset Err. For example, "12.5" with "abc" puts 12.5 into
        ' RealVal(0) and then stops the handler before any write.
        gRealValStruc.RealVal(1) = CSng(txtCountB1.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            ' Leaving here keeps gRefresh False, because only the refused-password path restores
            ' it.
            Exit Sub
        End If
        ' ModbusWrite takes no data argument, so the value it sends is loaded into gIntValStruc
        ' first. Function code 16 is the Modbus Write Multiple Registers code. On this form the
        ' fourth argument is 2 with gIntValStruc and 0 with gRealValStruc.
        gIntValStruc.IntVal(0) = 1
        ' Writes one integer register at 2207 from gIntValStruc.IntVal(0), which was set to 1 just
        ' above. Every submit handler uses this same register and these same arguments, and only
        ' IntVal(0) changes.
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' A 10 ms pause separates the two writes. Every other submit handler has the same pause
        ' between the same two writes, in the opposite order.
        Threading.Thread.Sleep(10)
        ' The wait cursor is already showing from before the conversions, so this assignment
        ' changes nothing the user sees.
        Cursor = Cursors.WaitCursor
        ' The point number 1 has already been written to 2207 above. If this write fails, the
        ' handler exits with that number sent, no values sent and no flash save.
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            ' The WaitCursor and Default pair leaves the cursor at Default on exit. Each submit
            ' handler has the same three lines in its 4277 failure branch.
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Of these three assignments, only the last has a lasting effect: the wait cursor stays up
        ' while WriteFlash runs.
        Cursor = Cursors.Default
        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        ' Reached only when both Modbus writes returned True. A failure at either step skips the
        ' flash save.
        MDINGN.WriteFlash()

        ' Nothing returned from WriteFlash is checked, so the handler ends the same way whether or
        ' not the save worked.
        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Sends point 10 in this order: the value pair to 4277, the point number 10 to 2207, then a
    ''' flash save.
    ''' </summary>
    Private Sub btnSubmitB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB10.Click
        ' Same guard as point 1. A CSng failure below resumes at the next line instead of leaving
        ' the handler, and the Err check decides whether to go on.
        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        ' gRefresh is left False on every path past the password check, success included. Only the
        ' refused-password exit puts wasRefreshing back.
        gRefresh = False
        Threading.Thread.Sleep(100)

        ' The password is checked before any text box is read or anything is sent. A refused
        ' password leaves both the inputs and the instrument untouched.
        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        ' RealVal(0) takes the calibration value and RealVal(1) the count. The write below sends
        ' both as a two-item block starting at 4277, so the order of these two assignments
        ' matters.
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB10.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB10.Text)
        ' Both conversions run before this check, so a bad count stops the handler even when the
        ' calibration value parsed.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' If this write fails, nothing for point 10 has reached the instrument yet. The handler
        ' stops before the point number write and the flash save.
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' This pause falls after the value pair and before the point number. Point 1 has the same
        ' pause between the same two writes, reversed.
        Threading.Thread.Sleep(10)

        ' The point number is loaded only after the real-valued write has succeeded, just before
        ' it is sent. Example: 1.2 and 3400 in the B10 boxes send 1.2 and 3400 to 4277, then 10 to
        ' 2207, then a flash save.
        gIntValStruc.IntVal(0) = 10
        ' The value pair has already gone to 4277 above. If this write fails, the handler exits
        ' before the point number is set and before WriteFlash runs.
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Default followed by WaitCursor leaves the wait cursor showing through the flash save,
        ' and the last line of the handler puts it back.
        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Same sequence as point 10, with 9 as the point number. The B2 to B8 handlers follow this
    ''' pattern with their own numbers.
    ''' </summary>
    Private Sub btnSubmitB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB9.Click

        ' As in the other submit handlers, CSng errors resume at the next line and are caught by
        ' the Err check, not by an exception handler.
        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        ' Point 9 reads its values from txtCALB9 and txtCountB9. Each submit handler reads the
        ' pair of text boxes that carries its own point number.
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB9.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB9.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The same two-real block as every submit handler: RealVal(0) then RealVal(1), starting at
        ' 4277.
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Example: 0.95 in the calibration box and 1200 in the count box send 0.95 and 1200 to
        ' 4277, then 9 to 2207, then a flash save.
        gIntValStruc.IntVal(0) = 9
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        ' Reached only when both writes returned True. A 2207 failure here leaves the values sent
        ' to 4277 but not saved.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Submits point 8. It parses the two text boxes, writes the pair to 4277, writes 8 to 2207,
    ''' then saves to flash, and each step runs only if the one before it succeeded.
    ''' </summary>
    Private Sub btnSubmitB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB8.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB8.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB8.Text)
        ' Err was cleared on the line above the conversions, so a non-zero value here can only
        ' come from one of the two CSng calls.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Eight is the point number for this button. It is sent to the same register 2207 that
        ' every submit handler uses.
        gIntValStruc.IntVal(0) = 8
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Submits point 7 with the same values-first order, so a failure at 2207 leaves point 7's pair
    ''' sent without its number.
    ''' </summary>
    Private Sub btnSubmitB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB7.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        ' If txtCALB7 is empty, CSng raises an error and RealVal(0) is not changed. The check
        ' below then exits with a beep and the default cursor.
        gRealValStruc.RealVal(0) = CSng(txtCALB7.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB7.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 7
        ' This write is skipped entirely when the 4277 write fails, so point 7's number is only
        ' ever sent after its values.
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Submits point 6 in the values, number, flash order shared by the B2 to B10 handlers.
    ''' </summary>
    Private Sub btnSubmitB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB6.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB6.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB6.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Six is loaded here rather than at the top of the handler, after the real-valued write
        ' has returned True.
        gIntValStruc.IntVal(0) = 6
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Submits point 5. Apart from the text boxes read and the number 5, the steps match the point
    ''' 10 handler.
    ''' </summary>
    Private Sub btnSubmitB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB5.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB5.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB5.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The pause keeps at least 10 ms between the 4277 and 2207 writes.
        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 5
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Submits point 4 with the same checks as the other submit handlers. No write is attempted
    ''' unless both text boxes convert.
    ''' </summary>
    Private Sub btnSubmitB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB4.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB4.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB4.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The 4277 write is the first thing sent for point 4. If it fails, the instrument has
        ' received nothing from this click.
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 4
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Submits point 3 using the shared sequence; only txtCALB3, txtCountB3 and the number 3
    ''' differ.
    ''' </summary>
    Private Sub btnSubmitB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB3.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB3.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB3.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Example: 2.1 and 560 in the point 3 boxes send 2.1 and 560 to 4277, then 3 to 2207.
        gIntValStruc.IntVal(0) = 3
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Submits point 2. Like every handler from B2 to B10, it writes the values before the number,
    ''' unlike point 1.
    ''' </summary>
    Private Sub btnSubmitB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB2.Click

        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtCALB2.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB2.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Two is the smallest number sent by the values-first handlers; only point 1 writes its
        ' number before its values.
        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Cursor = Cursors.Default

    End Sub

#End Region


#Region "  Delete Pnt "

    ''' <summary>
    ''' Deletes point 10 by writing 10 to register 2208. Unlike the submit handlers, no WriteFlash
    ''' call follows.
    ''' </summary>
    Private Sub btnDeleteB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB10.Click
        ' Later errors resume at the next statement. There is no Err check in the delete handlers
        ' because the only value sent is a constant, so there is no conversion to fail.
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        ' A refused password restores gRefresh and sends nothing. Past this line gRefresh stays
        ' False whether the delete succeeds or fails.
        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        ' These 110 ms, with the 100 ms above, give the same 210 ms lead-in before the write as
        ' the submit handlers.
        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        ' Ten goes to 2208, the register every delete handler writes; the submit handlers put the
        ' point number in 2207 instead.
        gIntValStruc.IntVal(0) = 10
        ' The delete handlers never switch to the wait cursor, so the Default assignment on the
        ' failure path leaves the cursor as it already was.
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Shown only after ModbusWrite returns True. The number comes from gIntValStruc.IntVal(0),
        ' the same slot that was sent.
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 9 by writing 9 to 2208, with the same password guard and no flash save.
    ''' </summary>
    Private Sub btnDeleteB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB9.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 9
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message reads "Delete Point 9 successful!!!". MsgBox is modal, so the handler does
        ' not return until it is closed.
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 8. A failed write beeps and exits with no message.
    ''' </summary>
    Private Sub btnDeleteB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB8.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        ' Eight is the only thing that differs from the other delete handlers.
        gIntValStruc.IntVal(0) = 8
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 7 by writing 7 to 2208 in a single Modbus write.
    ''' </summary>
    Private Sub btnDeleteB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB7.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 7
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 6 in the same way. Nothing else is written and WriteFlash is not called.
    ''' </summary>
    Private Sub btnDeleteB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB6.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 6
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 5. The success message reads its number back from gIntValStruc.IntVal(0).
    ''' </summary>
    Private Sub btnDeleteB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB5.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 5
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 4. gRefresh stays False after either outcome.
    ''' </summary>
    Private Sub btnDeleteB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB4.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 4
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 3 through 2208 with the shared arguments 1, 16, gInttype and gSwapByte.
    ''' </summary>
    Private Sub btnDeleteB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB3.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 3
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 2. The only value sent is the constant 2 below.
    ''' </summary>
    Private Sub btnDeleteB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB2.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Deletes point 1 by writing 1 to 2208. The B2 to B9 delete handlers differ only in that
    ''' number.
    ''' </summary>
    Private Sub btnDeleteB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB1.Click
        On Error Resume Next
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = wasRefreshing : Exit Sub

        Threading.Thread.Sleep(100)
        Threading.Thread.Sleep(10)

        ' One is loaded just before the write. A successful write shows "Delete Point 1
        ' successful!!!".
        gIntValStruc.IntVal(0) = 1
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message appears only after the write returned True, and the handler ends with
        ' gRefresh still False.
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!")

    End Sub

#End Region

End Class
