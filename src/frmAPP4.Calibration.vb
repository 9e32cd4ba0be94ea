' Handles the calibration screen's two jobs: accepting or rejecting a measured density standard,
' and running an auto-calibration that is started, polled, aborted, then accepted or rejected.
' Every device exchange goes through MDINGN.ModbusWrite or ModbusRead using the shared buffers
' gIntValStruc and gRealValStruc. A handler fills a buffer, then writes, or it reads and then
' takes its values out of the same buffer, so two exchanges must not overlap. For that reason,
' handlers clear gRefresh before they start. Starting a calibration sets gRefresh and fires Timer1
' once, which enters a loop that calls RefreshCAL about every second until something clears
' gRefresh. Each handler that writes to the device first calls MDINGN.CheckEngPassword and stops
' if it returns False; successful decisions end with a flash write.
Option Explicit On
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the standard's count, and for the density types its density, then writes 1 to
    ''' &amp;H87F to accept. It then reads back the device's date and time stamp for the standard.
    ''' Every step must succeed before the next one runs; any failure beeps and returns before
    ''' WriteFlash.
    ''' </summary>
    Private Sub btnAccept_Click(sender As Object, e As System.EventArgs) Handles btnAccept.Click
        ' Any runtime error is skipped and the next statement runs. A non-numeric count or density
        ' box is refused below before anything is written.
        On Error Resume Next
        ' Stops the calibration polling loop before this handler reuses the shared value buffers.
        ' A refused password below puts the flag back as it was, so polling goes on.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Threading.Thread.Sleep(100)
        gSTDRunning = False
        Threading.Thread.Sleep(10)

        ' A density standard that does not convert stops the accept before anything is written.
        If (cboSTDType.Text = "Pipe Full" Or cboSTDType.Text = "Not Empty") And Not IsNumeric(txtDensitySTD.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        ' A bypassed standard sends a count of 1 instead of the measured average.
        If cboSTDType.Text = "Bypassed" Then
            gRealValStruc.RealVal(0) = 1
            txtLastSTDCount.Text = 1
        Else
            If Not IsNumeric(txtDetAVGCount.Text) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If
            ' Assigning the box text to the real buffer converts it to a number; the IsNumeric
            ' check just above ensures it converts.
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            txtLastSTDCount.Text = txtDetAVGCount.Text
        End If

        ' update count reading from PIC to EGU
        If MDINGN.ModbusWrite(&H10AF&, 1, &H10&, &H0, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Pipe Full writes its density to &H10B9, the same address where btnAcceptCAL writes
        ' polynomial point 1's density and where btnRefreshPOL reads it back.
        If cboSTDType.Text = "Pipe Full" Then
            Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If MDINGN.ModbusWrite(&H10B9&, 1, &H10&, &H0, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ' Not Empty makes two separate writes: the density to &H10C7, then the averaged count
        ' again to &H1177.
        If cboSTDType.Text = "Not Empty" Then
            Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If MDINGN.ModbusWrite(&H10C7&, 1, &H10&, &H0, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            If MDINGN.ModbusWrite(&H1177&, 1, &H10&, &H0, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Application.DoEvents()
        Dim BindingType As Byte
        Threading.Thread.Sleep(10)
        ' gApp is switched to 1 only for the data-format read and is restored on both the success
        ' and the failure path, so later calls see the earlier value.
        gtempApp = gApp
        gApp = &H1
        ' now set user data format in CMD
        If MDINGN.ModbusRead(&HD1&, 1, &H3&, gInttype, gSwapByte) = True Then
            ' BindingType decides the order of the three date fields shown below.
            BindingType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        Threading.Thread.Sleep(10)
        'accept the Standard
        gIntValStruc.IntVal(0) = &H1
        ' The value 1 means accept; btnReject_Click writes 2 to the same register. On success, the
        ' standard buttons return to their idle state, ready for a new start.
        If MDINGN.ModbusWrite(&H87F&, 1, &H10&, &H2, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' Waits one second after the accept before reading back the stamp at &H881.
        Threading.Thread.Sleep(1000)

        ' read last standard updated on
        If MDINGN.ModbusRead(&H881&, 6, &H3&, &H2, gSwapByte) = True Then

            ' Read normal response
            Select Case BindingType
                ' Integers 0 to 2 are date fields, and BindingType sets their order. For example,
                ' with registers holding 5, 12 and 24, case 0 gives "12/05/24", case 1 gives
                ' "05/12/24" and case 2 gives "24/12/05". Any other value leaves the date part as
                ' the box held it, and the time is still appended.
                Case 0
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(2), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00")
            End Select
            ' Integers 3 to 5 become hh:mm:ss, each padded to two digits by the "00" format.
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format$(gIntValStruc.IntVal(3), "00") & ":" & Format$(gIntValStruc.IntVal(4), "00") & ":" & Format$(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' Reached only when every write and read above succeeded; each earlier Exit Sub skips the
        ' flash write.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Rejects the standard by writing 2 to &amp;H87F. This sends no counts and reads back no
    ''' stamp, but it resets the buttons and writes flash just as an accept does.
    ''' </summary>
    Private Sub btnReject_Click(sender As Object, e As System.EventArgs) Handles btnReject.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Threading.Thread.Sleep(100)
        gSTDRunning = False

        ' reject Standard
        gIntValStruc.IntVal(0) = &H2
        If MDINGN.ModbusWrite(&H87F&, 1, &H10&, &H2, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Left empty; RefreshCAL fills this box on each polling pass.
    ''' </summary>
    Private Sub txtTemperatureCAL_TextChanged(sender As Object, e As System.EventArgs) Handles txtTemperatureCAL.TextChanged

    End Sub

    Private Sub txtTimeLeftCAL_TextChanged(sender As Object, e As System.EventArgs) Handles txtTimeLeftCAL.TextChanged

    End Sub

    Private Sub Label35_Click(sender As Object, e As System.EventArgs) Handles Label35.Click

    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one does not save gRefresh, because it is the handler that
    ''' turns polling on. It refuses to start when CheckHVStable reports False.
    ''' </summary>
    Private Sub btnStartCAL_Click_1(sender As Object, e As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub
        Threading.Thread.Sleep(100)

        If CheckHVStable() = False Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If

        Threading.Thread.Sleep(100)

        lblAutoAbortCAL.Text = ""
        btnAcceptCAL.Enabled = True
        btnRejectCAL.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        ' The method index and the cycle time go out together as two integers starting at &H899.
        gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex ' CheckMethod
        Err.Clear()
        ' Under Resume Next, a cycle time that does not convert to an integer only sets
        ' Err.Number. Clearing Err just before the conversion lets the next line tell this failure
        ' apart from earlier ones.
        gIntValStruc.IntVal(1) = txtCycleTimeCAL.Text ' cycle time for validation
        If Err.Number <> 0 Then
            Me.Cursor = Cursors.Default
            MsgBox(" Cycle time is not a valid number!!!")
            Exit Sub
        End If
        If MDINGN.ModbusWrite(&H899&, 2, &H10&, gInttype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' Uses WriteFlash1 here, where the other handlers call WriteFlash.
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default

        Threading.Thread.Sleep(1000)
        gTryOut = 0
        ' Tries the start command up to four times, about 50 ms apart. After the fourth failure,
        ' it leaves with gRefresh False and gCALRunning unchanged.
        Do
            Threading.Thread.Sleep(50)
            ' start autocalibration
            gIntValStruc.IntVal(0) = &H1
            If MDINGN.ModbusWrite(&H89B&, 1, &H10&, gInttype, gSwapByte) = True Then
                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                ' Timer1 starts polling from a fresh event, so this handler can return first.
                ' MDINGN.RunTopTimer is switched off while calibration polling runs.
                Timer1.Enabled = True
                MDINGN.RunTopTimer.Enabled = False
                gRefresh = True
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

        Loop

        Me.Cursor = Cursors.Default
        ' Only a start command that succeeded reaches this point.
        gCALRunning = True

    End Sub

    ''' <summary>
    ''' Aborts a running calibration after the password check.
    ''' </summary>
    Private Sub btnAbortCAL_Click_1(sender As Object, e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = &H1
        ' Writing 1 to &H89C aborts. Flash is written below only after this write succeeded; a
        ' failed write puts the polling flag back as it was.
        If MDINGN.ModbusWrite(&H89C&, 1, &H10&, gInttype, gSwapByte) = True Then
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True
            gCALRunning = False
            ' Clearing gRefresh ends the AutoRefreshCAL loop at its next check.
            gRefresh = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gRefresh = tempRefresh
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disables itself on the first tick, so the tick handler enters the polling loop only once per
    ''' start. The shared failure counter is reset before polling begins.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If gRefresh = True Then
            gTryOut = 0
            AutoRefreshCAL()
        End If
    End Sub

    ''' <summary>
    ''' Polls on the UI thread. DoEvents lets button clicks run between passes, and those handlers
    ''' clear gRefresh to end the loop. Each pass is followed by a one-second sleep.
    ''' </summary>
    Private Sub AutoRefreshCAL()
        On Error Resume Next

        Do While gRefresh = True

            Application.DoEvents()
            RefreshCAL()
            Threading.Thread.Sleep(1000)

        Loop

    End Sub

    ''' <summary>
    ''' One polling pass: it reads the time left, then temperature, count and ratio, and decides
    ''' whether the calibration has ended. Failures here share gTryOut with the end-of-calibration
    ''' check.
    ''' </summary>
    Private Sub RefreshCAL()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        ' The time left is read as one integer with function 4 (input registers).
        Application.DoEvents()
        ' Read time Left in Calibration in seconds
        If MDINGN.ModbusRead(&H7F9&, 1, &H4&, &H2, gSwapByte) = True Then
            txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            ' On the fourth failure, the counter is reset and this pass returns. gRefresh is
            ' untouched, so the loop keeps polling.
            If gTryOut >= 4 Then
                gTryOut = 0
                Exit Sub
            End If
        End If
        ' Reads four reals from &HFC7 with function 4: index 0 is temperature, 2 is count and 3 is
        ' ratio; index 1 is not displayed.
        Threading.Thread.Sleep(10)
        ' read real value of temperature in celcius
        If MDINGN.ModbusRead(&HFC7&, 4, &H4&, &H0, gSwapByte) = True Then
            txtTemperatureCAL.Text = gRealValStruc.RealVal(0)
            txtDetAVGCountCAL.Text = gRealValStruc.RealVal(2)
            txtCALSTDRatioLatest.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            If gTryOut >= 4 Then
                gTryOut = 0
                Exit Sub
            End If
        End If
        ' before calibration = 0 i.e. it already calibrate.
        ' ABORT CAL == 1
        If CDbl(txtTimeLeftCAL.Text) = 0 Then
            ' A zero time left must be seen four times, counted together with any read failures,
            ' before the abort flag at &H7FA is read. Passes before that return early with polling
            ' still on.
            gTryOut = gTryOut + 1
            If gTryOut >= 4 Then
                gTryOut = 0
                If MDINGN.ModbusRead(&H7FA&, 1, &H4&, &H2, gSwapByte) = True Then
                    If gIntValStruc.IntVal(0) = 1 Then
                        lblAutoAbortCAL.Text = ("Aborted by System")
                        btnAcceptCAL.Enabled = False
                        btnRejectCAL.Enabled = False
                        chkAutoCAL.Checked = False
                        btnAbortCAL.Enabled = False
                        btnStartCAL.Enabled = True
                        gRefresh = False
                        Exit Sub
                    End If
                Else
                    ' The counter was just reset, so a failed read brings it only to 1. This never
                    ' exits, and the code falls through to stop polling below.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut = gTryOut + 1
                    If gTryOut >= 4 Then
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
            ' Reached when the abort flag is not 1 or its read failed. Polling stops, but Accept
            ' and Reject stay enabled so the result can be decided.
            gRefresh = False
            chkAutoCAL.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the polynomial panel only for the "Polynomial" method; every other choice shows the
    ''' break table panel.
    ''' </summary>
    Private Sub cbxCALMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxCALMethod.SelectedIndexChanged

        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False
        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Stores the latest calibration reading as a point, then writes 1 to &amp;H89D to accept it.
    ''' With the polynomial method, both points are sent together; with the break table, one
    ''' numbered point is sent.
    ''' </summary>
    Private Sub btnAcceptCAL_Click(sender As System.Object, e As System.EventArgs) Handles btnAcceptCAL.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Threading.Thread.Sleep(100)
        ' gCALPoint grows on every accept that passes the password check, even if a later check
        ' stops the accept.
        gCALPoint = gCALPoint + 1

        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False
            ' Polynomial allows only two points. Starting from 0, the first accept adds 1 and the
            ' second adds 2; a third accept reaches 3, is set back to 2 and adds nothing.
            If gCALPoint < 3 Then
                cbxCALPoint.Items.Add(gCALPoint)
            Else
                gCALPoint = 2
            End If
            ' The selected point number picks P1 or P2. With no selection, SelectedIndex is -1, so
            ' the case is 0 and nothing is copied.
            Select Case cbxCALPoint.SelectedIndex + 1
                Case 1
                    txtCALSTDRatioP1.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP1.Text = txtCALDensity.Text
                    txtCountP1.Text = txtDetAVGCountCAL.Text
                Case 2
                    txtCALSTDRatioP2.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP2.Text = txtCALDensity.Text
                    txtCountP2.Text = txtDetAVGCountCAL.Text
            End Select
            Me.Cursor = Cursors.WaitCursor
            ' Both points are always sent together as six reals from &H10B9, in the order
            ' btnRefreshPOL_Click reads them back. A box that does not convert stops the accept
            ' before the write.
            If Not (IsNumeric(txtCALDensityP1.Text) And IsNumeric(txtCALSTDRatioP1.Text) And IsNumeric(txtCountP1.Text) And _
                    IsNumeric(txtCALDensityP2.Text) And IsNumeric(txtCALSTDRatioP2.Text) And IsNumeric(txtCountP2.Text)) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtCALDensityP1.Text
            gRealValStruc.RealVal(1) = txtCALSTDRatioP1.Text
            gRealValStruc.RealVal(2) = txtCountP1.Text
            gRealValStruc.RealVal(3) = txtCALDensityP2.Text
            gRealValStruc.RealVal(4) = txtCALSTDRatioP2.Text
            gRealValStruc.RealVal(5) = txtCountP2.Text

            Me.Cursor = Cursors.WaitCursor
            ' update count reading from PIC to EGU
            If MDINGN.ModbusWrite(&H10B9, 6, &H10, &H0, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True
            Dim CALPointText As String = cbxCALPoint.Text
            cbxCALPoint.Items.Clear()
            ' Rebuilds the point list as 1 to gCALPoint+1; for example, gCALPoint 2 gives items 1,
            ' 2 and 3.
            For I As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(I + 1)
            Next

            Threading.Thread.Sleep(10)
            ' A point number, density or count that does not convert stops the accept before
            ' anything is written.
            If Not (IsNumeric(CALPointText) And IsNumeric(txtCALDensity.Text) And IsNumeric(txtDetAVGCountCAL.Text)) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The point number is taken from the combo text saved before the list was rebuilt and
            ' written to &H8AF before its density and count are sent.
            gIntValStruc.IntVal(0) = CALPointText
            If MDINGN.ModbusWrite(&H8AF, 1, &H10, &H2, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(10)
            Me.Cursor = Cursors.WaitCursor

            ' Density and count go out as two reals from &H10B5, after the point number has been
            ' written.
            gRealValStruc.RealVal(0) = txtCALDensity.Text
            gRealValStruc.RealVal(1) = txtDetAVGCountCAL.Text

            ' update count reading from PIC to EGU
            If MDINGN.ModbusWrite(&H10B5, 2, &H10&, &H0, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
        End If

        Threading.Thread.Sleep(100)
        gIntValStruc.IntVal(0) = &H1
        ' Writing 1 accepts the calibration; btnRejectCAL_Click writes 2 to the same register.
        If MDINGN.ModbusWrite(&H89D&, 1, &H10&, &H2, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rejects the calibration by writing 2 to &amp;H89D, then resets the buttons and writes flash.
    ''' </summary>
    Private Sub btnRejectCAL_Click(sender As System.Object, e As System.EventArgs) Handles btnRejectCAL.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = &H2
        If MDINGN.ModbusWrite(&H89D&, 1, &H10&, &H2, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reads values back without a password check and writes nothing. The first six reals are the
    ''' two polynomial points in the order btnAcceptCAL sends them; the seventh fills the slope box.
    ''' </summary>
    Private Sub btnRefreshPOL_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshPOL.Click
        On Error Resume Next

        If MDINGN.ModbusRead(&H10B9&, 7, &H3&, &H0, gSwapByte) = True Then
            txtCALDensityP1.Text = gRealValStruc.RealVal(0)
            txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
            txtCountP1.Text = gRealValStruc.RealVal(2)
            txtCALDensityP2.Text = gRealValStruc.RealVal(3)
            txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
            txtCountP2.Text = gRealValStruc.RealVal(5)
            txtDensitySlope.Text = gRealValStruc.RealVal(6)


        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The latest standard count is one real read from &H1169 with function 3.
        Threading.Thread.Sleep(10)
        ' read latest standard counts
        If MDINGN.ModbusRead(&H1169&, 1, &H3&, &H0, gSwapByte) = True Then
            txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim BindingType As Byte
        Threading.Thread.Sleep(10)
        gtempApp = gApp
        gApp = &H1
        ' now set user data format in CMD
        If MDINGN.ModbusRead(&HD1&, 1, &H3&, gInttype, gSwapByte) = True Then
            BindingType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        Application.DoEvents()
        Threading.Thread.Sleep(10)
        ' read last standard updated on
        If MDINGN.ModbusRead(&H881&, 6, &H3&, &H2, gSwapByte) = True Then

            ' Read normal response
            Select Case BindingType
                Case 0
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(2), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00")
            End Select
            ' The date part is also left in txtLastSTDDT on the standard side without a time. This
            ' box gets the date together with hh:mm:ss.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & Format$(gIntValStruc.IntVal(3), "00") & ":" & Format$(gIntValStruc.IntVal(4), "00") & ":" & Format$(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

    End Sub

End Class
