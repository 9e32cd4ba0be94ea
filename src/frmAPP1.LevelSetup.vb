' Moves gauge settings and STD status between this form's controls and a device over Modbus
' through MDINGN.ModbusRead and MDINGN.ModbusWrite. Each call names a start register, a count, a
' Modbus function code (3 and 4 for holding and input register reads, 16 for writes) and a value
' type. Values pass through the shared gIntValStruc, gRealValStruc and gUnsignLongValStruc
' buffers: a read fills them before the caller copies values out, and a write sends whatever was
' placed in them just before. Submit handlers check the engineering password, stop with a beep at
' the first failed write and end with MDINGN.WriteFlash. STD status is refreshed once from a
' button, or repeatedly after a Timer4 tick while gRefreshSTD stays True.
Option Strict Off
Option Explicit On


Imports ZENBEZO.GlobalVar
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the unit for the source chosen in cbxTotalSource2. Index 0 has no source and shows
    ''' N/A, and indexes 1 to 4 take element 0 of gM1Unit1 to gM4Unit1 in turn. Any other index,
    ''' such as -1 with nothing selected, leaves txtEU2 as it was. The handlers for sources 3 and 4
    ''' below use the same mapping for their own text boxes.
    ''' </summary>
    Private Sub cbxTotalSource2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource2.SelectedIndexChanged
        Select Case cbxTotalSource2.SelectedIndex
            Case 0
                txtEU2.Text = "N/A"
            Case 1
                txtEU2.Text = gM1Unit1(0)
            Case 2
                txtEU2.Text = gM2Unit1(0)
            Case 3
                txtEU2.Text = gM3Unit1(0)
            Case 4
                txtEU2.Text = gM4Unit1(0)
        End Select
    End Sub

    Private Sub cbxTotalSource3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource3.SelectedIndexChanged
        Select Case cbxTotalSource3.SelectedIndex
            Case 0
                txtEU3.Text = "N/A"
            Case 1
                txtEU3.Text = gM1Unit1(0)
            Case 2
                txtEU3.Text = gM2Unit1(0)
            Case 3
                txtEU3.Text = gM3Unit1(0)
            Case 4
                txtEU3.Text = gM4Unit1(0)
        End Select
    End Sub

    Private Sub cbxTotalSource4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource4.SelectedIndexChanged
        Select Case cbxTotalSource4.SelectedIndex
            Case 0
                txtEU4.Text = "N/A"
            Case 1
                txtEU4.Text = gM1Unit1(0)
            Case 2
                txtEU4.Text = gM2Unit1(0)
            Case 3
                txtEU4.Text = gM3Unit1(0)
            Case 4
                txtEU4.Text = gM4Unit1(0)
        End Select
    End Sub

    ''' <summary>
    ''' Checking the box hands STD refreshing to Timer4 and locks btnStartSTD. Unchecking clears
    ''' gRefreshSTD, which ends a running AutoRefreshSTD1 loop at its next check, and frees the
    ''' button again. gSTDRunning is cleared in both cases.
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
        ' The timer works as a one-shot: it turns itself off before entering AutoRefreshSTD1, so
        ' no further Tick fires while that loop keeps refreshing on its own.
        Timer4.Enabled = False
        If gRefreshSTD = True Then
            AutoRefreshSTD1()
        End If
    End Sub



    ''' <summary>
    ''' Loops on the UI thread, refreshing once per second for as long as gRefreshSTD stays True.
    ''' Application.DoEvents lets other UI events run between rounds, such as the chkSTD click that
    ''' clears the flag. That click is the only way shown here to end the loop, because the form
    ''' could not otherwise process it while the loop runs.
    ''' </summary>
    Private Sub AutoRefreshSTD1()
        On Error Resume Next

        Do While gRefreshSTD
            System.Threading.Thread.Sleep(1000)
            If gRefreshSTD = False Then
                Exit Sub
            End If
            RefreshOneSTD()
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Runs one STD update: ReadSTD first, then a 10 ms pause, then RefreshSTD1 reads the STD
    ''' status registers.
    ''' </summary>
    Public Sub RefreshOneSTD()
        On Error Resume Next
        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
    End Sub

    Private Sub RefreshSTD1()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        Application.DoEvents()

        ' Register 2032 is read here with code 4, while ReadlevelSetup reads 2032 with code 3, so
        ' the two calls address different register tables. A failed read here leaves the field
        ' unchanged and does not beep.
        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetAVGCount.Text = gRealValStruc.RealVal(0)
        End If

        Me.Cursor = Cursors.Default
        System.Threading.Thread.Sleep(10)
        ' A value of 1 in register 2039 means the STD was aborted by the gauge: the label says so,
        ' and Accept, Reject and Abort are disabled. Any other value clears the label but does not
        ' re-enable those buttons.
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
    ''' Runs one STD update, then reads input register 4041 as an unsigned long. A value of 1 means
    ''' a digital input started the STD, so btnStartSTD and this button are locked and Timer2 is
    ''' started with gRefresh and gSTDAutoStart set. Any other value changes nothing, and a failed
    ''' read beeps.
    ''' </summary>
    Private Sub btnReadSTDOnce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSTDOnce.Click
        On Error Resume Next
        ReadSTD()
        System.Threading.Thread.Sleep(10)
        RefreshSTD1()
        System.Threading.Thread.Sleep(10)

        ' The wait cursor is set only after RefreshSTD1, which resets the cursor to default on its
        ' way out.
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) = True Then
            If gUnsignLongValStruc.LongVal(0) = 1 Then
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
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes the count in txtLastSTDCountCAL as one real value to register 4457, then saves with
    ''' WriteFlash. Nothing is sent without the engineering password or when the text is not
    ''' numeric, and WriteFlash runs only after the write succeeds.
    ''' </summary>
    Private Sub btnSubmitLastSTD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmitLastSTD.Click
        On Error Resume Next

        If (MDINGN.CheckEngPassword() = False) Then
            Exit Sub
        End If

        If Not IsNumeric(txtLastSTDCountCAL.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' IsNumeric has already passed, so CSng turns text such as 1523.5 into 1523.5 in
        ' RealVal(0), the one element this single-value write sends.
        gRealValStruc.RealVal(0) = CSng(txtLastSTDCountCAL.Text)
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

    Private Sub chkAutoT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAutoT.CheckedChanged
    End Sub

    Private Sub frmAPP1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
    End Sub

    Private Sub btnRefreshGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGeneral.Click
        ReadGeneral()
    End Sub

    ''' <summary>
    ''' Fills the general source fields from five block reads in order and stops with a beep at the
    ''' first failure. On Error GoTo sends any runtime error, such as an out-of-range combo index,
    ''' to the same beep. Only the path where every read succeeds enables btnSubmitGeneral.
    ''' </summary>
    Private Sub ReadGeneral()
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

        ' Reads five integers from 2036. Element 0 is the detector length unit that ReadlevelSetup
        ' shows in cbxDetectorLengthUnit1, so only elements 1 to 4 are used here.
        If MDINGN.ModbusRead(2036, 5, 3, gInttype, gSwapByte) = True Then
            txtSourceSerial.Text = gIntValStruc.IntVal(1)
            txtSourceTag.Text = gIntValStruc.IntVal(2)
            txtSourceAssay.Text = fnAppendZeroes(CStr(gIntValStruc.IntVal(3)), 4)
            cbxDetHoldMode.SelectedIndex = gIntValStruc.IntVal(4)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)


        ' Reads six real values from 4091 and uses elements 0, 3, 4 and 5. The addresses match
        ' btnSubmitGeneral when each real spans two registers. For example, 4095 = 4091 + 2 × 2 is
        ' element 2, the detector length written there, so elements 3 to 5 are the activity,
        ' background counts and hold value that the submit writes after it.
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


        System.Threading.Thread.Sleep(10)
        ' Input registers from 4029 (code 4) hold the raw and filtered totals. They are only
        ' displayed; the submit handler does not write them.
        If MDINGN.ModbusRead(4029, 2, 4, gULongType, gSwapByte) = True Then
            txtTotalRawCount.Text = gUnsignLongValStruc.LongVal(0)
            txtTotalFileredCount.Text = gUnsignLongValStruc.LongVal(1)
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
    ''' Writes the general settings back in the blocks ReadGeneral reads: source type at 2373, five
    ''' integers at 2036, half-life at 4091, four reals at 4095 and the two range limits at 4525,
    ''' then calls WriteFlash. All ten fields are validated before the first write, so bad text
    ''' beeps before the gauge is touched.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitGeneral.Click
        On Error Resume Next

        If (MDINGN.CheckEngPassword() = False) Then
            Exit Sub
        End If

        ' The assay is tested with its slashes removed, so 12/34 passes as 1234.
        If Not IsNumeric(txtSourceSerial.Text) OrElse Not IsNumeric(txtSourceTag.Text) _
            OrElse Not IsNumeric(txtSourceAssay.Text.Replace("/", "")) OrElse Not IsNumeric(txtHalfLife.Text) _
            OrElse Not IsNumeric(txtDetectorLength1.Text) OrElse Not IsNumeric(txtSourceActivity.Text) _
            OrElse Not IsNumeric(txtBKGCounts.Text) OrElse Not IsNumeric(txtDetHoldValue.Text) _
            OrElse Not IsNumeric(txtDetUnderRangeLimit.Text) OrElse Not IsNumeric(txtDetOverRangeLimit.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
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

        Dim assay() As String
        ' Splits the assay on its slash and joins the first two parts back together: 12/34 gives
        ' 1234 in txtAssayT. Option Strict Off then converts that text implicitly when it is
        ' stored in IntVal(3). Any text after a second slash is dropped.
        assay = txtSourceAssay.Text.Split("/")
        txtAssayT.Text = assay(0) & assay(1)

        ' The 2036 write covers all five integers, so element 0 is refilled with the unit from
        ' cbxDetectorLengthUnit1. It still holds the source type written just above, which would
        ' otherwise land in the unit register.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex

        gIntValStruc.IntVal(1) = CInt(txtSourceSerial.Text)
        gIntValStruc.IntVal(2) = CInt(txtSourceTag.Text)
        gIntValStruc.IntVal(3) = txtAssayT.Text
        gIntValStruc.IntVal(4) = cbxDetHoldMode.SelectedIndex


        If MDINGN.ModbusWrite(2036, 5, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)


        ' Every numeric field is checked before the first write, so a CSng or CULng here does not
        ' meet non-numeric text.
        gRealValStruc.RealVal(0) = CSng(txtHalfLife.Text)

        Me.Cursor = Cursors.WaitCursor
        ' Half-life goes alone to 4091. Element 1 of ReadGeneral's six-value block, which lies
        ' between 4091 and 4095, is left out of both real writes.
        If MDINGN.ModbusWrite(4091, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' Four reals from 4095, in the order ReadGeneral reads them. The hold value is sent even
        ' when hold mode index 0 has disabled its text box.
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
        gRealValStruc.RealVal(1) = CSng(txtSourceActivity.Text)
        gRealValStruc.RealVal(2) = CSng(txtBKGCounts.Text)
        gRealValStruc.RealVal(3) = txtDetHoldValue.Text
        If MDINGN.ModbusWrite(4095, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        Me.Cursor = Cursors.WaitCursor
        gUnsignLongValStruc.LongVal(0) = CULng(txtDetUnderRangeLimit.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtDetOverRangeLimit.Text)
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
    ''' Hold mode index 0 locks the hold value box. Any other index, including -1, unlocks it.
    ''' </summary>
    Private Sub cbxDetHoldMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDetHoldMode.SelectedIndexChanged
        If cbxDetHoldMode.SelectedIndex = 0 Then
            txtDetHoldValue.Enabled = False
        Else
            txtDetHoldValue.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the cbxMaterialType index to 2035 and the cbxSolType index to 2065, saves with
    ''' WriteFlash, then waits five seconds on the UI thread before ReadOnce reads the form back. A
    ''' failed write beeps and returns before the flash save and the read-back.
    ''' </summary>
    Private Sub btnSubmitMaterialType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmitMaterialType.Click
        On Error Resume Next

        If (MDINGN.CheckEngPassword() = False) Then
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

    ''' <summary>
    ''' Both span labels copy the level unit's display text, so they follow every unit change,
    ''' including the one ReadlevelSetup makes.
    ''' </summary>
    Private Sub cbxLevelUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelUnit.SelectedIndexChanged
        lblMinSpanUnit.Text = cbxLevelUnit.Text
        lblMaxSpanUnit.Text = cbxLevelUnit.Text
    End Sub

    ''' <summary>
    ''' CheckDet runs first, so the detector status and cascade list are rebuilt before any index is
    ''' set from the gauge. Single reads follow in order and stop with a beep at the first failure.
    ''' Detector 2 and 3 registers sit 4000 and 8000 above detector 1's: units at 2036, 6036 and
    ''' 10036, and lengths at 4095, 8095 and 12095.
    ''' </summary>
    Private Sub ReadlevelSetup()
        On Error Resume Next

        CheckDet()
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

        ' 2373 is the same register ReadGeneral shows in cbxSourceType; here it sets cbxisotopeL.
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxisotopeL.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit1.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength1.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(6036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit2.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(8095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength2.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(10036, 1, 3, gInttype, gSwapByte) = True Then
            cbxDetectorLengthUnit3.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(12095, 1, 3, gRealtype, gSwapByte) = True Then
            txtDetectorLength3.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2067, 4, 3, gInttype, gSwapByte) = True Then
            ' Four integers from 2067 feed the level unit, cbxLevelType, cbxVaporComp and
            ' cbxCascadeLevel. A unit code of 255 selects the last cbxLevelUnit entry and labels
            ' the fields with gLevelUnit at that index, so with six items that is index 5. Any
            ' other code is used directly as both the list index and the gLevelUnit index.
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
            ' When an index changes, that combo's SelectedIndexChanged handler runs. So
            ' cbxLevelType's handler enables or disables the cascade box before the cascade index
            ' is set on the next lines.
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

        ' The detector 2 and 3 fields follow the cascade choice only while the cascade box is
        ' enabled. Index 0 is detector 1 alone, index 1 adds detector 2, and any higher index adds
        ' detector 3 as well.
        If cbxCascadeLevel.Enabled = True Then
            If cbxCascadeLevel.SelectedIndex = 0 Then
                cbxDetectorLengthUnit2.Enabled = False
                cbxDetectorLengthUnit3.Enabled = False
                txtDetectorLength2.Enabled = False
                txtDetectorLength3.Enabled = False

            Else
                If cbxCascadeLevel.SelectedIndex = 1 Then
                    cbxDetectorLengthUnit2.Enabled = True
                    cbxDetectorLengthUnit3.Enabled = False
                    txtDetectorLength2.Enabled = True
                    txtDetectorLength3.Enabled = False
                Else
                    cbxDetectorLengthUnit2.Enabled = True
                    cbxDetectorLengthUnit3.Enabled = True
                    txtDetectorLength2.Enabled = True
                    txtDetectorLength3.Enabled = True
                End If
            End If
        End If

        Me.Cursor = Cursors.Default
        ' Each failed read returns above, so btnSubmitLevel is enabled only after every read
        ' succeeds.
        btnSubmitLevel.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the detector-present bits from input register 161, writes a sentence about them to
    ''' lblDetStatus and sets up the cascade controls to match. gApp is set to 1 for this read and
    ''' restored afterwards, on the failure path as well.
    ''' </summary>
    Private Sub CheckDet()
        On Error Resume Next

        gtempApp = gApp
        gApp = 1
        lblDetStatus.Text = String.Empty
        Dim det1 As Boolean
        Dim det2 As Boolean
        Dim det3 As Boolean


        If MDINGN.ModbusRead(161, 1, 4, gInttype, gSwapByte) = True Then
            ' Bits 1, 2, 4 and 8 mark detectors 1 to 4. The first detector found starts the text
            ' with Only, and later ones are appended: 6 gives Only Detector #2, Detector #3
            ' available, and 0 gives No Detectors are available.
            If gIntValStruc.IntVal(0) = 0 Then lblDetStatus.Text = "No Detectors are"
            If (gIntValStruc.IntVal(0) And 1) Then
                det1 = True
                lblDetStatus.Text = "Only Detector #1"
            End If
            If (gIntValStruc.IntVal(0) And 2) Then
                det2 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #2"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", Detector #2"
                End If
            End If
            If (gIntValStruc.IntVal(0) And 4) Then
                det3 = True
                If lblDetStatus.Text = String.Empty Then
                    lblDetStatus.Text = "Only Detector #3"
                Else
                    lblDetStatus.Text = lblDetStatus.Text & ", Detector #3"
                End If
            End If
            If (gIntValStruc.IntVal(0) And 8) Then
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

        ' When gCascadeLevel is False, the extra detector fields are locked and the cascade list
        ' is left as it was, so the detector bits only feed the status text.
        If gCascadeLevel = False Then
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False
            Return
        End If

        ' Level type stays enabled only when detector #1 is present together with #2, with or
        ' without #3. The cascade choices are rebuilt to match, "Detector #1" first, so that an
        ' entry's index stays the gauge's cascade value. Detector #4 does not affect these options.
        If det1 = False Then
            cbxLevelType.Enabled = False
            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False

        Else
            If det2 = True And det3 = False Then
                cbxCascadeLevel.Items.Clear()
                cbxCascadeLevel.Items.Add("Detector #1")
                cbxCascadeLevel.Items.Add("Detector #1 and Detector #2")
                cbxCascadeLevel.Text = "Detector #1 and Detector #2"

                cbxDetectorLengthUnit2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = False
                txtDetectorLength2.Enabled = True
                txtDetectorLength3.Enabled = False

            Else
                If det2 = True And det3 = True Then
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
                    ' Detector #1 alone, or #1 with #3 but without #2, ends up here.
                    cbxLevelType.Enabled = False
                    cbxDetectorLengthUnit2.Enabled = False
                    cbxDetectorLengthUnit3.Enabled = False
                    txtDetectorLength2.Enabled = False
                    txtDetectorLength3.Enabled = False
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Level type index 1 enables the cascade choice. Any other type disables it and locks the
    ''' detector 2 and 3 fields. CheckCascadeLevel runs afterwards in both cases.
    ''' </summary>
    Private Sub cbxLevelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevelType.SelectedIndexChanged
        If cbxLevelType.SelectedIndex = 1 Then
            cbxCascadeLevel.Enabled = True

        Else

            cbxCascadeLevel.Enabled = False

            cbxDetectorLengthUnit2.Enabled = False
            cbxDetectorLengthUnit3.Enabled = False
            txtDetectorLength2.Enabled = False
            txtDetectorLength3.Enabled = False

        End If

        CheckCascadeLevel()

    End Sub

    Private Sub cbxCascadeLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxCascadeLevel.SelectedIndexChanged
        CheckCascadeLevel()
    End Sub
End Class
