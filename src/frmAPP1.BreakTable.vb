' Handles the level-calibration part of the form. It enables the second and third detector-length
' inputs to match the cascade-level choice. It sends the level setup and the per-point calibration
' values to a device through MDINGN.ModbusWrite, and it removes points. Each write first stages
' its values in the shared buffers gIntValStruc.IntVal or gRealValStruc.RealVal, then calls
' ModbusWrite with a start address and a value count, so a buffer must be refilled right before
' each call that uses it. A zero result ends the handler with a beep and a default cursor, and the
' setup and point-submit handlers call MDINGN.WriteFlash only after all their writes succeed. All
' point handlers clear the shared gRefresh flag before asking for the engineering password.
Imports System.io
Imports System.Threading
Imports System.Data.OleDb
Imports NGNativeUI


Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

#Region "Level Calibration"

    ''' <summary>
    ''' Enables only as many detector-length rows as the cascade level needs. Index 0 leaves rows 2
    ''' and 3 disabled, index 1 enables row 2, and any other index enables rows 2 and 3. Row 1's
    ''' controls are never changed here. While cbxCascadeLevel itself is disabled nothing happens,
    ''' so the rows keep whatever state they already had.
    ''' </summary>
    Private Sub CheckCascadeLevel()
        If cbxCascadeLevel.Enabled Then
            If cbxCascadeLevel.SelectedIndex = 0 Then
                cbxDetectorLengthUnit2.Enabled = False
                cbxDetectorLengthUnit3.Enabled = False
                txtDetectorLength2.Enabled = False
                txtDetectorLength3.Enabled = False
            ElseIf cbxCascadeLevel.SelectedIndex = 1 Then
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
    End Sub

    ''' <summary>
    ''' Refresh only delegates to ReadlevelSetup. It does no password check and does not touch
    ''' gRefresh or the cursor.
    ''' </summary>
    Private Sub btnRefreshLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLevel.Click
        ReadlevelSetup()
    End Sub

    ''' <summary>
    ''' Writes the whole level setup in a fixed order: source head, isotope, three detector
    ''' unit/length pairs, a four-value block of level settings, then min and max span, and only
    ''' then WriteFlash. The sequence stops at the first write that returns 0. Earlier writes are
    ''' not undone here, and WriteFlash is skipped.
    ''' </summary>
    Private Sub btnSubmitLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitLevel.Click

        ' On Error Resume Next means a failing statement is skipped and the next one runs. The
        ' length and span boxes are checked with IsNumeric before any write, so a box that is not
        ' numeric stops the submit. A ModbusWrite that throws leaves Mres at its last value, so the
        ' Mres = 0 check does not catch it.
        On Error Resume Next
        Dim Mres As Integer

        ' The password is checked first, so a refused password exits before the cursor changes or
        ' anything is staged.
        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        ' All three length boxes must be numeric even when CheckCascadeLevel has disabled rows 2
        ' and 3, because all three lengths are written below whatever the cascade level is.
        If Not (IsNumeric(txtDetectorLength1.Text) AndAlso IsNumeric(txtDetectorLength2.Text) AndAlso _
                IsNumeric(txtDetectorLength3.Text) AndAlso IsNumeric(txtMinSpan.Text) AndAlso _
                IsNumeric(txtMaxSpan.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        Thread.Sleep(100)
        ' The wait cursor is set before the first write. Every early exit below sets it back to
        ' Default, and so does the normal end.
        Cursor = Cursors.WaitCursor

        ' Combo-box indices are sent as plain integers, so a SelectedIndex of -1 with no selection
        ' would go out as -1.
        gIntValStruc.IntVal(0) = cbxSourceHeadL.SelectedIndex
        ' The second argument is how many consecutive values are taken from the start of the
        ' staged buffer: 1 here, 4 at address 2067 below.
        Mres = MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        gIntValStruc.IntVal(0) = cbxisotopeL.SelectedIndex
        Thread.Sleep(10)
        Mres = MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Detector unit/length pairs repeat every 4000 addresses: units at 2036, 6036 and 10036,
        ' lengths at 4095, 8095 and 12095. Detector n therefore uses 2036 + 4000·(n−1) and 4095 +
        ' 4000·(n−1); for n = 3 that gives 10036 and 12095.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
        Mres = MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' CSng comes after the IsNumeric check above. Integer settings travel through gIntValStruc
        ' with gInttype, and real ones through gRealValStruc with gRealtype, so buffer and type
        ' must match on each call.
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
        Cursor = Cursors.WaitCursor
        Mres = MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte)

        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The unit is written for detector 2 even when its row is disabled, using whatever index
        ' the combo box holds.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit2.SelectedIndex
        Mres = MDINGN.ModbusWrite(6036, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength2.Text)
        Cursor = Cursors.WaitCursor
        Mres = MDINGN.ModbusWrite(8095, 1, 16, gRealtype, gSwapByte)

        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit3.SelectedIndex
        Mres = MDINGN.ModbusWrite(10036, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtDetectorLength3.Text)
        Cursor = Cursors.WaitCursor
        Mres = MDINGN.ModbusWrite(12095, 1, 16, gRealtype, gSwapByte)

        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)

        ' The last item of cbxLevelUnit is sent as 255 instead of its index. With five items,
        ' index 4 sends 255 and index 3 sends 3.
        If cbxLevelUnit.SelectedIndex = cbxLevelUnit.Items.Count - 1 Then
            gIntValStruc.IntVal(0) = 255
        Else
            gIntValStruc.IntVal(0) = cbxLevelUnit.SelectedIndex
        End If

        ' IntVal(0) to IntVal(3) go out as four consecutive values starting at 2067, so unit,
        ' level type, vapor compensation and cascade level must stay in this order.
        gIntValStruc.IntVal(1) = cbxLevelType.SelectedIndex
        gIntValStruc.IntVal(2) = cbxVaporComp.SelectedIndex
        gIntValStruc.IntVal(3) = cbxCascadeLevel.SelectedIndex
        Mres = MDINGN.ModbusWrite(2067, 4, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Min span goes to 4281 and max span to 4287. Each is a single real staged in RealVal(0)
        ' just before its own write.
        gRealValStruc.RealVal(0) = CSng(txtMinSpan.Text)
        Cursor = Cursors.WaitCursor
        Mres = MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte)

        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtMaxSpan.Text)
        Mres = MDINGN.ModbusWrite(4287, 1, 16, gRealtype, gSwapByte)

        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' WriteFlash is reached only when every write above returned non-zero. Its own result is
        ' not checked.
        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends calibration point 1 in this order: point number 1 to address 2207, the CAL and count
    ''' values as two consecutive reals at 4277, then WriteFlash. The handlers for points 2 to 10
    ''' send the reals first and the number second.
    ''' </summary>
    Private Sub btnSubmitB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB1.Click

        On Error Resume Next
        Dim Mres As Integer

        ' gRefresh is cleared before the password check. A failed check puts it back as it was,
        ' so a running calibration is still polled.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        ' Once the check has passed, nothing in this handler sets gRefresh back. It stays False on
        ' every later exit, including the non-numeric beep, a failed write and the normal end.
        Thread.Sleep(100)

        Thread.Sleep(10)
        ' Only this point's two boxes are checked. The cursor is still Default at this exit
        ' because the wait cursor has not yet been set.
        If Not (IsNumeric(txtCALB1.Text) AndAlso IsNumeric(txtCountB1.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' 1 is the point number. Every other submit handler writes its own number to this same
        ' address, 2207.
        gIntValStruc.IntVal(0) = 1
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        ' RealVal(0) and RealVal(1) go out as one two-value write starting at 4277, so the CAL
        ' value must stay first and the count second.
        gRealValStruc.RealVal(0) = CSng(txtCALB1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB1.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        ' WriteFlash runs only if both writes above returned non-zero.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same steps as point 1, but the two reals go to 4277 first and point number 10 goes to 2207
    ''' second. If the second write fails, the reals have already been sent and WriteFlash is
    ''' skipped.
    ''' </summary>
    Private Sub btnSubmitB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB10.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB10.Text) AndAlso IsNumeric(txtCountB10.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' The wait cursor is set only after validation passes, so the beep exit above leaves the
        ' cursor unchanged.
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB10.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB10.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The number is staged in IntVal(0) and sent alone. All points share 2207 and 4277, so
        ' this number is the only thing that tells the points apart.
        gIntValStruc.IntVal(0) = 10
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 9 version of the point 10 handler. The reals go to 4277, then 9 goes to 2207, then
    ''' WriteFlash.
    ''' </summary>
    Private Sub btnSubmitB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB9.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB9.Text) AndAlso IsNumeric(txtCountB9.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB9.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB9.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 9 is written after the reals, as in the point 10 handler.
        gIntValStruc.IntVal(0) = 9
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 8 version of the same sequence. Password, numeric check, reals at 4277, number 8 at
    ''' 2207, WriteFlash.
    ''' </summary>
    Private Sub btnSubmitB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB8.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB8.Text) AndAlso IsNumeric(txtCountB8.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB8.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB8.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' 8 identifies the point. A failed write here skips WriteFlash and leaves gRefresh False.
        gIntValStruc.IntVal(0) = 8
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 7 version of the same sequence. Only the text boxes read and the number staged for
    ''' 2207 differ.
    ''' </summary>
    Private Sub btnSubmitB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB7.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB7.Text) AndAlso IsNumeric(txtCountB7.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB7.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB7.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 7, written after its CAL and count values.
        gIntValStruc.IntVal(0) = 7
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 6 version of the same sequence, ending with WriteFlash only after both writes succeed.
    ''' </summary>
    Private Sub btnSubmitB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB6.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB6.Text) AndAlso IsNumeric(txtCountB6.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB6.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB6.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 6 for address 2207.
        gIntValStruc.IntVal(0) = 6
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 5 version of the same sequence. Typing 12.5 and 3000 stages RealVal(0) = 12.5 and
    ''' RealVal(1) = 3000 for the single write at 4277, then 5 is sent to 2207.
    ''' </summary>
    Private Sub btnSubmitB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB5.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB5.Text) AndAlso IsNumeric(txtCountB5.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB5.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB5.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 5 for address 2207.
        gIntValStruc.IntVal(0) = 5
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 4 version of the same sequence. The reals go to 4277 before the number goes to 2207.
    ''' </summary>
    Private Sub btnSubmitB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB4.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB4.Text) AndAlso IsNumeric(txtCountB4.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB4.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB4.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 4 for address 2207.
        gIntValStruc.IntVal(0) = 4
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 3 version of the same sequence, reading txtCALB3 and txtCountB3.
    ''' </summary>
    Private Sub btnSubmitB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB3.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB3.Text) AndAlso IsNumeric(txtCountB3.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB3.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB3.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 3 for address 2207.
        gIntValStruc.IntVal(0) = 3
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Point 2 version of the same sequence. Like points 3 to 10, and unlike point 1, it writes the
    ''' reals before the number.
    ''' </summary>
    Private Sub btnSubmitB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitB2.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        If Not (IsNumeric(txtCALB2.Text) AndAlso IsNumeric(txtCountB2.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtCALB2.Text)
        gRealValStruc.RealVal(1) = CSng(txtCountB2.Text)
        Mres = MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)
        If Mres = 0 Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Point number 2 for address 2207.
        gIntValStruc.IntVal(0) = 2
        Mres = MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Removes point 10 by writing its number to 2208, one address above the 2207 used for
    ''' submitting. Unlike the submit handlers, it reads no text boxes, never sets the wait cursor
    ''' and does not call WriteFlash.
    ''' </summary>
    Private Sub btnDeleteB10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB10.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        ' As in the submit handlers, gRefresh stays False after a passed check, whether the write
        ' fails or succeeds.
        Thread.Sleep(100)

        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 10
        Mres = MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The number in the message is read back from IntVal(0), the value just written, so it
        ' always names the point this handler sent.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Removes point 9 through the same single write to 2208, with the number 9 staged.
    ''' </summary>
    Private Sub btnDeleteB9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB9.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 9
        Mres = MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message shows 9, taken from the staged buffer.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Removes point 8 through the same single write to 2208. No WriteFlash follows.
    ''' </summary>
    Private Sub btnDeleteB8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB8.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 8
        Mres = MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message shows 8, taken from the staged buffer.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

    ''' <summary>
    ''' Removes point 7 through the same single write to 2208. A zero result beeps and exits without
    ''' a message.
    ''' </summary>
    Private Sub btnDeleteB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB7.Click

        On Error Resume Next
        Dim Mres As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword() Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        Thread.Sleep(100)

        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = 7
        Mres = MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte)
        If Mres = 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message shows 7 and appears only when the write returned non-zero.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

#End Region

End Class
