' Six button handlers each delete one point, numbered 6 down to 1, by writing its number to the
' device through the main form MDINGN. Every handler runs the same steps in order: save and clear
' the shared gRefresh flag, pause, ask for the engineering password, put the point number in
' gIntValStruc.IntVal(0), and call ModbusWrite with address 2208. A failed write gives a beep and
' no message, while a successful one shows a message naming the point.
Imports ZENBEZO.GlobalVar
Imports System.Threading
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    'Delete point B6
    Private Sub btnDeleteB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB6.Click

        ' Errors are skipped, not raised, so if ModbusWrite throws, succ keeps its initial False
        ' and the beep path runs.
        On Error Resume Next
        ' gRefresh is cleared here; a rejected password puts it back as it was.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        ' The 100 ms pause comes after the flag is cleared and before the password prompt opens.
        System.Threading.Thread.Sleep(100)

        ' Only a rejected password restores the saved flag. Past this check gRefresh stays False
        ' whether the write succeeds or fails.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        ' The pauses here total 110 ms between the password check and the write.
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' The point number goes into slot 0 of the shared structure and is not an argument to
        ' ModbusWrite. The success message reads back the same slot, so it shows "Delete Point 6
        ' successful!!!".
        gIntValStruc.IntVal(0) = 6
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        ' On failure the handler beeps, resets the cursor and leaves, so no message box appears.
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

    'Delete point B5
    Private Sub btnDeleteB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB5.Click

        ' Same sequence as the B6 handler, with errors skipped throughout.
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)

        ' A rejected password puts gRefresh back and ends the handler before anything is written.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' Point 5 goes into slot 0, and the message then reads "Delete Point 5 successful!!!".
        gIntValStruc.IntVal(0) = 5
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

    'Delete point B4
    Private Sub btnDeleteB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB4.Click

        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)

        ' As in the other handlers, gRefresh is restored only on this early exit.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' Point 4 goes into slot 0, and the write and the message both use that slot.
        gIntValStruc.IntVal(0) = 4
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

    'Delete point B3
    Private Sub btnDeleteB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB3.Click

        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)

        ' The password check guards the write, and a refusal changes nothing on the device.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' Point 3 goes into slot 0, overwriting whatever value an earlier handler left there.
        gIntValStruc.IntVal(0) = 3
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

    'Delete point B2
    Private Sub btnDeleteB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB2.Click

        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)

        ' A refusal restores the flag saved before it was cleared.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' Point 2 goes into slot 0, and the success message shows 2.
        gIntValStruc.IntVal(0) = 2
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

    'Delete point B1
    Private Sub btnDeleteB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB1.Click

        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)

        ' The same password gate as the other five handlers.
        If (My.Forms.MDINGN.CheckEngPassword = False) Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        System.Threading.Thread.Sleep(10)

        ' Point 1, the lowest number these handlers write, goes into slot 0 before the write to
        ' address 2208.
        gIntValStruc.IntVal(0) = 1
        Dim succ As Boolean = My.Forms.MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)   'deletes a point
        ' A failed write here also ends with only a beep and a default cursor.
        If succ = False Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep) : Me.Cursor = Cursors.Default : Exit Sub

        ''success
        MsgBox("Delete Point " & CStr(gIntValStruc.IntVal(0)) & " successful!!!", MsgBoxStyle.OkOnly)

    End Sub

End Class
