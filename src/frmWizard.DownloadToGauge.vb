' Pushes the settings for the current wizard page from an INI configuration, read through Nini,
' into a gauge over Modbus, then commits them to the gauge's flash. The click handler picks a
' section by mStrDet and a register map by mStr. It reads numbered keys such as Int3 or Float7
' from that section, stages them in the shared global value buffers, and sends each group with
' MDINGN.ModbusWrite at fixed register addresses, pausing between requests. A write that finally
' fails beeps and returns before MDINGN.WriteFlash2 is ever reached; only a branch that completes
' every write gets the flash commit. One calibration path instead walks the file section by
' section, taking each start address and count from the section name and retrying each block up to
' three times, while runtime errors anywhere fall to a single handler that reports failure.
Imports Nini.Config
Imports System.Threading
Imports System.IO.Ports

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole transfer synchronously inside the click event, so the serial round trips and
    ''' Thread.Sleep pauses block the form until it returns. The wait cursor, and the DoEvents calls
    ''' in the section-walk path, are the only feedback the user gets while it runs.
    ''' </summary>
    Private Sub btnDownLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownLoad.Click

        ' While this is in force, a statement that raises an error jumps to the handler at the
        ' end of this routine. That handler reports the download as failed and does not
        ' commit anything to flash.
        On Error GoTo DownloadError

        ' A false result from the engineering password check ends the click here, with no message
        ' from this routine and nothing on the form changed.
        If Not MDINGN.CheckEngPassword Then Exit Sub

        ' This 100 ms pause comes after the password check and before the offline and file-name
        ' checks.
        Threading.Thread.Sleep(100)

        ' The offline check and the empty-file-name check both leave the download button disabled
        ' when they refuse, and nothing in this routine enables it again.
        If chkOffline.Checked = True Then
            btnDownLoad.Enabled = False
            MsgBox(" Can not download to Gauge due to offline")
            Exit Sub
        End If

        If txtFileName.Text = String.Empty Then
            btnDownLoad.Enabled = False
            MsgBox(" Please select CFg first before  download to Gauge")
            Exit Sub
        End If

        ' From here on both buttons stay disabled. No path below, whether success, failure or the
        ' error handler, re-enables them.
        btnDownLoad.Enabled = False
        btnViewFile.Enabled = False

        ' With the file name cleared, a repeat click would be stopped by the empty-name check
        ' above until a name is entered again.
        txtFileName.Text = ""

        Dim mSection As Nini.Config.IConfig

        ' Every branch except the section-walk path reads from this one section of the already
        ' loaded source. If the lookup yields Nothing, the first Get call raises an error and
        ' control lands in DownloadError before any register is written.
        mSection = source.Configs(mStrDet)

        ' mStr picks the register map. A value that matches no Case writes nothing and falls
        ' straight through to the flash commit at the end.
        Select Case mStr

            Case "Density Setup", "General Setup"

                ' gApp is used as a one-based index into gApplication. Any application other than
                ' NITUSPRO uses the 2000/4000 register map below, and NITUSPRO uses the
                ' 50000/52000 range in the Else part.
                If gApplication(gApp - 1) <> NITUSPRO Then
                    'Press or Gas

                    For i = 1 To 4
                        ' mInt is a shared scratch array. Slots 0 to 3 receive Int1 to Int4 here,
                        ' and slot 1 is reused for the 2373 write below.
                        mInt(i - 1) = mSection.Get("Int" & i)
                    Next

                    gIntValStruc.IntVal(0) = mInt(0)
                    gIntValStruc.IntVal(1) = mInt(1)
                    gIntValStruc.IntVal(2) = mInt(2)
                    gIntValStruc.IntVal(3) = mInt(3)

                    Me.Cursor = Cursors.WaitCursor

                    ' Sends Int1 to Int4 as four consecutive integer registers from 2032, so Int4
                    ' lands at 2035. ModbusWrite gets only the address, count, function code 16
                    ' (Modbus write multiple registers), type and swap flag, so the values must
                    ' already sit in the shared buffer that matches the type argument. Every
                    ' failed write in this file beeps, restores the cursor and returns without
                    ' WriteFlash2.
                    If MDINGN.ModbusWrite(2032, 4, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    ' Int2 was already sent at 2033 in the block above, and this writes the same
                    ' value again, to 2373.
                    gIntValStruc.IntVal(0) = mInt(1)
                    If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If


                    Threading.Thread.Sleep(50)
                    ' Int5, Int6 and Int7 go one at a time to the odd registers 2061, 2063 and
                    ' 2065, so 2062 and 2064 are not written by this branch.
                    gIntValStruc.IntVal(0) = mSection.Get("Int5")
                    If MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If


                    Threading.Thread.Sleep(50)

                    gIntValStruc.IntVal(0) = mSection.Get("Int6")
                    If MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    gIntValStruc.IntVal(0) = mSection.Get("Int7")
                    If MDINGN.ModbusWrite(2065, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    ' Int8 and Int9 are sent together to 2132 and 2133.
                    gIntValStruc.IntVal(0) = mSection.Get("Int8")
                    gIntValStruc.IntVal(1) = mSection.Get("Int9")

                    If MDINGN.ModbusWrite(2132, 2, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    ' This pause is 500 ms rather than the usual 50. Afterwards Int4 is written on
                    ' its own to 2035, the same register it already reached as the last value of
                    ' the block at 2032.
                    Threading.Thread.Sleep(500)
                    gIntValStruc.IntVal(0) = mSection.Get("Int4")
                    If MDINGN.ModbusWrite(2035, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    ' The floats are packed as Float1, Float3, Float2, Float4, then Float6 to
                    ' Float9, so Float2 and Float3 are swapped relative to their key numbers and
                    ' Float5 is left out of the block.
                    gRealValStruc.RealVal(0) = mSection.Get("Float1")
                    gRealValStruc.RealVal(1) = mSection.Get("Float3")

                    gRealValStruc.RealVal(2) = mSection.Get("Float2")
                    gRealValStruc.RealVal(3) = mSection.Get("Float4")

                    gRealValStruc.RealVal(4) = mSection.Get("Float6")
                    gRealValStruc.RealVal(5) = mSection.Get("Float7")
                    gRealValStruc.RealVal(6) = mSection.Get("Float8")
                    gRealValStruc.RealVal(7) = mSection.Get("Float9")

                    ' All eight staged floats go in one request starting at 4141, taken from
                    ' RealVal(0) to RealVal(7).
                    If MDINGN.ModbusWrite(4141, 8, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    ' Float5, skipped in the block above, is sent alone to 4093.
                    gRealValStruc.RealVal(0) = mSection.Get("Float5")
                    If MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                Else
                    'Vol
                    Me.Cursor = Cursors.WaitCursor
                    ' In this range each key has its own register, and key order does not follow
                    ' address order: Int1 goes to 50102, Int2 to 50013, Int3 to 50121 and Int4 to
                    ' 50107.
                    gIntValStruc.IntVal(0) = mSection.Get("Int1")
                    If MDINGN.ModbusWrite(50102, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If


                    Threading.Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = mSection.Get("Int2")
                    If MDINGN.ModbusWrite(50013, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    gIntValStruc.IntVal(0) = mSection.Get("Int3")
                    If MDINGN.ModbusWrite(50121, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If


                    Threading.Thread.Sleep(50)

                    gIntValStruc.IntVal(0) = mSection.Get("Int4")
                    If MDINGN.ModbusWrite(50107, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    ' Int9 is staged first, so 50020 receives Int9 and 50021 receives Int5. Int5
                    ' is also reused below as an address offset.
                    gIntValStruc.IntVal(0) = mSection.Get("Int9")
                    gIntValStruc.IntVal(1) = mSection.Get("Int5")
                    If MDINGN.ModbusWrite(50020, 2, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Int8, Int6 and Int7 go to 50104, 50105 and 50106 in that order.
                    gIntValStruc.IntVal(0) = mSection.Get("Int8")
                    gIntValStruc.IntVal(1) = mSection.Get("Int6")
                    gIntValStruc.IntVal(2) = mSection.Get("Int7")

                    If MDINGN.ModbusWrite(50104, 3, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Int10 goes to 50114, and later Int16 goes to 50019.
                    gIntValStruc.IntVal(0) = mSection.Get("Int10")
                    If MDINGN.ModbusWrite(50114, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' The next three writes stage their values in the unsigned buffer
                    ' gUIntValStruc and send them as gUInttype.
                    gUIntValStruc.IntVal(0) = mSection.Get("Int11")
                    ' The address is 50022 plus the numeric value of Int5. For example, Int5 = 3
                    ' gives 50025, and the next two writes land at 50033 and 50041. Text in Int5
                    ' that is not numeric makes CDbl raise an error, which goes to DownloadError.
                    If MDINGN.ModbusWrite(CInt(50022 + CDbl(mSection.Get("Int5"))), 1, 16, gUInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gUIntValStruc.IntVal(0) = mSection.Get("Int12")
                    ' The bases 50022, 50030 and 50038 are eight apart, so the three unsigned
                    ' values land at the same Int5 position within each group of eight.
                    If MDINGN.ModbusWrite(CInt(50030 + CDbl(mSection.Get("Int5"))), 1, 16, gUInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gUIntValStruc.IntVal(0) = mSection.Get("Int13")
                    If MDINGN.ModbusWrite(CInt(50038 + CDbl(mSection.Get("Int5"))), 1, 16, gUInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Int14 and Int15 are sent together to 50119 and 50120.
                    gIntValStruc.IntVal(0) = mSection.Get("Int14")
                    gIntValStruc.IntVal(1) = mSection.Get("Int15")
                    If MDINGN.ModbusWrite(50119, 2, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = mSection.Get("Int16")
                    If MDINGN.ModbusWrite(50019, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Float1 goes to 52333 and then Float2 to 52331, so the lower address is
                    ' written second.
                    gRealValStruc.RealVal(0) = mSection.Get("Float1")
                    If MDINGN.ModbusWrite(52333, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float2")
                    If MDINGN.ModbusWrite(52331, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float3")
                    ' Float3's address steps by two per unit of Int5: Int5 = 0 gives 52201, and
                    ' Int5 = 3 gives 52201 + 6 = 52207.
                    If MDINGN.ModbusWrite(CInt(52201 + (CDbl(mSection.Get("Int5")) * 2)), 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float4")
                    gRealValStruc.RealVal(1) = mSection.Get("Float5")
                    ' Float4 and Float5 go together in one request at 52319.
                    If MDINGN.ModbusWrite(52319, 2, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float6")
                    If MDINGN.ModbusWrite(52325, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Float9 is written to 52355 before Float7 and Float8 are sent as a pair at
                    ' 52335.
                    gRealValStruc.RealVal(0) = mSection.Get("Float9")
                    If MDINGN.ModbusWrite(52355, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float7")
                    gRealValStruc.RealVal(1) = mSection.Get("Float8")
                    If MDINGN.ModbusWrite(52335, 2, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    'Add on for alarm 7 and 8
                    Threading.Thread.Sleep(50)
                    ' Float10 to Float19 fill RealVal(0) to RealVal(9) and go as one ten-value
                    ' request at 52377. The real buffer therefore needs at least ten entries.
                    gRealValStruc.RealVal(0) = mSection.Get("Float10")
                    gRealValStruc.RealVal(1) = mSection.Get("Float11")
                    gRealValStruc.RealVal(2) = mSection.Get("Float12")
                    gRealValStruc.RealVal(3) = mSection.Get("Float13")
                    gRealValStruc.RealVal(4) = mSection.Get("Float14")
                    gRealValStruc.RealVal(5) = mSection.Get("Float15")
                    gRealValStruc.RealVal(6) = mSection.Get("Float16")
                    gRealValStruc.RealVal(7) = mSection.Get("Float17")
                    gRealValStruc.RealVal(8) = mSection.Get("Float18")
                    gRealValStruc.RealVal(9) = mSection.Get("Float19")
                    If MDINGN.ModbusWrite(52377, 10, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' The last pair, Float20 and Float21, goes to 52349.
                    gRealValStruc.RealVal(0) = mSection.Get("Float20")
                    gRealValStruc.RealVal(1) = mSection.Get("Float21")
                    If MDINGN.ModbusWrite(52349, 2, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                End If

                ' Reached only when the branch finished every write, since each failure restored
                ' the cursor itself before returning.
                Me.Cursor = Cursors.Default

            Case "Level Setup"

                For i = 1 To 2
                    mInt(i - 1) = mSection.Get("Int" & i)
                Next

                ' Both Int1 and Int2 are staged, but the write at 2032 has a count of 1, so only
                ' Int1 reaches 2032. Int2 then goes to 2373, as in the density branch.
                gIntValStruc.IntVal(0) = mInt(0)
                gIntValStruc.IntVal(1) = mInt(1)

                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = mInt(1)
                If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' mInt is reused: Int3 to Int6 overwrite slots 0 to 3 and are sent as a
                ' four-register block covering 2067 to 2070.
                For i = 3 To 6
                    mInt(i - 3) = mSection.Get("Int" & i)
                Next

                gIntValStruc.IntVal(0) = mInt(0)
                gIntValStruc.IntVal(1) = mInt(1)
                gIntValStruc.IntVal(2) = mInt(2)
                gIntValStruc.IntVal(3) = mInt(3)

                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2067, 4, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                ' Int7 goes alone to 2036, and Float1 alone to 4095.
                gIntValStruc.IntVal(0) = mSection.Get("Int7")
                If MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float1")
                If MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Only when gApp is exactly 1 are four more values written, 4000 and 8000 above
                ' the addresses just used. Int8 goes to 6036 and Int9 to 10036 (from 2036), and
                ' Float2 goes to 8095 and Float3 to 12095 (from 4095). Any other gApp skips
                ' straight to Float4.
                If gApp = 1 Then
                    Threading.Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = mSection.Get("Int8")
                    If MDINGN.ModbusWrite(6036, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = mSection.Get("Int9")
                    If MDINGN.ModbusWrite(10036, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float2")
                    If MDINGN.ModbusWrite(8095, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gRealValStruc.RealVal(0) = mSection.Get("Float3")
                    If MDINGN.ModbusWrite(12095, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float4")
                ' Float4 goes to 4281 and Float5 to 4287, whatever the value of gApp.
                If MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float5")
                If MDINGN.ModbusWrite(4287, 1, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

            Case "Temp Compensation"

                ' Int4 is not part of this block: Int1, Int2, Int3 and Int5 fill 2191 to 2194, and
                ' Int4 is sent alone to 2013 next.
                gIntValStruc.IntVal(0) = mSection.Get("Int1")
                gIntValStruc.IntVal(1) = mSection.Get("Int2")
                gIntValStruc.IntVal(2) = mSection.Get("Int3")
                gIntValStruc.IntVal(3) = mSection.Get("Int5")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2191, 4, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = mSection.Get("Int4")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2013, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                ' The float groups are Float1 and Float2 at 4265, Float3 to Float7 at 4231, Float8
                ' to Float10 at 4249, and Float11 and Float12 at 4001. Their addresses do not rise
                ' with the key numbers.
                gRealValStruc.RealVal(0) = mSection.Get("Float1")
                gRealValStruc.RealVal(1) = mSection.Get("Float2")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(4265, 2, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float3")
                gRealValStruc.RealVal(1) = mSection.Get("Float4")
                gRealValStruc.RealVal(2) = mSection.Get("Float5")
                gRealValStruc.RealVal(3) = mSection.Get("Float6")
                gRealValStruc.RealVal(4) = mSection.Get("Float7")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(4231, 5, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float8")
                gRealValStruc.RealVal(1) = mSection.Get("Float9")
                gRealValStruc.RealVal(2) = mSection.Get("Float10")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(4249, 3, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float11")
                gRealValStruc.RealVal(1) = mSection.Get("Float12")

                If MDINGN.ModbusWrite(4001, 2, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default

            Case "Gauge Calibration"

                ' The non-NITUSPRO map writes fixed registers. NITUSPRO takes the Else path, which
                ' ignores mSection and walks the file by section instead.
                If gApplication(gApp - 1) <> NITUSPRO Then
                    ' Int1 and Int2 are sent together to 2201 and 2202, then Int3 alone to 2209.
                    gIntValStruc.IntVal(0) = mSection.Get("Int1")
                    gIntValStruc.IntVal(1) = mSection.Get("Int2")
                    Me.Cursor = Cursors.WaitCursor
                    If MDINGN.ModbusWrite(2201, 2, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = mSection.Get("Int3")
                    Me.Cursor = Cursors.WaitCursor
                    If MDINGN.ModbusWrite(2209, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)
                    ' Float1 to Float27 fill RealVal(0) to RealVal(26) in key order and go as one
                    ' 27-value request at 4281, so the real buffer must hold at least 27 entries.
                    For i = 1 To 27
                        gRealValStruc.RealVal(i - 1) = mSection.Get("Float" & i)
                    Next
                    If MDINGN.ModbusWrite(4281, 27, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(50)

                    For i = 28 To 37
                        ' The index restarts at i - 28: Float28 lands in RealVal(0) and Float37 in
                        ' RealVal(9), and the ten values are sent from 4471.
                        gRealValStruc.RealVal(i - 28) = mSection.Get("Float" & i)
                    Next

                    If MDINGN.ModbusWrite(4471, 10, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    Me.Cursor = Cursors.Default
                Else
                    'vol

                    If Not MDINGN.CheckEngPassword Then Exit Sub

                    ' This path has already passed a second engineering password check; a refusal
                    ' there returns before anything is written.
                    Threading.Thread.Sleep(100)

                    ' The shared source is replaced by a fresh read of mFileName. Anything that
                    ' reads source after this click therefore sees this newly loaded file.
                    source = New Nini.Config.IniConfigSource(mFileName)
                    Dim mTotalBlockSec As Nini.Config.IConfig

                    mTotalBlockSec = source.Configs("TotalBlock")
                    ' A file without a TotalBlock section is rejected with a message, and at this
                    ' point this path has written nothing to the gauge.
                    If mTotalBlockSec Is Nothing Then
                        MsgBox("Select wrong CFG file!!!")
                        Exit Sub
                    End If

                    ' Int1 of TotalBlock gives how many data sections to walk. Non-numeric text
                    ' makes CInt raise an error that goes to DownloadError.
                    Dim mTotalBlock As Integer = CInt((mTotalBlockSec.Get("Int1")))

                    Cursor = Cursors.WaitCursor
                    Dim block As Integer = 0

                    ' The loop variable is a Byte, so a count above 255 overflows when the loop
                    ' starts and goes to DownloadError. A count of 0 writes nothing and moves on
                    ' to the flash commit.
                    For i As Byte = 1 To mTotalBlock
                        ' Sections are taken by position, not by name: positions 1 to the count.
                        ' The section at position 0 of the collection is never sent by this loop.
                        mSection = source.Configs(i)
                        Dim name As String = mSection.Name
                        Dim add As Integer
                        Dim lenght As Integer

                        ' Each section name carries its own target: a prefix, the start register,
                        ' the letter T and the value count. For example, "Int2032T4" becomes
                        ' "2032T4", splits into "2032" and "4", and sends keys Int1 to Int4 to
                        ' registers 2032 to 2035. A name shorter than three characters raises an
                        ' error here, and one shorter than five that does not start with Int fails
                        ' on the next test.
                        If (name.Substring(0, 3) = "Int") Then
                            'remove the first 3 chars
                            name = name.Remove(0, 3)

                            'Gives the start index
                            'Determines the length of the parameter 
                            Dim temp1() As String = name.Split("T")

                            ' A name with no T has no second part and raises an error. Non-numeric
                            ' text such as "4x" fails in CInt. Any parts after the second are
                            ' ignored.
                            add = CInt((temp1(0)))
                            lenght = CInt((temp1(1)))

                            For f As Byte = 1 To lenght

                                ' Values go into the unsigned buffer gUIntValStruc and are sent as
                                ' gUInttype. Because f is a Byte, a count above 255 overflows.
                                gUIntValStruc.IntVal(f - 1) = mSection.Get("Int" & f)

                            Next

                            Cursor = Cursors.WaitCursor

                            ' block counts failed attempts for the current section only and is
                            ' reset for every section.
                            block = 0

                            Threading.Thread.Sleep(50)

                            Do

                                ' Each section gets at most three attempts, with one second of
                                ' sleep after the first and second failures. The third failure
                                ' logs two lines, shows the start address, and returns without
                                ' WriteFlash2, so sections already sent are left without a flash
                                ' commit.
                                If MDINGN.ModbusWrite(add, lenght, 16, gUInttype, gSwapByte) = False Then

                                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                    block = block + 1

                                    If block = 3 Then

                                        ' The count shown is always 3 at this point.
                                        MDINGN.WriteMessage("Retry " + CStr(block) + " Times already")
                                        MDINGN.WriteMessage("Download Fail, Please Try again")

                                        ' gFunctionCode is shown as it stands in shared state,
                                        ' since this routine passes 16 directly and never sets it.
                                        MsgBox("*** Invalid response, Modbus index = " & add & ", Function Code = " & gFunctionCode & " ***")
                                        Cursor = Cursors.Default
                                        Exit Sub

                                    Else
                                        Threading.Thread.Sleep(1000) 'sleep 1s
                                    End If

                                Else

                                    Exit Do

                                End If

                            Loop

                            ' DoEvents lets the form repaint and handle pending messages between
                            ' sections, because the loop otherwise blocks until every section is
                            ' sent.
                            Application.DoEvents()

                        ElseIf (name.Substring(0, 5) = "ULong") Then
                            'remove the first 5 chars
                            name = name.Remove(0, 5)
                            'Gives the start index
                            'Determines the length of the parameter 
                            Dim temp1() As String = name.Split("T")

                            ' Same name format with a five-character prefix. A name such as
                            ' "ULong4001T2" gives address 4001 and count 2, and the values come
                            ' from keys ULong1 and ULong2.
                            add = CInt(temp1(0))
                            lenght = CInt(temp1(1))

                            For f As Byte = 1 To lenght
                                ' Values are staged in gUnsignLongValStruc and sent as gULongType,
                                ' one entry per count unit.
                                gUnsignLongValStruc.LongVal(f - 1) = mSection.Get("ULong" & f)
                            Next

                            Cursor = Cursors.WaitCursor

                            block = 0

                            Threading.Thread.Sleep(50)

                            Do

                                If MDINGN.ModbusWrite(add, lenght, 16, gULongType, gSwapByte) = False Then

                                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                    block = block + 1

                                    If block = 3 Then

                                        MDINGN.WriteMessage("Retry " + CStr(block) + " Times already")
                                        MDINGN.WriteMessage("Download Fail, Please Try again")
                                        MsgBox("*** Invalid response, Modbus index = " & add & ", Function Code = " & gFunctionCode & " ***")
                                        Cursor = Cursors.Default
                                        Exit Sub
                                    Else
                                        Threading.Thread.Sleep(1000) 'sleep 1s
                                    End If

                                Else
                                    Exit Do
                                End If
                            Loop

                            Application.DoEvents()
                            ' Only this branch pauses another 50 ms after DoEvents.
                            Threading.Thread.Sleep(50)

                        Else
                            ' Any name that starts with neither Int nor ULong lands here and loses
                            ' its first five characters, whatever they are. A name such as
                            ' "Float4281T27" yields address 4281 and 27 values.
                            name = name.Remove(0, 5)

                            'Gives the start index
                            'Determines the length of the parameter 
                            Dim temp1() As String = name.Split("T")

                            add = CInt(temp1(0))
                            lenght = CInt(temp1(1))

                            For f As Byte = 1 To lenght
                                ' The keys read are Float1 up to the count, staged in
                                ' gRealValStruc and sent as gRealtype.
                                gRealValStruc.RealVal(f - 1) = mSection.Get("Float" & f)
                            Next

                            Cursor = Cursors.WaitCursor

                            block = 0

                            Threading.Thread.Sleep(50)

                            Do

                                If MDINGN.ModbusWrite(add, lenght, 16, gRealtype, gSwapByte) = False Then

                                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                    block = block + 1

                                    If block = 3 Then

                                        MDINGN.WriteMessage("Retry " + CStr(block) + " Times already")
                                        MDINGN.WriteMessage("Download Fail, Please Try again")
                                        MsgBox("*** Invalid response, Modbus index = " & add & ", Function Code = " & gFunctionCode & " ***")

                                        Cursor = Cursors.Default
                                        Exit Sub

                                    Else
                                        Threading.Thread.Sleep(1000) 'sleep 1s
                                    End If

                                Else

                                    Exit Do

                                End If

                            Loop

                            Application.DoEvents()

                        End If

                    Next
                End If

            Case "Standardization"

                gRealValStruc.RealVal(0) = mSection.Get("Float1")
                ' Float1 goes to 4281 when the application entry is DENSITY, and to 4295 for any
                ' other application.
                If gApplication(gApp - 1) = DENSITY Then
                    'Press
                    If MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    'Gas
                    If MDINGN.ModbusWrite(4295, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float2")
                ' Float2 goes to 4271, Float3 and Float4 to 4457, and Float6 to 4463. Float5 is
                ' never read in this branch.
                If MDINGN.ModbusWrite(4271, 1, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)

                gRealValStruc.RealVal(0) = mSection.Get("Float3")
                gRealValStruc.RealVal(1) = mSection.Get("Float4")
                If MDINGN.ModbusWrite(4457, 2, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                Threading.Thread.Sleep(50)
                gRealValStruc.RealVal(0) = mSection.Get("Float6")

                If MDINGN.ModbusWrite(4463, 1, 16, gRealtype, gSwapByte) = False Then

                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' After a 100 ms pause, Int1 and Int2 go to 2171 and 2172, then Int3 to Int9 go as
                ' a seven-register block from 2176 to 2182.
                Threading.Thread.Sleep(100)

                gIntValStruc.IntVal(0) = mSection.Get("Int1")
                gIntValStruc.IntVal(1) = mSection.Get("Int2")

                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2171, 2, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                Threading.Thread.Sleep(50)

                gIntValStruc.IntVal(0) = mSection.Get("Int3")
                gIntValStruc.IntVal(1) = mSection.Get("Int4")
                gIntValStruc.IntVal(2) = mSection.Get("Int5")
                gIntValStruc.IntVal(3) = mSection.Get("Int6")
                gIntValStruc.IntVal(4) = mSection.Get("Int7")
                gIntValStruc.IntVal(5) = mSection.Get("Int8")
                gIntValStruc.IntVal(6) = mSection.Get("Int9")


                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2176, 7, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default

            Case "Measurement Setup"

                Threading.Thread.Sleep(50)


                ' This branch has no application check and mixes ranges: Int1 to Int4 go to 50109,
                ' Int5 to Int8 to 2051, Int9 to Int12 to 50115, and Float1 to Float10 to 52357.
                gIntValStruc.IntVal(0) = mSection.Get("Int1")
                gIntValStruc.IntVal(1) = mSection.Get("Int2")
                gIntValStruc.IntVal(2) = mSection.Get("Int3")
                gIntValStruc.IntVal(3) = mSection.Get("Int4")

                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(50109, 4, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = mSection.Get("Int5")
                gIntValStruc.IntVal(1) = mSection.Get("Int6")
                gIntValStruc.IntVal(2) = mSection.Get("Int7")
                gIntValStruc.IntVal(3) = mSection.Get("Int8")
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = mSection.Get("Int9")
                gIntValStruc.IntVal(1) = mSection.Get("Int10")

                gIntValStruc.IntVal(2) = mSection.Get("Int11")
                gIntValStruc.IntVal(3) = mSection.Get("Int12")

                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(50115, 4, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' The cursor is restored before the ten-float write, and that write runs without
                ' the wait cursor.
                Me.Cursor = Cursors.Default

                Threading.Thread.Sleep(10)

                gRealValStruc.RealVal(0) = mSection.Get("Float1")
                gRealValStruc.RealVal(1) = mSection.Get("Float2")

                gRealValStruc.RealVal(2) = mSection.Get("Float3")
                gRealValStruc.RealVal(3) = mSection.Get("Float4")
                gRealValStruc.RealVal(4) = mSection.Get("Float5")
                gRealValStruc.RealVal(5) = mSection.Get("Float6")
                gRealValStruc.RealVal(6) = mSection.Get("Float7")
                gRealValStruc.RealVal(7) = mSection.Get("Float8")
                gRealValStruc.RealVal(8) = mSection.Get("Float9")
                gRealValStruc.RealVal(9) = mSection.Get("Float10")

                If MDINGN.ModbusWrite(52357, 10, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default

        End Select

        ' Reached only when the selected branch completed, or when no Case matched. WriteFlash2 is
        ' tried at most twice: either success shows the success message, and two failures show the
        ' failure message. Each path ends in Exit Sub, so the handler below runs only after an
        ' error.
        Threading.Thread.Sleep(50)

        Me.Cursor = Cursors.WaitCursor
        If MDINGN.WriteFlash2 Then
            MsgBox("Download configuration file to Gauge is Successful!!!")
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            If MDINGN.WriteFlash2 Then
                MsgBox("Download configuration file to Gauge is Successful!!!")
            Else
                MsgBox("Download configuration file to Gauge is Fail!!!")
            End If
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

' Errors raised anywhere after On Error land here. The handler restores the cursor and reports
' failure, with no retry and no flash commit.
DownloadError:
        Me.Cursor = Cursors.Default
        MsgBox("Download configuration file to Gauge is Fail!!!")
    End Sub
End Class
