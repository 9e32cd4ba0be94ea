' Maps the form's result, calibration and setup controls onto registers of a connected device,
' through MDINGN.ModbusRead and MDINGN.ModbusWrite. Values pass through the shared buffers
' gIntValStruc, gRealValStruc and gUnsignLongValStruc: the code reads them only after a read
' returns True, and fills them just before each write. Each read or submit runs in a fixed order
' and stops at the first failed step with a beep. Successful submits end with MDINGN.WriteFlash.
' The standard-count refresh is a blocking loop on the UI thread, started by Timer4 and ended by
' clearing gRefreshSTD.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Resources

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

#Region "Result"
    ''' <summary>
    ''' Indexes 1 to 4 pick element 3 of gM1Unit1 through gM4Unit1, and index 0 shows "N/A". Any
    ''' other index, such as -1 after the selection is cleared, leaves txtEU2 unchanged. The
    ''' handlers for boxes 3 and 4 below follow the same mapping.
    ''' </summary>
    Private Sub cbxTotalSource2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource2.SelectedIndexChanged
        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(3)
            Case 2
                txtEU2.Text = gM2Unit1(3)
            Case 3
                txtEU2.Text = gM3Unit1(3)
            Case 4
                txtEU2.Text = gM4Unit1(3)
        End Select
    End Sub

    Private Sub cbxTotalSource3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource3.SelectedIndexChanged
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(3)
            Case 2
                txtEU3.Text = gM2Unit1(3)
            Case 3
                txtEU3.Text = gM3Unit1(3)
            Case 4
                txtEU3.Text = gM4Unit1(3)
        End Select
    End Sub

    Private Sub cbxTotalSource4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource4.SelectedIndexChanged
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(3)
            Case 2
                txtEU4.Text = gM2Unit1(3)
            Case 3
                txtEU4.Text = gM3Unit1(3)
            Case 4
                txtEU4.Text = gM4Unit1(3)
        End Select
    End Sub
#End Region

#Region "Calibrate"

    ''' <summary>
    ''' Toggles the periodic standard refresh. Checking it arms Timer4 and sets gRefreshSTD, which
    ''' keeps AutoRefreshSTD1 looping, and it disables btnStartSTD meanwhile. Unchecking it clears
    ''' the flag so the running loop ends on its next pass. gSTDRunning is cleared in both cases.
    ''' </summary>
    Private Sub chkSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSTD.Click
        On Error Resume Next
        gSTDRunning = False
        If chkSTD.Checked Then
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
        ' The timer turns itself off before the loop starts, so a tick processed by the loop's
        ' DoEvents calls cannot start a second, nested loop.
        Timer4.Enabled = False
        If gRefreshSTD = True Then
            AutoRefreshSTD1()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread until gRefreshSTD is False. Clicks are only handled at DoEvents, so
    ''' unchecking chkSTD takes effect at the next pass, up to about a second later.
    ''' </summary>
    Private Sub AutoRefreshSTD1()
        On Error Resume Next

        Do Until gRefreshSTD = False
            System.Threading.Thread.Sleep(1000)

            ' Checked again after the one-second sleep, so a flag cleared during the wait skips
            ' one more device read.
            If gRefreshSTD = False Then
                Exit Do
            End If
            RefreshOneSTD()
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Public single refresh: ReadSTD first, then the time-left, average-count and abort-flag reads
    ''' in RefreshSTD1. AutoRefreshSTD1 calls it once per pass.
    ''' </summary>
    Public Sub RefreshOneSTD()
        On Error Resume Next

        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
    End Sub

    ''' <summary>
    ''' Each of the three reads is independent. A failed read leaves its control as it was, with no
    ''' beep and no early exit.
    ''' </summary>
    Private Sub RefreshSTD1()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        System.Windows.Forms.Application.DoEvents()

        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        End If     'TimeLeft
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetAVGCount.Text = gRealValStruc.RealVal(0)
        End If     'Average counts
        Me.Cursor = Cursors.Default
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) = True Then
            Me.Cursor = Cursors.Default
            ' An abort flag of 1 disables Accept, Reject and Abort. Any other value only clears
            ' the label, so buttons that were disabled earlier stay disabled.
            If gIntValStruc.IntVal(0) = 1 Then
                lblAutoAbortSTD.Text = "Aborted by System"
                btnAccept.Enabled = False
                btnReject.Enabled = False
                btnAbortSTD.Enabled = False
            Else
                lblAutoAbortSTD.Text = ""
            End If
        End If     'Abort flag
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refreshes the standard values once, then checks register 4041. A value of exactly 1 switches
    ''' the form into auto-start mode: Timer2 and gRefresh are set, and this button and btnStartSTD
    ''' are disabled. Any other value changes nothing, and a failed read beeps.
    ''' </summary>
    Private Sub btnReadSTDOnce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSTDOnce.Click
        On Error Resume Next

        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) = True Then
            If gUnsignLongValStruc.LongVal(0) = 1 Then 'Auto Start STD
                btnStartSTD.Enabled = False
                lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                Timer2.Enabled = True
                gRefresh = True
                gSTDAutoStart = True
                btnReadSTDOnce.Enabled = False
            End If
            Me.Cursor = Cursors.Default
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Requires the engineering password. It then sends the typed last-standard count as one real
    ''' and calls WriteFlash only if that write returned True.
    ''' </summary>
    Private Sub btnSubmitLastSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLastSTD.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Err is cleared first so that Err.Number reflects only the CSng conversion. Text that is
        ' not a number, such as "abc", beeps and exits before anything is written.
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtLastSTDCountCAL.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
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

    Private Sub chkAutoT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoT.CheckedChanged

    End Sub

#End Region

#Region "Set up"

    Private Sub frmAPP4_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

#Region "General"
    Private Sub btnRefreshGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGeneral.Click
        ReadGeneral()
    End Sub

    ''' <summary>
    ''' Loads the general setup in four block reads. A failed read beeps and stops, leaving later
    ''' fields unfilled and btnSubmitGeneral in its previous state.
    ''' </summary>
    Private Sub ReadGeneral()
        ' Unlike the other readers, any runtime error jumps to ReadFailed. Setting a combo's
        ' SelectedIndex to a register value beyond its item count throws, so for example a value
        ' of 9 for a four-item list ends the load with a beep.
        On Error GoTo ReadFailed


        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' The five-word block fills serial, tag, assay and hold mode from elements 1 to 4. Element
        ' 0 is read but not shown here; btnSubmitGeneral writes cbxDetectorLengthUnit1 into that
        ' slot.
        If MDINGN.ModbusRead(2036, 5, 3, gInttype, gSwapByte) = True Then 'Start reading material type and sol type
            txtSourceSerial.Text = gIntValStruc.IntVal(1)
            txtSourceTag.Text = gIntValStruc.IntVal(2)
            txtSourceAssay.Text = fnAppendZeroes(gIntValStruc.IntVal(3), 4)
            ' Setting the hold mode fires cbxDetHoldMode_SelectedIndexChanged, so the enabled
            ' state of txtDetHoldValue follows the loaded mode.
            cbxDetHoldMode.SelectedIndex = gIntValStruc.IntVal(4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' Of the six reals, elements 0, 3, 4 and 5 are displayed, and 1 and 2 go unused here. On
        ' submit, half-life goes back to 4091 alone and the other three go to 4095 after the
        ' detector length.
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

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4525, 2, 3, gULongType, gSwapByte) = True Then
            txtDetUnderRangeLimit.Text = gUnsignLongValStruc.LongVal(0)
            txtDetOverRangeLimit.Text = gUnsignLongValStruc.LongVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Submitting is only enabled once all four reads have succeeded.
        btnSubmitGeneral.Enabled = True
        Me.Cursor = Cursors.Default
        Exit Sub

' Reached only through the On Error jump, because the success path exits just above.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Writes the general setup in four blocks, in the same order as the read. It stops at the
    ''' first conversion error or failed write. Blocks written before a failure stay written on the
    ''' device, and WriteFlash runs only after all four succeed.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitGeneral.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = cbxSourceType.SelectedIndex
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' Everything from here to the next Err check runs under Resume Next, so any failure in
        ' between shows up as a non-zero Err.Number and aborts before the write at 2036.
        Err.Clear()
        Dim assay As String = txtSourceAssay.Text
        ' The assay text is split on "/" and the two parts are joined without it: "12/34" becomes
        ' "1234", which is written as the integer 1234. Text without "/" makes parts(1) throw,
        ' which is caught by the Err check below.
        Dim parts() As String = assay.Split(Char.Parse("/"))
        ' txtAssayT serves as a scratch box that holds the joined digits for the CInt conversion.
        txtAssayT.Text = parts(0) & parts(1)
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(txtSourceSerial.Text)
        gIntValStruc.IntVal(2) = CInt(txtSourceTag.Text)
        gIntValStruc.IntVal(3) = CInt(txtAssayT.Text)
        gIntValStruc.IntVal(4) = cbxDetHoldMode.SelectedIndex
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(2036, 5, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtHalfLife.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusWrite(4091, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        Err.Clear()
        ' The detector length goes first in this four-real block, followed by activity, background
        ' counts and hold value. The hold value is sent even when its box is disabled.
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
        gRealValStruc.RealVal(1) = CSng(txtSourceActivity.Text)
        gRealValStruc.RealVal(2) = CSng(txtBKGCounts.Text)
        gRealValStruc.RealVal(3) = CSng(txtDetHoldValue.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4095, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        Err.Clear()
        ' CULng rejects negative or non-numeric text, for example "-5", and the Err check then
        ' aborts before the range limits are written.
        gUnsignLongValStruc.LongVal(0) = CULng(txtDetUnderRangeLimit.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtDetOverRangeLimit.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(4525, 2, 16, gULongType, gSwapByte) = False Then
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
    ''' Mode index 0 disables the hold value box, and any other index, including -1, enables it.
    ''' </summary>
    Private Sub cbxDetHoldMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDetHoldMode.SelectedIndexChanged
        If cbxDetHoldMode.SelectedIndex = 0 Then
            txtDetHoldValue.Enabled = False
        Else
            txtDetHoldValue.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Writes material type and sol type as two separate single registers, calls WriteFlash, then
    ''' waits five seconds before calling ReadOnce. The form does not respond during that wait. A
    ''' SelectedIndex of -1 from an empty combo is written as is.
    ''' </summary>
    Private Sub btnSubmitMaterialType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitMaterialType.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxMaterialType.SelectedIndex
        If MDINGN.ModbusWrite(2035, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxSolType.SelectedIndex
        If MDINGN.ModbusWrite(2065, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        System.Threading.Thread.Sleep(5000)
        ReadOnce()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Level"

    ''' <summary>
    ''' Keeps both span unit labels showing the current level unit. ReadlevelSetup sets this combo,
    ''' so loading also updates the labels.
    ''' </summary>
    Private Sub cbxLevelUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelUnit.SelectedIndexChanged
        lblMinSpanUnit.Text = cbxLevelUnit.Text
        lblMaxSpanUnit.Text = cbxLevelUnit.Text

    End Sub

    ''' <summary>
    ''' Loads the level setup in seven reads, stopping with a beep at the first failure. Resume Next
    ''' makes an out-of-range SelectedIndex silently skip that control and continue. btnSubmitLevel
    ''' is enabled only when every read succeeded.
    ''' </summary>
    Private Sub ReadlevelSetup()
        On Error Resume Next

        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceHeadL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' The register read into cbxSourceType by ReadGeneral is also read here, so cbxisotopeL
        ' shows the same value.
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxisotopeL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)


        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit4.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength4.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2067, 4, 3, gInttype, gSwapByte) = True Then
            ' A unit of 255 selects the last list entry. With five units, for example, that is
            ' index 4, and gLevelUnit(4) labels the M1, CAL and STD units. Other values index the
            ' combo and gLevelUnit directly.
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

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) = True Then
            txtMinSpan.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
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
    ''' Reads the detector presence mask and uses it to build the status text and set which cascade
    ''' inputs are editable. The mask bits 1, 2, 4 and 8 stand for detectors 1 to 4.
    ''' </summary>
    Private Sub CheckDet()
        On Error Resume Next

        Dim det1, det2, det3 As Boolean

        ' gApp is set to 1 only for this read, and restored on both the success and the failure
        ' path.
        gtempApp = gApp
        gApp = 1
        lblDetStatus.Text = String.Empty
        If MDINGN.ModbusRead(161, 1, 4, gInttype, gSwapByte) = True Then

            ' Example mask 5 (bits 1 and 4): bit 1 gives "Only Detector #1", bit 4 appends ",
            ' Detector #3", and the end adds " available". Mask 0 gives "No Detectors are
            ' available". Detector #4 affects only this text.
            If gIntValStruc.IntVal(0) = 0 Then lblDetStatus.Text = "No Detectors are"

            If (gIntValStruc.IntVal(0) And 1) Then
                det1 = True : lblDetStatus.Text = "Only Detector #1"
            End If
            If (gIntValStruc.IntVal(0) And 2) Then
                det2 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #2"
                Else
                    lblDetStatus.Text &= ", Detector #2"
                End If
            End If
            If (gIntValStruc.IntVal(0) And 4) Then
                det3 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #3"
                Else
                    lblDetStatus.Text &= ", Detector #3"
                End If
            End If
            If (gIntValStruc.IntVal(0) And 8) Then
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #4"
                Else
                    lblDetStatus.Text &= ", Detector #4"
                End If
            End If
            If lblDetStatus.Text <> String.Empty Then lblDetStatus.Text &= " available"

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gApp = gtempApp
            ' On a failed read the label stays empty and none of the inputs change.
            Return
        End If
        gApp = gtempApp

        ' With cascade off, only the detector 2 and 3 length inputs are disabled; cbxLevelType
        ' keeps its state.
        If Not gCascadeLevel Then
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False
            Return
        End If

        ' Without detector 1 the level type is locked as well, whatever the other bits say.
        If Not det1 Then
            cbxLevelType.Enabled = False
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False
            Return
        End If
        ' Clearing Items drops any cascade selection loaded from register 2067, and "Detector #1
        ' and Detector #2" is then selected by its text. "Detector #1" stays first, so an entry's
        ' index is the gauge's cascade value.
        If det2 And Not det3 Then
            cbxCascadeLevel.Items.Clear()
            cbxCascadeLevel.Items.Add("Detector #1")
            cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
            cbxCascadeLevel.Text = "Detector #1 and Detector #2"
            cbxDetectorLengthUnit2.Enabled = True
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = True
            txtDetectorLength3.Enabled = False
            Return
        End If
        ' Detectors 2 and 3 together give a three-entry list, but the default selection stays the
        ' two-detector entry.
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
            Return
        End If
        ' Reached when detector 3 is present without detector 2, or when only detector 1 is
        ' present, for example mask 5 or mask 1. These disable the level type and the cascade
        ' length inputs.
        cbxLevelType.Enabled = False
        cbxDetectorLengthUnit2.Enabled = False
        cbxDetectorLengthUnit3.Enabled = False
        txtDetectorLength2.Enabled = False
        txtDetectorLength3.Enabled = False
    End Sub

    Private Sub cbxLevelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelType.SelectedIndexChanged

    End Sub

    Private Sub cbxCascadeLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCascadeLevel.SelectedIndexChanged

    End Sub

    Private Sub btnRefreshLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLevel.Click
        ReadlevelSetup()
    End Sub

#End Region
#End Region


End Class
