' Reads and writes device settings over Modbus through MDINGN, moving values between form controls
' and the shared buffers gIntValStruc, gRealValStruc and gUnsignLongValStruc. Each read fills a
' buffer that the caller copies out at once, and each write sends what the caller just put in a
' buffer, so no other Modbus call may run between filling a buffer and using it. The third
' argument is 3 or 4 on reads and 16 on writes, matching the Modbus function codes. Submit
' handlers first pass MDINGN.CheckEngPassword, then write one register block at a time with short
' sleeps between, beep and stop at the first failed conversion or write, and end with
' MDINGN.WriteFlash. The STD section polls live values once a second through the one-shot Timer4
' and a DoEvents loop that runs until gRefreshSTD turns False.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

#Region "Total Source Unit Define"

    ''' <summary>
    ''' Shows the unit of the chosen source. Index 0 has none, and indexes 1 to 4 take element 1 of
    ''' gM1Unit1 through gM4Unit1. Any other index, such as -1 when nothing is selected, leaves
    ''' txtEU2 as it was.
    ''' </summary>
    Private Sub cbxTotalSource2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource2.SelectedIndexChanged

        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(1)
            Case 2
                txtEU2.Text = gM2Unit1(1)
            Case 3
                txtEU2.Text = gM3Unit1(1)
            Case 4
                txtEU2.Text = gM4Unit1(1)
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as cbxTotalSource2, but it writes to txtEU3.
    ''' </summary>
    Private Sub cbxTotalSource3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource3.SelectedIndexChanged
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(1)
            Case 2
                txtEU3.Text = gM2Unit1(1)
            Case 3
                txtEU3.Text = gM3Unit1(1)
            Case 4
                txtEU3.Text = gM4Unit1(1)
        End Select
    End Sub


    ''' <summary>
    ''' Same mapping as cbxTotalSource2, but it writes to txtEU4.
    ''' </summary>
    Private Sub cbxTotalSource4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource4.SelectedIndexChanged
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(1)
            Case 2
                txtEU4.Text = gM2Unit1(1)
            Case 3
                txtEU4.Text = gM3Unit1(1)
            Case 4
                txtEU4.Text = gM4Unit1(1)
        End Select

    End Sub

#End Region

#Region "STD Setup"


    ''' <summary>
    ''' Every click clears gSTDRunning. Checking the box starts the one-shot Timer4 and sets
    ''' gRefreshSTD, so AutoRefreshSTD1 keeps looping, and btnStartSTD stays disabled while polling
    ''' runs. Unchecking clears gRefreshSTD, which the loop sees on its next pass after DoEvents.
    ''' </summary>
    Private Sub chkSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSTD.Click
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

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' The timer turns itself off first because AutoRefreshSTD1 does not return until polling
        ' stops. Timer4 fires once per check of chkSTD, and the loop does the repeating.
        Timer4.Enabled = False

        If gRefreshSTD Then
            AutoRefreshSTD1()

        End If

    End Sub

    ''' <summary>
    ''' Polls once a second on the UI thread. The flag check after the sleep lets a cleared
    ''' gRefreshSTD stop the loop before another Modbus round. Application.DoEvents keeps the form
    ''' handling clicks, which is the only way chkSTD_Click can clear the flag while this loop runs.
    ''' </summary>
    Private Sub AutoRefreshSTD1()
        On Error Resume Next
        While gRefreshSTD
            System.Threading.Thread.Sleep(1000)
            If gRefreshSTD = False Then
                Exit While
            End If
            RefreshOneSTD()
            Application.DoEvents()

        End While

    End Sub

    ''' <summary>
    ''' ReadSTD runs first and RefreshSTD1 after it. Both go through the shared Modbus buffers, so
    ''' they run one after the other with a short pause between.
    ''' </summary>
    Public Sub RefreshOneSTD()
        On Error Resume Next
        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
    End Sub

    Private Sub RefreshSTD1()
        On Error Resume Next

        Cursor = Cursors.Default
        Application.DoEvents()


        ' Reads 2032 with function 4, unlike ReadlevelSetup, which reads 2032 with 3 into
        ' cbxSourceHeadL. A failed read here or below is silent and leaves the old text in place.
        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        End If
        System.Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetAVGCount.Text = gRealValStruc.RealVal(0)
        End If
        Cursor = Cursors.Default
        System.Threading.Thread.Sleep(10)

        ' A value of 1 at 2039 shows the run as aborted by the system and disables Accept, Reject
        ' and Abort. Any other value only clears the label and does not enable those buttons
        ' again.
        If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) Then
            Cursor = Cursors.Default
            If gIntValStruc.IntVal(0) = 1 Then
                lblAutoAbortSTD.Text = "Aborted by System"
                btnAccept.Enabled = False
                btnReject.Enabled = False
                btnAbortSTD.Enabled = False
            Else
                lblAutoAbortSTD.Text = ""
            End If
        End If
        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Runs one read of the STD values, then checks 4041. When 4041 reads 1, start by digital input
    ''' is reported, Timer2 is enabled with gRefresh and gSTDAutoStart set, and both btnStartSTD and
    ''' this button are disabled.
    ''' </summary>
    Private Sub btnReadSTDOnce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSTDOnce.Click
        On Error Resume Next


        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
        System.Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) Then
            If gUnsignLongValStruc.LongVal(0) = 1 Then
                btnStartSTD.Enabled = False
                lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                Timer2.Enabled = True
                gRefresh = True
                gSTDAutoStart = True
                btnReadSTDOnce.Enabled = False
            End If
            Cursor = Cursors.Default
        Else
            ' A failed read of 4041 only beeps. The values read above stay on screen.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
        End If


    End Sub

    Private Sub btnSubmitLastSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLastSTD.Click
        On Error Resume Next
        ' When CheckEngPassword returns False, nothing is written.
        If Not MDINGN.CheckEngPassword() Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Err is cleared so the check below reacts only to this conversion. Without that check,
        ' text such as "abc" or an empty box would be skipped by On Error Resume Next, and
        ' RealVal(0) would be sent with whatever it last held.
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtLastSTDCountCAL.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' WriteFlash is called only after the write to 4457 succeeds.
        If MDINGN.ModbusWrite(4457, 1, 16, gRealtype, gSwapByte) = False Then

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

#Region "General Configuration"

    Private Sub chkAutoT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoT.CheckedChanged


    End Sub

    Private Sub frmAPP2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub btnRefreshGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGeneral.Click

        ReadGeneral()
    End Sub

    Private Sub ReadGeneral()
        ' Unlike the other readers, an unexpected error jumps to ReadFailed. A failed Modbus read
        ' beeps and exits early, so btnSubmitGeneral is enabled only after all four reads succeed.
        On Error GoTo ReadFailed
        'Read Source Type Info
        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        'Read Source Serial Number & Source Tag & Assay Date
        If MDINGN.ModbusRead(2036, 5, 3, gInttype, gSwapByte) Then
            txtSourceSerial.Text = gIntValStruc.IntVal(1)
            txtSourceTag.Text = gIntValStruc.IntVal(2)
            ' The assay value is padded to width 4 by fnAppendZeroes before display.
            txtSourceAssay.Text = fnAppendZeroes(CStr(gIntValStruc.IntVal(3)), 4)
            cbxDetHoldMode.SelectedIndex = gIntValStruc.IntVal(4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)


        'Read Source Half Life & Source Activity & BKG
        If MDINGN.ModbusRead(4091, 6, 3, gRealtype, gSwapByte) = True Then
            txtHalfLife.Text = gRealValStruc.RealVal(0)
            txtSourceActivity.Text = gRealValStruc.RealVal(3)
            txtBKGCounts.Text = gRealValStruc.RealVal(4)
            txtDetHoldValue.Text = gRealValStruc.RealVal(5)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)


        'Read Detector Underrange limit & Detector Overrange limit 
        If MDINGN.ModbusRead(4525, 2, 3, gULongType, gSwapByte) = True Then
            txtDetUnderRangeLimit.Text = gUnsignLongValStruc.LongVal(0)
            txtDetOverRangeLimit.Text = gUnsignLongValStruc.LongVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        btnSubmitGeneral.Enabled = True
        Cursor = Cursors.Default
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes five blocks in a fixed order: source type, the five integers at 2036, half life, the
    ''' four reals at 4095, then the range limits. Each block is checked just before it is sent. A
    ''' bad field stops the run, but blocks already sent stay written, and WriteFlash runs only when
    ''' every block succeeded.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitGeneral.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = cbxSourceType.SelectedIndex
        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        System.Threading.Thread.Sleep(10)

        ' The assay text is split on "/" and joined, so "12/34" becomes "1234" in txtAssayT and
        ' then the integer 1234, while "1/2/3" keeps only "12". Text without "/" has no second
        ' element, the index error sets Err, and the check after the integer conversions beeps and
        ' stops before the 2036 write.
        Dim SourceAssay As String = txtSourceAssay.Text
        Dim strArray1() As String
        Dim separator As Char = "/"c
        strArray1 = SourceAssay.Split(separator)


        Err.Clear()
        txtAssayT.Text = strArray1(0) & strArray1(1)


        ' Element 0 comes from cbxDetectorLengthUnit1, which ReadGeneral does not fill.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(txtSourceSerial.Text)
        gIntValStruc.IntVal(2) = CInt(txtSourceTag.Text)
        gIntValStruc.IntVal(3) = CInt(txtAssayT.Text)
        gIntValStruc.IntVal(4) = cbxDetHoldMode.SelectedIndex
        ' One Err check covers all five conversions, so any bad field blocks the whole 2036 write.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        If MDINGN.ModbusWrite(2036, 5, 16, gInttype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        Err.Clear()
        ' Half life goes alone to 4091. The real at 4093, element 1 of the 4091 read, is not
        ' written by this handler.
        gRealValStruc.RealVal(0) = CSng(txtHalfLife.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusWrite(4091, 1, 16, gRealtype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        Err.Clear()
        ' txtDetectorLength1 goes to 4095, the same real that ReadlevelSetup shows in
        ' txtDetectorLength2.
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
        gRealValStruc.RealVal(1) = CSng(txtSourceActivity.Text)
        gRealValStruc.RealVal(2) = CSng(txtBKGCounts.Text)
        gRealValStruc.RealVal(3) = CSng(txtDetHoldValue.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        If MDINGN.ModbusWrite(4095, 4, 16, gRealtype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)


        Cursor = Cursors.WaitCursor
        Err.Clear()
        ' CULng fails on negative or non-numeric text such as "-5". Err is then set, and neither
        ' limit is written.
        gUnsignLongValStruc.LongVal(0) = CULng(txtDetUnderRangeLimit.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtDetOverRangeLimit.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4525, 2, 16, gULongType, gSwapByte) = False Then


            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    Private Sub cbxDetHoldMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDetHoldMode.SelectedIndexChanged
        ' Hold mode 0 only blocks editing. Submit still converts and sends whatever
        ' txtDetHoldValue holds.
        If cbxDetHoldMode.SelectedIndex = 0 Then
            txtDetHoldValue.Enabled = False
        Else
            txtDetHoldValue.Enabled = True
        End If
    End Sub

#End Region

#Region "Material Type"

    ''' <summary>
    ''' Writes the material type combo index to 2035 and the solution type index to 2065, then calls
    ''' WriteFlash. After that it sleeps five seconds on the UI thread before calling ReadOnce, so
    ''' the form is frozen for that time.
    ''' </summary>
    Private Sub btnSubmitMaterialType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitMaterialType.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxMaterialType.SelectedIndex
        If MDINGN.ModbusWrite(2035, 1, 16, gInttype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = cbxSolType.SelectedIndex
        If MDINGN.ModbusWrite(2065, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        System.Threading.Thread.Sleep(100)


        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

        System.Threading.Thread.Sleep(5000)
        ReadOnce()
        Cursor = Cursors.Default
    End Sub

#End Region

#Region "Level Setup"

    Private Sub cbxLevelUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelUnit.SelectedIndexChanged

        ' The span labels copy the combo's displayed text, so they follow both the user's choice
        ' and the index that ReadlevelSetup sets.
        lblMinSpanUnit.Text = cbxLevelUnit.Text
        lblMaxSpanUnit.Text = cbxLevelUnit.Text

    End Sub

    ''' <summary>
    ''' Reads seven register blocks in turn. Each failure beeps and returns, leaving later controls
    ''' unread and btnSubmitLevel as it was, so the button is enabled only after all seven reads
    ''' succeed.
    ''' </summary>
    Private Sub ReadlevelSetup()
        On Error Resume Next

        System.Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceHeadL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' This is the same register 2373 that ReadGeneral loads into cbxSourceType.
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxisotopeL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        System.Threading.Thread.Sleep(10)
        ' Reads only element 0 of the 2036 block, the detector length unit.
        If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit2.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength2.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        'Read Level Unit Level Type Vapor Comp And Level Cascade
        If MDINGN.ModbusRead(2067, 4, 3, gInttype, gSwapByte) = True Then
            ' A unit value of 255 selects the last entry of cbxLevelUnit. Any other value is used
            ' directly as both the combo index and the gLevelUnit index, so 2 selects item 2 and
            ' shows gLevelUnit(2).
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

            ' An index outside a combo's item range throws. On Error Resume Next skips that line
            ' and keeps the combo's earlier selection.
            cbxLevelType.SelectedIndex = gIntValStruc.IntVal(1)
            cbxVaporComp.SelectedIndex = gIntValStruc.IntVal(2)
            cbxCascadeLevel.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        'Read Min Span
        If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) = True Then
            txtMinSpan.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        'Read Max Span
        If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) = True Then
            txtMaxSpan.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Cursor = Cursors.Default
        btnSubmitLevel.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the detector bitmask from input register 161 with gApp forced to 1, then restores gApp
    ''' on both the success and failure paths.
    ''' </summary>
    Private Sub CheckDet()
        On Error Resume Next

        gtempApp = gApp
        gApp = 1

        lblDetStatus.Text = String.Empty

        ' All three are Boolean and start False. Bit 3 (detector 4) affects only the label and has
        ' no flag.
        Dim DetNum1, DetNum2, DetNum3 As Boolean

        If MDINGN.ModbusRead(161, 1, 4, gInttype, gSwapByte) = True Then
            ' Bits 0 to 3 stand for detectors 1 to 4 and build the label. For example, 0 gives "No
            ' Detectors are available", 6 gives "Only Detector #2, Detector #3 available", and 3
            ' gives "Only Detector #1, Detector #2 available".
            If gIntValStruc.IntVal(0) = 0 Then lblDetStatus.Text = "No Detectors are"
            If (gIntValStruc.IntVal(0) And &H1) <> 0 Then
                DetNum1 = True
                lblDetStatus.Text = "Only Detector #1"
            End If

            If (gIntValStruc.IntVal(0) And &H2) <> 0 Then
                DetNum2 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #2"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", " & "Detector #2"
                End If
            End If

            If (gIntValStruc.IntVal(0) And &H4) <> 0 Then
                DetNum3 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #3"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", " & "Detector #3"
                End If
            End If

            If (gIntValStruc.IntVal(0) And &H8) <> 0 Then

                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #4"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", " & "Detector #4"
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
        ' With gCascadeLevel False, the second and third length fields are disabled whatever the
        ' mask says. cbxLevelType and cbxCascadeLevel are left unchanged in that case.
        If Not gCascadeLevel Then
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False

            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False
            Exit Sub
        End If

        ' Without detector 1, level type and both extra lengths are disabled, even if other
        ' detectors are present.
        If DetNum1 = False Then
            cbxLevelType.Enabled = False
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False

            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False
        Else
            ' The cascade list is rebuilt from the detectors present: 1 and 2 give the first two
            ' choices, and 1, 2 and 3 all three, so an entry's index stays the gauge's cascade value.
            ' Detector 3 without detector 2, or detector 1 alone, disables level type and both extra
            ' lengths.
            If DetNum2 = True And DetNum3 = False Then
                cbxCascadeLevel.Items.Clear()
                cbxCascadeLevel.Items.Add("Detector #1")
                cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
                ' Setting Text selects the matching item, so the two-detector choice at index 1 is
                ' shown. This replaces any selection that ReadlevelSetup made from the device.
                cbxCascadeLevel.Text = "Detector #1 and Detector #2"
                cbxDetectorLengthUnit2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = False

                txtDetectorLength2.Enabled = True
                txtDetectorLength3.Enabled = False
            ElseIf DetNum2 = True And DetNum3 = True Then
                cbxCascadeLevel.Items.Clear()
                cbxCascadeLevel.Items.Add("Detector #1")
                cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
                cbxCascadeLevel.Items.Add("Detector #1, Detector #2 and Detector #3")
                ' With three detectors, the default is still the two-detector choice, not all
                ' three.
                cbxCascadeLevel.Text = "Detector #1 and Detector #2"
                cbxDetectorLengthUnit2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = True

                txtDetectorLength2.Enabled = True
                txtDetectorLength3.Enabled = True
            Else
                cbxLevelType.Enabled = False
                cbxDetectorLengthUnit2.Enabled = False
                cbxDetectorLengthUnit3.Enabled = False

                txtDetectorLength2.Enabled = False
                txtDetectorLength3.Enabled = False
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

#End Region

End Class
