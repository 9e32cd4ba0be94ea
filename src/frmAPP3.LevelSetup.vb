' Moves instrument settings between the form's controls and the device over Modbus for the source,
' general, level and standardization panels. Every exchange goes through the shared buffers
' gIntValStruc, gRealValStruc and gUnsignLongValStruc. A read fills a buffer through
' MDINGN.ModbusRead and then copies entries into controls, while a submit fills a buffer from
' controls and then calls MDINGN.ModbusWrite. Submits first pass MDINGN.CheckEngPassword, stop
' with a beep at the first failed conversion or write, and call MDINGN.WriteFlash as their last
' step. Standardization status is polled once a second from inside a Timer4 tick until gRefreshSTD
' is cleared.
Imports System.Threading

Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the engineering unit for the chosen total source: index 0 has none, and indexes 1 to 4
    ''' take entry 2 of gM1Unit1 through gM4Unit1. Any other index, including -1 when nothing is
    ''' selected, leaves txtEU2 as it was.
    ''' </summary>
    Private Sub cbxTotalSource2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource2.SelectedIndexChanged

        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(2)
            Case 2
                txtEU2.Text = gM2Unit1(2)
            Case 3
                txtEU2.Text = gM3Unit1(2)
            Case 4
                txtEU2.Text = gM4Unit1(2)
        End Select

    End Sub

    ''' <summary>
    ''' Same mapping as cbxTotalSource2, written to txtEU3.
    ''' </summary>
    Private Sub cbxTotalSource3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource3.SelectedIndexChanged
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(2)
            Case 2
                txtEU3.Text = gM2Unit1(2)
            Case 3
                txtEU3.Text = gM3Unit1(2)
            Case 4
                txtEU3.Text = gM4Unit1(2)
        End Select

    End Sub

    ''' <summary>
    ''' Same mapping as cbxTotalSource2, written to txtEU4.
    ''' </summary>
    Private Sub cbxTotalSource4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource4.SelectedIndexChanged
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(2)
            Case 2
                txtEU4.Text = gM2Unit1(2)
            Case 3
                txtEU4.Text = gM3Unit1(2)
            Case 4
                txtEU4.Text = gM4Unit1(2)
        End Select

    End Sub

    ''' <summary>
    ''' Checking the box starts the timed refresh and locks btnStartSTD. Unchecking clears
    ''' gRefreshSTD, which AutoRefreshSTD1 tests after each one-second wait, so the polling loop
    ''' ends and the start button comes back. gSTDRunning is cleared on every click either way.
    ''' </summary>
    Private Sub chkSTD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSTD.Click
        On Error Resume Next
        gSTDRunning = False
        If chkSTD.Checked = True Then
            Timer4.Enabled = True
            gRefreshSTD = True
            btnStartSTD.Enabled = False
        Else
            Timer4.Enabled = False
            gRefreshSTD = False
            btnStartSTD.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer turns itself off before entering the loop, so no further tick fires while
    ''' AutoRefreshSTD1 runs inside this handler. Nothing here turns it back on; chkSTD_Click does
    ''' when the box is checked.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        If gRefreshSTD = True Then
            AutoRefreshSTD1()
        End If

    End Sub

    ''' <summary>
    ''' Polls for as long as gRefreshSTD stays True. It waits a second, checks the flag again so a
    ''' stop requested during the wait skips the read, then refreshes once. Application.DoEvents
    ''' lets pending clicks run, which is how unchecking chkSTD can reach this loop and end it;
    ''' without it no click on the form would be handled while the loop runs.
    ''' </summary>
    Private Sub AutoRefreshSTD1()
        On Error Resume Next
        While gRefreshSTD = True

            Thread.Sleep(1000)
            If gRefreshSTD = False Then
                Exit Sub
            End If

            RefreshOneSTD()
            Application.DoEvents()
        End While

    End Sub
    ''' <summary>
    ''' Runs one refresh cycle, ReadSTD followed by RefreshSTD1 with a short pause between the two
    ''' exchanges. The polling loop uses it for each pass.
    ''' </summary>
    Public Sub RefreshOneSTD()
        On Error Resume Next

        ReadSTD()
        Thread.Sleep(10)
        RefreshSTD1()
    End Sub

    ''' <summary>
    ''' Reads three status values in turn. A read that returns False leaves its control as it was,
    ''' and the next read still runs.
    ''' </summary>
    Private Sub RefreshSTD1()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        ' Address 2032 is also read in ReadlevelSetup, but there with 3 rather than 4 as the third
        ' argument, so these two reads are not interchangeable.
        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetAVGCount.Text = gRealValStruc.RealVal(0)
        End If
        Me.Cursor = Cursors.Default
        Thread.Sleep(10)
        ' A value of 1 marks the run as aborted and disables the accept, reject and abort buttons.
        ' Any other value only clears the label and leaves those buttons as they are.
        If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) = True Then
            Me.Cursor = Cursors.Default
            If gIntValStruc.IntVal(0) = 1 Then
                lblAutoAbortSTD.Text = "Aborted by System"
                btnAccept.Enabled = False
                btnReject.Enabled = False
                btnAbortSTD.Enabled = False
            Else
                lblAutoAbortSTD.Text = ""

            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reads the standardization values once, then checks a status word to decide whether a run was
    ''' started from outside the form.
    ''' </summary>
    Private Sub btnReadSTDOnce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSTDOnce.Click
        On Error Resume Next
        ReadSTD()
        Thread.Sleep(10)
        RefreshSTD1()
        Thread.Sleep(10)
        'check DI if start std
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) = True Then
            ' Only an exact value of 1 counts; any other value, including one with bit 0 plus
            ' other bits set, changes nothing. On a match, Timer2 is enabled, gRefresh and
            ' gSTDAutoStart are set, and both the start and read-once buttons are disabled.
            If gUnsignLongValStruc.LongVal(0) = &H1 Then
                btnStartSTD.Enabled = False
                lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                Timer2.Enabled = True
                gRefresh = True
                gSTDAutoStart = True
                btnReadSTDOnce.Enabled = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' A failed status read beeps and leaves every button as it was.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes the edited last standardization count back to the device and then commits it with
    ''' WriteFlash.
    ''' </summary>
    Private Sub btnSubmitLastSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLastSTD.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Clearing Err first means Err.Number afterwards reflects only the text-to-real conversion
        ' below. Text that does not convert, such as an empty box, is skipped by Resume Next but
        ' sets Err, so the submit stops before anything is written.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtLastSTDCountCAL.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' WriteFlash is reached only when this write returns True; a False result beeps and
        ' returns.
        If MDINGN.ModbusWrite(4457, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub chkAutoT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoT.CheckedChanged

    End Sub

    Private Sub frmAPP3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub btnRefreshGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGeneral.Click
        ReadGeneral()

    End Sub

    ''' <summary>
    ''' Fills the general setup panel from four block reads in a fixed order. The first read that
    ''' returns False beeps and stops, leaving later fields as they were. btnSubmitGeneral is
    ''' enabled only when all four reads succeed.
    ''' </summary>
    Private Sub ReadGeneral()
        ' Unlike the other methods here, any runtime error jumps to ReadFailed, which beeps and
        ' restores the cursor without enabling submit. One example is a device value outside a
        ' combo box's item range.
        On Error GoTo ReadFailed
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Five integers are read, but entry 0 is not shown here. btnSubmitGeneral writes
        ' cbxDetectorLengthUnit1 into that slot, and the level panel reads and writes the same
        ' address for cbxDetectorLengthUnit3.
        If MDINGN.ModbusRead(2036, 5, 3, gInttype, gSwapByte) = True Then
            txtSourceSerial.Text = gIntValStruc.IntVal(1)
            txtSourceTag.Text = gIntValStruc.IntVal(2)
            txtSourceAssay.Text = fnAppendZeroes(gIntValStruc.IntVal(3), 4)
            cbxDetHoldMode.SelectedIndex = gIntValStruc.IntVal(4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Six reals are read; entries 1 and 2 are not displayed.
        If MDINGN.ModbusRead(4091, 6, 3, gRealtype, gSwapByte) = True Then
            txtHalfLife.Text = gRealValStruc.RealVal(0)
            txtSourceActivity.Text = gRealValStruc.RealVal(3)
            txtBKGCounts.Text = gRealValStruc.RealVal(4)
            txtDetHoldValue.Text = gRealValStruc.RealVal(5)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        Thread.Sleep(10)
        ' The range limits are read as unsigned long values, the same type btnSubmitGeneral uses
        ' when writing them back.
        If MDINGN.ModbusRead(4525, 2, 3, gULongType, gSwapByte) = True Then
            txtDetUnderRangeLimit.Text = gUnsignLongValStruc.LongVal(0)
            txtDetOverRangeLimit.Text = gUnsignLongValStruc.LongVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmitGeneral.Enabled = True
        Me.Cursor = Cursors.Default
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the general setup in the same groups that ReadGeneral reads, pausing briefly after
    ''' each. Each group is sent as soon as it is filled. A failure partway therefore leaves the
    ''' earlier groups written, and WriteFlash is never called.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitGeneral.Click
        On Error Resume Next
        Dim i As String()
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        '==General Setup==

        gIntValStruc.IntVal(0) = cbxSourceType.SelectedIndex
        Me.Cursor = Cursors.WaitCursor
        ' The source type shares address 2373 with cbxisotopeL on the level panel, so submitting
        ' either panel overwrites what the other last wrote.
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Err.Clear()
        ' The assay text is split on "/" and its first two parts joined, so "12/34" becomes "1234"
        ' before it is stored. Text without a slash makes i(1) fail. Resume Next skips that
        ' assignment, but Err stays set, so the check before the write beeps and exits.
        i = txtSourceAssay.Text.Split("/")
        txtAssayT.Text = i(0) & i(1)
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
        gIntValStruc.IntVal(1) = txtSourceSerial.Text
        gIntValStruc.IntVal(2) = txtSourceTag.Text
        gIntValStruc.IntVal(3) = txtAssayT.Text
        gIntValStruc.IntVal(4) = cbxDetHoldMode.SelectedIndex
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2036, 5, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Err.Clear()
        ' Half-life is written alone as one real at the start of the block that ReadGeneral reads
        ' six values from.
        gRealValStruc.RealVal(0) = txtHalfLife.Text
        Me.Cursor = Cursors.WaitCursor
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4091, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Err is cleared once for all four assignments below, so any single field that fails to
        ' convert blocks the whole four-value write.
        Err.Clear()
        ' The detector length comes from txtDetectorLength1 and goes out together with the three
        ' values ReadGeneral displayed.
        gRealValStruc.RealVal(0) = txtDetectorLength1.Text
        gRealValStruc.RealVal(1) = txtSourceActivity.Text
        gRealValStruc.RealVal(2) = txtBKGCounts.Text
        gRealValStruc.RealVal(3) = txtDetHoldValue.Text
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4095, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        Err.Clear()
        ' Both limits share one error check, so a bad under-range value also blocks the over-range
        ' value.
        gUnsignLongValStruc.LongVal(0) = txtDetUnderRangeLimit.Text
        gUnsignLongValStruc.LongVal(1) = txtDetOverRangeLimit.Text
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4525, 2, 16, gULongType, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hold mode 0 disables the hold value box; every other index, including -1, enables it.
    ''' </summary>
    Private Sub cbxDetHoldMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDetHoldMode.SelectedIndexChanged
        If cbxDetHoldMode.SelectedIndex = 0 Then
            txtDetHoldValue.Enabled = False
        Else
            txtDetHoldValue.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the material and solution types as two single values and commits them. It then waits
    ''' five seconds on the UI thread before calling ReadOnce.
    ''' </summary>
    Private Sub btnSubmitMaterialType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitMaterialType.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        '==Material Type==

        gIntValStruc.IntVal(0) = cbxMaterialType.SelectedIndex
        If MDINGN.ModbusWrite(2035, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxSolType.SelectedIndex
        If MDINGN.ModbusWrite(2065, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Thread.Sleep(5000)
        ReadOnce()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Keeps both span unit labels showing the text of the selected level unit.
    ''' </summary>
    Private Sub cbxLevelUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelUnit.SelectedIndexChanged
        lblMinSpanUnit.Text = cbxLevelUnit.Text
        lblMaxSpanUnit.Text = cbxLevelUnit.Text
    End Sub

    ''' <summary>
    ''' Loads the level setup panel; a read that returns False beeps and stops, and btnSubmitLevel
    ''' is enabled only after the last read. Under Resume Next, an error while copying a value into
    ''' a control is skipped and the method carries on.
    ''' </summary>
    Private Sub ReadlevelSetup()
        On Error Resume Next
        '==Head==
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceHeadL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '==Isotope==
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxisotopeL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '==Detector Length==
        Thread.Sleep(10)

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit3.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength3.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '==Level Mode or Unit==
        Thread.Sleep(10)
        ' Four integers come back in one block, in this order: level unit, cbxLevelType,
        ' cbxVaporComp and cbxCascadeLevel. This matches the block that btnSubmitLevel writes.
        If MDINGN.ModbusRead(2067, 4, 3, gInttype, gSwapByte) = True Then
            ' A stored unit of 255 selects the last item in cbxLevelUnit; any other value is used
            ' directly as the index into both cbxLevelUnit and gLevelUnit. With five items, 255
            ' selects index 4 and shows gLevelUnit(4), and btnSubmitLevel turns index 4 back into
            ' 255.
            If gIntValStruc.IntVal(0) = 255 Then
                cbxLevelUnit.SelectedIndex = cbxLevelUnit.Items.Count - 1
                lblUnitM1.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                lblCALUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                lblSTDUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
            Else
                cbxLevelUnit.SelectedIndex = gIntValStruc.IntVal(0)
                lblUnitM1.Text = gLevelUnit(gIntValStruc.IntVal(0))
                lblCALUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                lblSTDUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
            End If

            cbxLevelType.SelectedIndex = gIntValStruc.IntVal(1)
            cbxVaporComp.SelectedIndex = gIntValStruc.IntVal(2)
            cbxCascadeLevel.SelectedIndex = gIntValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) = True Then
            txtMinSpan.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) = True Then
            txtMaxSpan.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        btnSubmitLevel.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads a detector presence mask, reports it in lblDetStatus, and then enables the length and
    ''' cascade controls that fit the detectors found. gApp is set to 1 for the read and restored
    ''' from gtempApp on both the success and failure paths.
    ''' </summary>
    Private Sub CheckDet()
        On Error Resume Next
        '==check detectors==
        Dim det1 As Boolean, det2 As Boolean, det3 As Boolean
        gtempApp = gApp
        gApp = 1
        lblDetStatus.Text = String.Empty
        If MDINGN.ModbusRead(161, 1, 4, gInttype, gSwapByte) = True Then
            If gIntValStruc.IntVal(0) = 0 Then
                lblDetStatus.Text = "No Detectors are"
            End If
            ' Bits 0 to 3 mark detectors 1 to 4. The first detector found starts the text with
            ' "Only" and later ones are appended. A mask of 3 gives "Only Detector #1, Detector #2
            ' available", 0 gives "No Detectors are available", and 8 gives "Only Detector #4
            ' available".
            If (gIntValStruc.IntVal(0) And (2 ^ 0)) Then
                det1 = True
                lblDetStatus.Text = "Only Detector #1"
            End If
            If (gIntValStruc.IntVal(0) And (2 ^ 1)) Then
                det2 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #2"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", Detector #2"
                End If

            End If
            If (gIntValStruc.IntVal(0) And (2 ^ 2)) Then
                det3 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #3"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", Detector #3"
                End If

            End If
            If (gIntValStruc.IntVal(0) And (2 ^ 3)) Then
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #4"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", Detector #4"
                End If

            End If
            If lblDetStatus.Text <> String.Empty Then
                lblDetStatus.Text = lblDetStatus.Text & " available"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp
        ' Detector 4 affects only the label. Without detector 1, the level type and the extra
        ' length controls are disabled. Detectors 1 and 2 offer two cascade choices, and 1, 2 and
        ' 3 offer three. Any other mix, such as 1 with 3 only, falls to the disabling branch, and
        ' a failed read never reaches this section.
        If det1 = 0 Then
            cbxLevelType.Enabled = 0
            cbxDetectorLengthUnit2.Enabled = 0
            cbxDetectorLengthUnit3.Enabled = 0
            txtDetectorLength2.Enabled = 0
            txtDetectorLength3.Enabled = 0
        Else
            If det2 And Not det3 Then
                ' Rebuilding the list replaces earlier choices. Setting Text to the second entry
                ' selects it, so btnSubmitLevel sends cascade index 1 unless the user changes it.
                cbxCascadeLevel.Items.Clear()
                cbxCascadeLevel.Items.Add("Detector #1")
                cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
                cbxCascadeLevel.Text = "Detector #1 and Detector #2"
                cbxDetectorLengthUnit2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = 0
                txtDetectorLength2.Enabled = True
                txtDetectorLength3.Enabled = 0
            Else
                If det2 And det3 Then
                    cbxCascadeLevel.Items.Clear()
                    cbxCascadeLevel.Items.Add("Detector #1")
                    cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
                    cbxCascadeLevel.Items.Add("Detector #1, Detector #2 and Detector #3")
                    cbxCascadeLevel.Text = "Detector #1 and Detector #2"
                    cbxDetectorLengthUnit2.Enabled = True
                    cbxDetectorLengthUnit3.Enabled = True
                    txtDetectorLength2.Enabled = True
                    txtDetectorLength3.Enabled = True
                Else
                    cbxLevelType.Enabled = 0
                    cbxDetectorLengthUnit2.Enabled = 0
                    cbxDetectorLengthUnit3.Enabled = 0
                    txtDetectorLength2.Enabled = 0
                    txtDetectorLength3.Enabled = 0
                End If

            End If
        End If


    End Sub

    Private Sub cbxLevelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelType.SelectedIndexChanged

    End Sub

    Private Sub cbxCascadeLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCascadeLevel.SelectedIndexChanged

    End Sub
    Private Sub btnRefreshLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLevel.Click
        ReadlevelSetup()

    End Sub

    ''' <summary>
    ''' Writes the level setup in the same order and to the same addresses that ReadlevelSetup
    ''' reads, pausing briefly between writes. The first failed conversion or write beeps and
    ''' returns, leaving earlier writes in place and skipping WriteFlash.
    ''' </summary>
    Private Sub btnSubmitLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLevel.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        '==Head==
        gIntValStruc.IntVal(0) = cbxSourceHeadL.SelectedIndex
        If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        '=====Isotope=======

        gIntValStruc.IntVal(0) = cbxisotopeL.SelectedIndex
        Thread.Sleep(10)
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '==Detector Length==
        Thread.Sleep(10)
        ' This first value at 2036 is the same slot that btnSubmitGeneral fills from
        ' cbxDetectorLengthUnit1.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit3.SelectedIndex
        If MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Err.Clear()
        gRealValStruc.RealVal(0) = txtDetectorLength3.Text
        Me.Cursor = Cursors.WaitCursor
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        '==Level Mode or Unit==
        Thread.Sleep(10)
        ' The last unit entry is stored as 255 rather than as its index, which reverses the
        ' mapping in ReadlevelSetup.
        If cbxLevelUnit.SelectedIndex = cbxLevelUnit.Items.Count - 1 Then
            gIntValStruc.IntVal(0) = 255
        Else
            gIntValStruc.IntVal(0) = cbxLevelUnit.SelectedIndex
        End If

        gIntValStruc.IntVal(1) = cbxLevelType.SelectedIndex
        gIntValStruc.IntVal(2) = cbxVaporComp.SelectedIndex
        ' cbxCascadeLevel's index refers to whichever list CheckDet last built and is sent as it
        ' stands.
        gIntValStruc.IntVal(3) = cbxCascadeLevel.SelectedIndex
        If MDINGN.ModbusWrite(2067, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Err.Clear()
        ' Each span value is converted and checked on its own, so a bad minimum stops the submit
        ' before the maximum is touched.
        gRealValStruc.RealVal(0) = txtMinSpan.Text
        Me.Cursor = Cursors.WaitCursor
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = txtMaxSpan.Text
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4287, 1, 16, gRealtype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub
End Class
