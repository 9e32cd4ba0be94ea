' Moves five 16-value blocks between device registers and the form's text boxes through
' MDINGN.ModbusRead and ModbusWrite, using the shared gUIntValStruc and gRealValStruc buffers as
' the only carrier in both directions. RefreshSelf reads the blocks in a fixed order and copies
' each one into its row of text boxes before the next read overwrites the buffer.
' btnSubmitSelf_Click walks the same addresses in the same order, refilling the buffer from the
' boxes and writing each block before moving on, then calls WriteFlash. btnSubmitDG1_Click writes
' a single real the same way. Option Strict Off is what lets numbers be assigned to Text and text
' to buffer slots through implicit VB conversion.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft.Win32
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing



Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the blocks at 50301 and 50685 as unsigned integers and at 55701, 52545 and 54087 as
    ''' reals. Each block is copied into its boxes before the next read starts. The first failed
    ''' read beeps, restores the cursor and returns. Boxes already filled keep the new values, later
    ''' rows keep whatever they held, and btnSubmitSelf is not enabled.
    ''' </summary>
    Private Sub RefreshSelf()
        ' Any error raised while copying a value into a text box is skipped, so one bad slot does
        ' not stop the remaining boxes or reads.
        On Error Resume Next
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        ' Reads 16 values starting at 50301 into gUIntValStruc, with gSwapByte passed through to
        ' the read.
        If MDINGN.ModbusRead(50301, 16, 3, gUInttype, gSwapByte) Then
            ' Buffer index i goes to box i+1, so IntVal(0) fills txtStartBin1 and IntVal(15) fills
            ' txtStartBin16.
            txtStartBin1.Text = gUIntValStruc.IntVal(0)
            txtStartBin2.Text = gUIntValStruc.IntVal(1)
            txtStartBin3.Text = gUIntValStruc.IntVal(2)
            txtStartBin4.Text = gUIntValStruc.IntVal(3)
            txtStartBin5.Text = gUIntValStruc.IntVal(4)
            txtStartBin6.Text = gUIntValStruc.IntVal(5)
            txtStartBin7.Text = gUIntValStruc.IntVal(6)
            txtStartBin8.Text = gUIntValStruc.IntVal(7)
            txtStartBin9.Text = gUIntValStruc.IntVal(8)
            txtStartBin10.Text = gUIntValStruc.IntVal(9)
            txtStartBin11.Text = gUIntValStruc.IntVal(10)
            txtStartBin12.Text = gUIntValStruc.IntVal(11)
            txtStartBin13.Text = gUIntValStruc.IntVal(12)
            txtStartBin14.Text = gUIntValStruc.IntVal(13)
            txtStartBin15.Text = gUIntValStruc.IntVal(14)
            txtStartBin16.Text = gUIntValStruc.IntVal(15)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Reuses gUIntValStruc, so the start-bin values must already be in their boxes; this read
        ' replaces all 16 slots.
        If MDINGN.ModbusRead(50685, 16, 3, gUInttype, gSwapByte) Then
            txtEndBin1.Text = gUIntValStruc.IntVal(0)
            txtEndBin2.Text = gUIntValStruc.IntVal(1)
            txtEndBin3.Text = gUIntValStruc.IntVal(2)
            txtEndBin4.Text = gUIntValStruc.IntVal(3)
            txtEndBin5.Text = gUIntValStruc.IntVal(4)
            txtEndBin6.Text = gUIntValStruc.IntVal(5)
            txtEndBin7.Text = gUIntValStruc.IntVal(6)
            txtEndBin8.Text = gUIntValStruc.IntVal(7)
            txtEndBin9.Text = gUIntValStruc.IntVal(8)
            txtEndBin10.Text = gUIntValStruc.IntVal(9)
            txtEndBin11.Text = gUIntValStruc.IntVal(10)
            txtEndBin12.Text = gUIntValStruc.IntVal(11)
            txtEndBin13.Text = gUIntValStruc.IntVal(12)
            txtEndBin14.Text = gUIntValStruc.IntVal(13)
            txtEndBin15.Text = gUIntValStruc.IntVal(14)
            txtEndBin16.Text = gUIntValStruc.IntVal(15)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Switches to gRealValStruc for the three real-valued blocks; each later read overwrites
        ' it in turn.
        If MDINGN.ModbusRead(55701, 16, 3, gRealtype, gSwapByte) Then
            txtElevation1.Text = gRealValStruc.RealVal(0)
            txtElevation2.Text = gRealValStruc.RealVal(1)
            txtElevation3.Text = gRealValStruc.RealVal(2)
            txtElevation4.Text = gRealValStruc.RealVal(3)
            txtElevation5.Text = gRealValStruc.RealVal(4)
            txtElevation6.Text = gRealValStruc.RealVal(5)
            txtElevation7.Text = gRealValStruc.RealVal(6)
            txtElevation8.Text = gRealValStruc.RealVal(7)
            txtElevation9.Text = gRealValStruc.RealVal(8)
            txtElevation10.Text = gRealValStruc.RealVal(9)
            txtElevation11.Text = gRealValStruc.RealVal(10)
            txtElevation12.Text = gRealValStruc.RealVal(11)
            txtElevation13.Text = gRealValStruc.RealVal(12)
            txtElevation14.Text = gRealValStruc.RealVal(13)
            txtElevation15.Text = gRealValStruc.RealVal(14)
            txtElevation16.Text = gRealValStruc.RealVal(15)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Same pattern at 52545, again overwriting gRealValStruc after the elevation boxes were
        ' filled.
        If MDINGN.ModbusRead(52545, 16, 3, gRealtype, gSwapByte) Then
            txtCAL1Self1.Text = gRealValStruc.RealVal(0)
            txtCAL1Self2.Text = gRealValStruc.RealVal(1)
            txtCAL1Self3.Text = gRealValStruc.RealVal(2)
            txtCAL1Self4.Text = gRealValStruc.RealVal(3)
            txtCAL1Self5.Text = gRealValStruc.RealVal(4)
            txtCAL1Self6.Text = gRealValStruc.RealVal(5)
            txtCAL1Self7.Text = gRealValStruc.RealVal(6)
            txtCAL1Self8.Text = gRealValStruc.RealVal(7)
            txtCAL1Self9.Text = gRealValStruc.RealVal(8)
            txtCAL1Self10.Text = gRealValStruc.RealVal(9)
            txtCAL1Self11.Text = gRealValStruc.RealVal(10)
            txtCAL1Self12.Text = gRealValStruc.RealVal(11)
            txtCAL1Self13.Text = gRealValStruc.RealVal(12)
            txtCAL1Self14.Text = gRealValStruc.RealVal(13)
            txtCAL1Self15.Text = gRealValStruc.RealVal(14)
            txtCAL1Self16.Text = gRealValStruc.RealVal(15)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(54087, 16, 3, gRealtype, gSwapByte) Then
            txtCAL2Self1.Text = gRealValStruc.RealVal(0)
            txtCAL2Self2.Text = gRealValStruc.RealVal(1)
            txtCAL2Self3.Text = gRealValStruc.RealVal(2)
            txtCAL2Self4.Text = gRealValStruc.RealVal(3)
            txtCAL2Self5.Text = gRealValStruc.RealVal(4)
            txtCAL2Self6.Text = gRealValStruc.RealVal(5)
            txtCAL2Self7.Text = gRealValStruc.RealVal(6)
            txtCAL2Self8.Text = gRealValStruc.RealVal(7)
            txtCAL2Self9.Text = gRealValStruc.RealVal(8)
            txtCAL2Self10.Text = gRealValStruc.RealVal(9)
            txtCAL2Self11.Text = gRealValStruc.RealVal(10)
            txtCAL2Self12.Text = gRealValStruc.RealVal(11)
            txtCAL2Self13.Text = gRealValStruc.RealVal(12)
            txtCAL2Self14.Text = gRealValStruc.RealVal(13)
            txtCAL2Self15.Text = gRealValStruc.RealVal(14)
            txtCAL2Self16.Text = gRealValStruc.RealVal(15)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' This is the only line in this file that enables btnSubmitSelf. It is reached only after
        ' all five reads returned True.
        Me.Cursor = Cursors.Default
        btnSubmitSelf.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the five blocks in the order RefreshSelf reads them, each with count 16, to the
    ''' address it was read from. A block that fails stops the handler before later blocks. Blocks
    ''' already written stay written on the device, and WriteFlash is not called.
    ''' </summary>
    Private Sub btnSubmitSelf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitSelf.Click
        ' Under On Error Resume Next, a statement that raises an error is skipped and the next one
        ' runs. A text box whose text does not convert to the slot's type stops the submit with a
        ' beep before its block is written.
        On Error Resume Next

        ' A False result exits before the cursor changes or anything is written.
        If Not MDINGN.CheckEngPassword Then Exit Sub


        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)
        ' Clears any error left from earlier statements, such as the password check, so that
        ' Err.Number below reflects only this block's 16 conversions.
        Err.Clear()
        ' All 16 slots are assigned before the write. Values left in gUIntValStruc by RefreshSelf
        ' or another block are replaced, unless that slot's conversion failed.
        gUIntValStruc.IntVal(0) = Me.txtStartBin1.Text
        gUIntValStruc.IntVal(1) = Me.txtStartBin2.Text
        gUIntValStruc.IntVal(2) = Me.txtStartBin3.Text
        gUIntValStruc.IntVal(3) = Me.txtStartBin4.Text
        gUIntValStruc.IntVal(4) = Me.txtStartBin5.Text
        gUIntValStruc.IntVal(5) = Me.txtStartBin6.Text
        gUIntValStruc.IntVal(6) = Me.txtStartBin7.Text
        gUIntValStruc.IntVal(7) = Me.txtStartBin8.Text
        gUIntValStruc.IntVal(8) = Me.txtStartBin9.Text
        gUIntValStruc.IntVal(9) = Me.txtStartBin10.Text
        gUIntValStruc.IntVal(10) = Me.txtStartBin11.Text
        gUIntValStruc.IntVal(11) = Me.txtStartBin12.Text
        gUIntValStruc.IntVal(12) = Me.txtStartBin13.Text
        gUIntValStruc.IntVal(13) = Me.txtStartBin14.Text
        gUIntValStruc.IntVal(14) = Me.txtStartBin15.Text
        gUIntValStruc.IntVal(15) = Me.txtStartBin16.Text
        ' OrElse short-circuits. When a conversion error is pending, ModbusWrite is not called at
        ' all, so the device never receives a partly converted block.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(50301, 16, 16, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ' Reached only after the start-bin block was written, so a failure from here on leaves the
        ' device with new start bins but old end bins.
        Err.Clear()
        gUIntValStruc.IntVal(0) = Me.txtEndBin1.Text
        gUIntValStruc.IntVal(1) = Me.txtEndBin2.Text
        gUIntValStruc.IntVal(2) = Me.txtEndBin3.Text
        gUIntValStruc.IntVal(3) = Me.txtEndBin4.Text
        gUIntValStruc.IntVal(4) = Me.txtEndBin5.Text
        gUIntValStruc.IntVal(5) = Me.txtEndBin6.Text
        gUIntValStruc.IntVal(6) = Me.txtEndBin7.Text
        gUIntValStruc.IntVal(7) = Me.txtEndBin8.Text
        gUIntValStruc.IntVal(8) = Me.txtEndBin9.Text
        gUIntValStruc.IntVal(9) = Me.txtEndBin10.Text
        gUIntValStruc.IntVal(10) = Me.txtEndBin11.Text
        gUIntValStruc.IntVal(11) = Me.txtEndBin12.Text
        gUIntValStruc.IntVal(12) = Me.txtEndBin13.Text
        gUIntValStruc.IntVal(13) = Me.txtEndBin14.Text
        gUIntValStruc.IntVal(14) = Me.txtEndBin15.Text
        gUIntValStruc.IntVal(15) = Me.txtEndBin16.Text
        ' Same check for the end-bin block at 50685, which was read with the same integer type.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(50685, 16, 16, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        Err.Clear()
        ' String-to-number conversion follows VB's rules, which use the current culture's decimal
        ' separator. For example, "1,5" and "1.5" are read differently depending on system
        ' settings.
        gRealValStruc.RealVal(0) = Me.txtElevation1.Text
        gRealValStruc.RealVal(1) = Me.txtElevation2.Text
        gRealValStruc.RealVal(2) = Me.txtElevation3.Text
        gRealValStruc.RealVal(3) = Me.txtElevation4.Text
        gRealValStruc.RealVal(4) = Me.txtElevation5.Text
        gRealValStruc.RealVal(5) = Me.txtElevation6.Text
        gRealValStruc.RealVal(6) = Me.txtElevation7.Text
        gRealValStruc.RealVal(7) = Me.txtElevation8.Text
        gRealValStruc.RealVal(8) = Me.txtElevation9.Text
        gRealValStruc.RealVal(9) = Me.txtElevation10.Text
        gRealValStruc.RealVal(10) = Me.txtElevation11.Text
        gRealValStruc.RealVal(11) = Me.txtElevation12.Text
        gRealValStruc.RealVal(12) = Me.txtElevation13.Text
        gRealValStruc.RealVal(13) = Me.txtElevation14.Text
        gRealValStruc.RealVal(14) = Me.txtElevation15.Text
        gRealValStruc.RealVal(15) = Me.txtElevation16.Text
        ' Writes the 16 reals to 55701. A failure here leaves both integer blocks already written.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(55701, 16, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ' Resets Err so a problem in the elevation conversions cannot be counted against this
        ' block, which was already cleared past its own check.
        Err.Clear()
        gRealValStruc.RealVal(0) = Me.txtCAL1Self1.Text
        gRealValStruc.RealVal(1) = Me.txtCAL1Self2.Text
        gRealValStruc.RealVal(2) = Me.txtCAL1Self3.Text
        gRealValStruc.RealVal(3) = Me.txtCAL1Self4.Text
        gRealValStruc.RealVal(4) = Me.txtCAL1Self5.Text
        gRealValStruc.RealVal(5) = Me.txtCAL1Self6.Text
        gRealValStruc.RealVal(6) = Me.txtCAL1Self7.Text
        gRealValStruc.RealVal(7) = Me.txtCAL1Self8.Text
        gRealValStruc.RealVal(8) = Me.txtCAL1Self9.Text
        gRealValStruc.RealVal(9) = Me.txtCAL1Self10.Text
        gRealValStruc.RealVal(10) = Me.txtCAL1Self11.Text
        gRealValStruc.RealVal(11) = Me.txtCAL1Self12.Text
        gRealValStruc.RealVal(12) = Me.txtCAL1Self13.Text
        gRealValStruc.RealVal(13) = Me.txtCAL1Self14.Text
        gRealValStruc.RealVal(14) = Me.txtCAL1Self15.Text
        gRealValStruc.RealVal(15) = Me.txtCAL1Self16.Text
        ' Writes the block at 52545, the address RefreshSelf read txtCAL1Self from.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(52545, 16, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        Err.Clear()
        gRealValStruc.RealVal(0) = Me.txtCAL2Self1.Text
        gRealValStruc.RealVal(1) = Me.txtCAL2Self2.Text
        gRealValStruc.RealVal(2) = Me.txtCAL2Self3.Text
        gRealValStruc.RealVal(3) = Me.txtCAL2Self4.Text
        gRealValStruc.RealVal(4) = Me.txtCAL2Self5.Text
        gRealValStruc.RealVal(5) = Me.txtCAL2Self6.Text
        gRealValStruc.RealVal(6) = Me.txtCAL2Self7.Text
        gRealValStruc.RealVal(7) = Me.txtCAL2Self8.Text
        gRealValStruc.RealVal(8) = Me.txtCAL2Self9.Text
        gRealValStruc.RealVal(9) = Me.txtCAL2Self10.Text
        gRealValStruc.RealVal(10) = Me.txtCAL2Self11.Text
        gRealValStruc.RealVal(11) = Me.txtCAL2Self12.Text
        gRealValStruc.RealVal(12) = Me.txtCAL2Self13.Text
        gRealValStruc.RealVal(13) = Me.txtCAL2Self14.Text
        gRealValStruc.RealVal(14) = Me.txtCAL2Self15.Text
        gRealValStruc.RealVal(15) = Me.txtCAL2Self16.Text
        ' Last block. Passing this check is the only way to reach WriteFlash in this handler.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(54087, 16, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Write to flash
        Me.Cursor = Cursors.Default
        ' The cursor shows default for the one-second pause and switches back to wait only for the
        ' WriteFlash call.
        System.Threading.Thread.Sleep(1000)
        Me.Cursor = Cursors.WaitCursor
        ' Runs once, after all five blocks have been written. The handler ends right after it with
        ' no further check.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sends the single value in txtCALDensity1 to 52543, then calls WriteFlash. Nothing in this
    ''' handler depends on RefreshSelf having run or on btnSubmitSelf being enabled.
    ''' </summary>
    Private Sub btnSubmitDG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDG1.Click
        On Error Resume Next

        ' The same password gate as the self submit. Failure exits before the cursor changes.
        If Not MDINGN.CheckEngPassword Then Exit Sub


        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Only RealVal(0) is sent because the count is 1. If the text does not convert, the error
        ' is skipped and the submit stops with a beep before anything is written.
        Err.Clear()
        gRealValStruc.RealVal(0) = Me.txtCALDensity1.Text
        ' Count 1 at 52543 uses gRealtype and gSwapByte like the real blocks above, so it shares
        ' gRealValStruc with them and replaces slot 0.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(52543, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Write to flash
        Me.Cursor = Cursors.Default
        ' The same pause-then-flash sequence as btnSubmitSelf_Click. It is reached only when the
        ' single write succeeded.
        System.Threading.Thread.Sleep(1000)
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub


End Class
