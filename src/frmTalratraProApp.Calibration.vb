' Runs a calibration screen that talks to a Modbus device through MDINGN's ModbusRead and
' ModbusWrite. On load it offers calibration point 1 alone or points 1 and 2, depending on one
' register, and then polls measurement data once a second while the port is open. Starting a
' calibration writes the point, cycle time and density, then a start flag. Timer1 then hands
' control to a DoEvents loop that calls RefreshCAL each second until the device reports data ready
' or an abort, or until gRefresh is cleared. Accept and Reject write 1 or 2 to one shared register
' and re-read the status. RefreshDG1 reads the detector settings and histogram and fills
' DataGridView1 with one row per bin.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Media
Imports ChartDirector
Imports System.Threading


Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    Private Sub frmTalratraProApp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Each time the form is activated it is restored and pinned to the left edge, shifted up
        ' by the MDI label's height plus 5 pixels; for example, a 20-pixel label gives Y = -25.
        Me.WindowState = FormWindowState.Normal
        Dim location As New Point
        location.X = 0
        location.Y = -(MDINGN.lblinfo.Height) - 5
        Me.Location = location

    End Sub
    Private Sub frmTalratraProApp_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clearing gRefresh is what ends the DoEvents polling loops, which may still be running
        ' below this handler on the call stack; disabling the timers only stops new loops from
        ' starting.
        TimerMeasurement.Enabled = False
        gRefresh = False
        Timer2.Enabled = False
        gRefresh = False
        MDINGN.Refresh()
    End Sub
    Private Sub frmTalratraProApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With Resume Next, a failure in RefreshMeasurementData or in the combo setup is skipped
        ' silently. Only a failed Modbus read of the point register stops the load early.
        On Error Resume Next
        TabControl1.SelectedTab = TabPage2
        RefreshMeasurementData()
        Dim CalPoint As Integer

        ' The value read here only decides how many points the combo offers: anything below 1 (0,
        ' or a negative value) allows point 1 only, and anything from 1 upward allows points 1 and
        ' 2.
        If (MDINGN.ModbusRead(50245, 1, 3, gInttype, gSwapByte) = True) Then
            CalPoint = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            ' Leaving here also skips starting the polling timer, so the auto-refresh check box
            ' stays in its designer state.
            Exit Sub
        End If

        If CalPoint < 1 Then
            cbxCALPoint.Items.Clear()
            cbxCALPoint.Items.Add("1")
        Else
            cbxCALPoint.Items.Clear()
            cbxCALPoint.Items.Add("1")
            cbxCALPoint.Items.Add("2")
        End If

        ' No polling for a window that a click closed during the reads above (they pump messages).
        If gCommPortOpen = True And Not IsDisposed Then
            TimerMeasurement.Enabled = True
            gRefresh = True
            ' Measurement polling and the MDI form's RunTopTimer are kept mutually exclusive.
            ' chkAutot_Click switches the two in opposite directions for the same reason.
            MDINGN.RunTopTimer.Enabled = False
            chkAutoT.Checked = True
        Else
            chkAutoT.Checked = False
        End If
        mReadmeasurement = True
    End Sub
    Private Sub TimerMeasurement_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMeasurement.Tick
        ' The timer is stopped before the loop starts. The loop pumps messages with DoEvents, so a
        ' still-enabled timer could fire again and start a second, nested loop.
        TimerMeasurement.Enabled = False
        If gRefresh = True Then
            gTryOut = 0
            AutoRefreshMeasurementData()
        End If
    End Sub
    Private Sub AutoRefreshMeasurementData()
        On Error Resume Next
        ' The loop blocks this handler until gRefresh is false. DoEvents lets clicks, such as the
        ' check box or a close button, run between refreshes and clear the flag. The second test
        ' skips one more refresh after such a click.
        While gRefresh = True
            Application.DoEvents()
            If gRefresh = False Then Exit While
            RefreshMeasurementData()
            ' The one-second sleep freezes the UI between iterations; input is handled only at the
            ' DoEvents call at the top of the loop.
            Thread.Sleep(1000)
        End While
    End Sub
    Private Sub chkAutot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoT.Click
        On Error Resume Next
        ' Click fires after the box has toggled, so Checked already holds the new state.
        If chkAutoT.Checked = True Then
            MDINGN.RunTopTimer.Enabled = False
            TimerMeasurement.Interval = 1000
            TimerMeasurement.Enabled = True
            gRefresh = True
            ' One immediate refresh gives fresh values right away instead of after the first
            ' one-second timer tick.
            RefreshMeasurementData()

        Else
            TimerMeasurement.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
            TimerMeasurement.Interval = 0

        End If

    End Sub


    ''' <summary>
    ''' All three close buttons do the same thing: clear both loop flags so any running polling loop
    ''' exits, then dispose the form, which runs the Disposed handler.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The start sequence is ordered: password, selected point, cycle time, density, and finally
    ''' the start flag. Each write must succeed before the next one runs; any failure beeps and
    ''' leaves the buttons as set at the top.
    ''' </summary>
    Private Sub btnStartCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        lblAutoAbortCAL.Text = ""
        btnAcceptCAL.Enabled = True
        btnRejectCAL.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)

        ' The combo text is converted implicitly to an integer. This assignment has no Err check,
        ' unlike the cycle time and density below.
        gIntValStruc.IntVal(0) = cbxCALPoint.Text

        If (MDINGN.ModbusWrite(50242, 1, 16, gInttype, gSwapByte) = True) Then

        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)

        ' Err is cleared first so that a conversion failure on the next line, such as "abc", which
        ' Resume Next hides, shows up as a non-zero Err.Number and stops the sequence before any
        ' cycle time is written.
        Err.Clear()
        gIntValStruc.IntVal(0) = txtCycleTimeCAL.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The cycle time goes to a different register for each point. If the combo text is neither
        ' "1" nor "2", no cycle time is written and the code still continues.
        If cbxCALPoint.Text = "1" Then
            If (MDINGN.ModbusWrite(50237, 1, 16, gInttype, gSwapByte) = True) Then

            Else
                Me.Cursor = Cursors.WaitCursor

                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxCALPoint.Text = "2" Then

            If (MDINGN.ModbusWrite(50238, 1, 16, gInttype, gSwapByte) = True) Then

            Else
                Me.Cursor = Cursors.WaitCursor

                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        End If
        Thread.Sleep(50)


        Err.Clear()
        ' Same Err pattern as the cycle time: text that does not convert to a real number, such as
        ' "", beeps and aborts before either density register is written.
        gRealValStruc.RealVal(0) = txtCALDensity.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If cbxCALPoint.Text = "1" Then
            If (MDINGN.ModbusWrite(52543, 1, 16, gRealtype, gSwapByte) = True) Then
            Else

                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxCALPoint.Text = "2" Then
            If (MDINGN.ModbusWrite(54085, 1, 16, gRealtype, gSwapByte) = True) Then
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        End If

        Me.Cursor = Cursors.Default
        Thread.Sleep(100)
        gTryOut = 0


' The start flag gets up to four attempts, tracked by gTryOut starting at 0. A failure raises it
' to 1, 2 or 3 and retries; the fourth failure makes it 4, so the code gives up and clears
' gRefresh.
RetryStartCAL:
        Thread.Sleep(50)
        gIntValStruc.IntVal(0) = 1

        If (MDINGN.ModbusWrite(50239, 1, 16, gInttype, gSwapByte)) Then
            btnStartCAL.Enabled = False
            btnAbortCAL.Enabled = True
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = True
            ' Timer1 does not poll by itself. Its first tick hands over to AutoRefreshCAL, which
            ' keeps running while gRefresh stays true.
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
        Else

            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then
                GoTo RetryStartCAL
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.Default
        ' gCALRunning is set only on this success path, because every failure above exits first.
        gCALRunning = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Same re-entry guard as TimerMeasurement_Tick. The retry budget is reset once here, not
        ' per RefreshCAL call.
        Timer1.Enabled = False
        If gRefresh = True Then
            gTryOut = 0
            AutoRefreshCAL()
        End If
    End Sub
    Private Sub AutoRefreshCAL()
        On Error Resume Next
        While gRefresh = True
            Application.DoEvents()
            If gRefresh = False Then Exit While
            RefreshCAL()
            Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Each call reads the time left, the averaged count for the selected point and the status
    ''' code, then acts on the status. gTryOut is shared by every read in a call and across loop
    ''' iterations, and is reset only when a budget runs out. Two failed reads in one call therefore
    ''' leave two retries for the rest.
    ''' </summary>
    Private Sub RefreshCAL()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        Application.DoEvents()
retryRefreshCAL:
        If (MDINGN.ModbusRead(51013, 1, 4, gULongType, gSwapByte) = True) Then
            ' The unsigned long is assigned into the text box by implicit conversion to its string
            ' form.
            txtTimeLeftCAL.Text = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then
                GoTo retryRefreshCAL
            Else
                gTryOut = 0
                Exit Sub
            End If
        End If
        Thread.Sleep(10)

        ' Point 1 and point 2 keep their counts at separate addresses. With any other combo text,
        ' no count is read.
        If cbxCALPoint.Text = "1" Then
retyCALSampling1:
            If (MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) = True) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = gTryOut + 1
                If gTryOut < 4 Then
                    GoTo retyCALSampling1
                Else
                    gTryOut = 0
                    Exit Sub
                End If
            End If
        ElseIf cbxCALPoint.Text = "2" Then

retyCALSampling2:
            If (MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) = True) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = gTryOut + 1
                If gTryOut < 4 Then
                    GoTo retyCALSampling2
                Else
                    gTryOut = 0
                    Exit Sub
                End If
            End If
        End If

        Thread.Sleep(10)

retryreadCALStatus:
        If (MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) = True) Then
            ' Status codes 1 to 4 map to fixed label texts, and any other code also shows "Idle".
            ' The branches below compare these exact strings, including the spelling
            ' "Calibartion", so a change to a label text must also be made in those comparisons.
            Select Case (gUIntValStruc.IntVal(0))

                Case 1
                    lblStatus.Text = "Idle"
                Case 2
                    lblStatus.Text = "Calibration Request Received"
                Case 3
                    lblStatus.Text = "Calibartion  Started."
                Case 4
                    lblStatus.Text = "Calibration Data Ready"
                Case Else
                    lblStatus.Text = "Idle"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then
                GoTo retryreadCALStatus
            Else
                gTryOut = 0
                Exit Sub
            End If
        End If
        Thread.Sleep(10)

retryCheckCALReady:
        ' When data is ready, the device's abort flag at 2042 is checked once. A value of 1 puts
        ' the form back in the aborted state. Any other value enables Accept. Either way, gRefresh
        ' is cleared and polling stops so the user can accept or reject.
        If lblStatus.Text = "Calibration Data Ready" Then
            ' This increment spends one unit of the shared budget. If earlier failures have
            ' already brought gTryOut to 3, it becomes 4 and the call exits without checking the
            ' abort flag or ending the polling.
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then
retryAutoAbortCALbycommError:
                If (MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) = True) Then
                    If gIntValStruc.IntVal(0) = 1 Then
                        lblAutoAbortCAL.Text = "Aborted by System"
                        btnAcceptCAL.Enabled = False
                        btnRejectCAL.Enabled = False
                        btnAbortCAL.Enabled = False
                        btnStartCAL.Enabled = True
                        gRefresh = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        btnAcceptCAL.Enabled = True
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut = gTryOut + 1
                    If gTryOut < 4 Then
                        GoTo retryAutoAbortCALbycommError
                    Else
                        gTryOut = 0
                        Exit Sub
                    End If
                End If

            Else
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            gRefresh = False
        ElseIf lblStatus.Text = "Idle" Then
retryAutoAbortCALdbyIdle:
            If (MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) = True) Then
                If gIntValStruc.IntVal(0) = 1 Then
                    lblAutoAbortCAL.Text = "Aborted by System"
                    btnAcceptCAL.Enabled = False
                    btnRejectCAL.Enabled = False
                    btnAbortCAL.Enabled = False
                    btnStartCAL.Enabled = True
                    gRefresh = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = gTryOut + 1
                If gTryOut < 4 Then
                    GoTo retryAutoAbortCALdbyIdle
                Else
                    gTryOut = 0
                    Exit Sub
                End If
            End If

        End If
    End Sub

    Private Sub btnAcceptCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptCAL.Click
        On Error Resume Next
        ' Polling is stopped before the password prompt so that RefreshCAL stops updating the
        ' status while the user decides.
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If

        Thread.Sleep(100)
        Thread.Sleep(100)

        gIntValStruc.IntVal(0) = 1
        ' Accept writes 1 and Reject writes 2 to the same register. The buttons return to the
        ' start-ready state only when this write succeeds.
        If (MDINGN.ModbusWrite(50241, 1, 16, gInttype, gSwapByte) = True) Then
            btnAcceptCAL.Enabled = False

            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The combo is rebuilt with both points, whatever the point register offered at load, and
        ' the user's selection is restored by its text.
        Dim mSelectedCALPoint As String = cbxCALPoint.Text
        cbxCALPoint.Items.Clear()
        cbxCALPoint.Items.Add("1")
        cbxCALPoint.Items.Add("2")
        cbxCALPoint.Text = mSelectedCALPoint

        mTryOut = 0

' The status is re-read with up to three attempts, each preceded by a one-second sleep: mTryOut
' reaching 3 ends the attempts. This uses its own counter, separate from gTryOut.
retryCheckStatusAcceptCAL:
        Thread.Sleep(1000)
        Me.Cursor = Cursors.Default
        If (MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) = True) Then
            Select Case (gUIntValStruc.IntVal(0))

                Case 1
                    lblStatus.Text = "Idle"
                Case 2
                    lblStatus.Text = "Calibration Request Received"
                Case 3
                    lblStatus.Text = "Calibartion  Started."
                Case 4
                    lblStatus.Text = "Calibration Data Ready"
                Case Else
                    lblStatus.Text = "Idle"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            mTryOut = mTryOut + 1
            If mTryOut = 3 Then
                mTryOut = 0
                Exit Sub
            Else
                GoTo retryCheckStatusAcceptCAL
            End If
        End If
        Thread.Sleep(10)

        If cbxCALPoint.Text = "1" Then
retyCALSampling3:
            ' This read and ReadCALDT run only once, without retry. A failed read just beeps and
            ' keeps the previous count shown.
            If (MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte)) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
            End If
            ReadCALDT(50246)

        ElseIf cbxCALPoint.Text = "2" Then
retyCALSampling4:
            If (MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte)) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
            End If
            ReadCALDT(50252)
        End If
        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub btnRejectCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejectCAL.Click
        On Error Resume Next
        ' Stops polling before the password prompt, as in Accept.
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        ' The value 2 distinguishes Reject from Accept's 1 at the same register.
        gIntValStruc.IntVal(0) = 2

        If (MDINGN.ModbusWrite(50241, 1, 16, gInttype, gSwapByte) = True) Then
            btnAcceptCAL.Enabled = False

            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Same three-attempt status check as Accept, but Reject neither rebuilds the combo nor
        ' reads counts afterward.
        mTryOut = 0
retryCheckStatusRejectCAL:
        Thread.Sleep(1000)
        Me.Cursor = Cursors.Default
        If (MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) = True) Then
            Select Case (gUIntValStruc.IntVal(0))

                Case 1
                    lblStatus.Text = "Idle"
                Case 2
                    lblStatus.Text = "Calibration Request Received"
                Case 3
                    lblStatus.Text = "Calibartion  Started."
                Case 4
                    lblStatus.Text = "Calibration Data Ready"
                Case Else
                    lblStatus.Text = "Idle"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            mTryOut = mTryOut + 1
            If mTryOut = 3 Then
                mTryOut = 0
                Exit Sub
            Else
                GoTo retryCheckStatusRejectCAL
            End If
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRefreshDG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDG1.Click
        RefreshDG1()

    End Sub
    ''' <summary>
    ''' Builds a fresh two-column table on every call, replacing the grid's data. It reads detector
    ''' length, length unit, bin count, density and total count in order; a failed read beeps and
    ''' exits at once, leaving the old grid and any values already read. Both columns hold strings,
    ''' so the histogram values are stored as text.
    ''' </summary>
    Sub RefreshDG1()
        Dim thisSource As BindingSource
        Dim mRowCount As Integer
        Dim mDataTable As New DataTable("MyDataTable")
        Dim mDataColumn As DataColumn
        Dim mDataRow As DataRow
        mDataColumn = New DataColumn
        mDataColumn.DataType = Type.GetType("System.String")
        mDataColumn.ColumnName = "Profile Point"
        mDataTable.Columns.Add(mDataColumn)

        mDataColumn = New DataColumn
        mDataColumn.DataType = Type.GetType("System.String")
        mDataColumn.ColumnName = "CAL 1 (cps)"
        mDataTable.Columns.Add(mDataColumn)

        On Error Resume Next
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)

retryLength:
        If (MDINGN.ModbusRead(51823, 1, 4, gRealtype, gSwapByte) = True) Then
            txtDetectorLength.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
retryUnit:
        If (MDINGN.ModbusRead(50105, 1, 3, gInttype, gSwapByte) = True) Then
            ' The register value is used directly as the combo index, so the unit combo's item
            ' order must match the values the device returns.
            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

WarmingUp:
        Thread.Sleep(50)

retryBinNumber:
        If (MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) = True) Then
            txtBinNumber.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

retryinputCALdensity:
        If (MDINGN.ModbusRead(52543, 1, 3, gRealtype, gSwapByte) = True) Then
            txtCALDensity1.Text = gRealValStruc.RealVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

retryTotalCount:
        ' As in RefreshCAL, with combo text other than "1" or "2" no total count is read and the
        ' method goes on.
        If cbxCALPoint.Text = "1" Then
            If (MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) = True) Then
                txtTotalCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxCALPoint.Text = "2" Then
            If (MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) = True) Then
                txtTotalCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ReadCALDT1(50246)
        ' A bin count of zero or less is replaced with 96 before it sizes the arrays and the loop
        ' below.
        If txtBinNumber.Text <= 0 Then txtBinNumber.Text = 96
        txtBinNumberH.Text = txtBinNumber.Text
        Me.Cursor = Cursors.Default

        ' ReDim takes an upper bound, so n bins give n+1 elements, numbered 0 to n. The table loop
        ' below uses only indices 0 to n-1.
        ReDim sngHistogram(CInt(txtBinNumber.Text))
        ReDim sngProfile(CInt(txtBinNumber.Text))
        ReDim sngElevation(CInt(txtBinNumber.Text))

retryreadHistogram:
        Thread.Sleep(50)
        ReadHistogram(53315)
        ' The method gives up when gTryOut is 3 or more after ReadHistogram, so a stale count left
        ' from an earlier method can also stop it here.
        If gTryOut >= 3 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

3333:
        Dim rnd As Random = New Random()
        thisSource = New BindingSource

        ' The bin size is the length returned by Conver2Inch divided by the bin count. For
        ' example, 48 returned with 96 bins gives 0.5.
        txtBinSize.Text = Conver2Inch(txtDetectorLength.Text) / (txtBinNumber.Text)

        ' Profile points are numbered from 1: the row for index 0 shows "1", and the last row
        ' shows the bin count.
        For mRowCount = 0 To txtBinNumber.Text - 1
            mDataRow = mDataTable.NewRow()
            mDataRow("Profile Point") = mRowCount + 1
            mDataRow("CAL 1 (cps)") = sngHistogram(mRowCount)
            mDataTable.Rows.Add(mDataRow)
        Next
        DataGridView1.DataSource = mDataTable
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' Submit becomes available only after a complete refresh, because every failure path above
        ' exits before this line.
        btnSubmitDG1.Enabled = True

    End Sub

    Private Sub btnRefreshDG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDG2.Click

        ' The second grid is refreshed by RefreshDG2, in the same way that RefreshDG1 serves the
        ' first grid's button.
        RefreshDG2()

    End Sub

End Class
