' Refreshes the form's pages from the instrument when the user switches tabs: the main tab handler
' picks a branch for the selected page, reads device values through MDINGN.ModbusRead and copies
' them into that page's controls. Each read result is taken from the shared gIntValStruc,
' gRealValStruc or gUnsignLongValStruc right after the call. A failed read beeps, restores the
' default cursor and leaves the routine, so later values on the page are not refreshed. The flags
' gRefresh, gCALRunning and gSTDRunning tie the pages together: a running calibration or
' standardization sets gRefresh, which then pulls the user back to the measurement page on the
' next tab change. ReadCAL has to run before ReadPoint, because ReadPoint uses the method text and
' the point list that ReadCAL sets.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While gRefresh is set, choosing any page except measurement data clears chkAutoT and
    ''' gRefresh and forces tpMeasurementData back. Because the selected tab changes, this handler
    ''' runs again with gRefresh now False, and on that pass it refreshes the measurement page.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' A runtime error on any line is skipped and execution goes on with the next statement, so
        ' one bad control value does not stop the remaining reads.
        On Error Resume Next
        ' These are reset on every tab change, including the forced return to the measurement
        ' page.
        gRefreshSTD = False
        chkSTD.Checked = False
        If gRefresh = True Then
            ' Already on the measurement page: gRefresh stays set and nothing is re-read.
            If TabControl1.SelectedTab Is tpMeasurementData Then Exit Sub
            chkAutoT.Checked = False
            gRefresh = False
            TabControl1.SelectedTab = tpMeasurementData
            Exit Sub
        End If
        ' Pending window messages are processed first, then the UI thread pauses 100 ms before the
        ' blocking reads start.
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)

        ' Both alarm buttons are hidden for every page; only the process alarm branch shows them
        ' again.
        btnRefreshArm.Visible = False
        btnSubmitArm.Visible = False

        ' The order is needed: ReadCAL sets cbxCALMethod and, for level, rebuilds cbxCALPoint;
        ' ReadPoint then branches on that method text and compares against the list's item count.
        If TabControl1.SelectedTab Is tpGaugeCalibrate Then
            'Start READ GAUGE CALIBR
            Call ReadCAL()
            System.Threading.Thread.Sleep(100)

            Call ReadPoint()
            System.Threading.Thread.Sleep(100)

            Call ReadPointAll()

            ' During a running calibration the start button is locked, the abort, accept and
            ' reject buttons are enabled, and Timer1 runs. gRefresh is set, so leaving this page
            ' sends the user back to measurement data.
            If gCALRunning Then

                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                Timer1.Enabled = True
                gRefresh = True

            End If

            'End READ GAUGE CALIBR
        ElseIf TabControl1.SelectedTab Is tpStandardization Then
            'Start Read Standardization
            Call ReadSTD()
            System.Threading.Thread.Sleep(10)

            ' ReadSTD fills the unit labels, type, cycle time, last count and timestamp before
            ' RefreshSTD1 runs.
            RefreshSTD1()

            ' Same pattern as calibration, but it drives Timer2.
            If gSTDRunning Then

                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                Timer2.Enabled = True
                gRefresh = True

            End If

            System.Threading.Thread.Sleep(10)

            'Read auto start STD or not
            Me.Cursor = Cursors.WaitCursor
            ' One value is read into gUnsignLongValStruc. A value of 1 marks standardization as
            ' started by a digital input, which locks the start button, starts Timer2 and sets
            ' gRefresh and gSTDAutoStart. Any other value leaves these controls and flags as they
            ' were.
            If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) Then
                If gUnsignLongValStruc.LongVal(0) = 1 Then
                    btnStartSTD.Enabled = False
                    lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                    Timer2.Enabled = True
                    gRefresh = True
                    gSTDAutoStart = True
                End If
                Me.Cursor = Cursors.Default
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' A failed read ends the handler, but the cursor is restored first.
                Exit Sub
            End If
        ElseIf TabControl1.SelectedTab Is tpAction Then
            RefreshOne()
            System.Threading.Thread.Sleep(10)

            RefreshAction()
            System.Threading.Thread.Sleep(10)

        ElseIf TabControl1.SelectedTab Is tpSetup Then

            ' gApp is used 1-based here: gApp = 1 selects gApplication(0).
            If gApplication(gApp - 1) = LEVEL Then
                ReadlevelSetup()
            Else
                ReadOnce()
            End If

        ElseIf TabControl1.SelectedTab Is tpTotal Then
            RefreshTotal()
        ElseIf TabControl1.SelectedTab Is tpMeasurementData Then

            ' RefreshOneA is called twice with a 10 ms pause between the calls.
            RefreshOneA()

            System.Threading.Thread.Sleep(10)

            RefreshOneA()
        ElseIf TabControl1.SelectedTab Is tpProcessAlarm Then

            ' Only this page shows the alarm refresh and submit buttons; every other branch leaves
            ' them hidden.
            ReadAlm()

            System.Threading.Thread.Sleep(10)

            btnRefreshArm.Visible = True
            btnSubmitArm.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Reads two integers: the calibration method index and the cycle time. For a level application
    ''' the method index is then forced to 0. For example, a device value of 1 first selects index 1
    ''' and then index 0, so any handler on cbxCALMethod may see both changes. Otherwise the same
    ''' index is assigned twice.
    ''' </summary>
    Private Sub ReadCAL()

        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) Then
            cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeCAL.Text = gIntValStruc.IntVal(1)

            If gApplication(gApp - 1) = LEVEL Then
                cbxCALMethod.SelectedIndex = 0
            Else
                cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            End If
        Else
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If gApplication(gApp - 1) = LEVEL Then
            System.Threading.Thread.Sleep(10)

            'Level unit position
            If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                ' A device value of 255 picks the last unit, the entry that matches the last item
                ' of cbxLevelUnit. With five items, for example, that is gLevelUnit(4). Any other
                ' value indexes gLevelUnit directly.
                If gIntValStruc.IntVal(0) = 255 Then
                    lblUnitM1.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                    lblCALUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                    lblSTDUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                Else
                    lblUnitM1.Text = gLevelUnit(gIntValStruc.IntVal(0))
                    lblCALUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                    lblSTDUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                End If
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            System.Threading.Thread.Sleep(10)

            ' gCALPoint is read from the device and used to rebuild the point list below.
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            cbxCALPoint.Items.Clear()

            ' This adds gCALPoint + 1 entries numbered from 1. For example, gCALPoint = 3 gives 1,
            ' 2, 3, 4, and gCALPoint = 0 gives a single entry 1.
            For i As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(i + 1)
            Next

            'End READ CAL POINT

        Else
            ' For non-level applications the units come from settings. When STD_CAL_InUSU is
            ' False, only the STD and CAL labels get g/cc and lblCAL1Unit and lblCAL2Unit keep
            ' their text. Otherwise all four labels take cbxDensityUnit when it is enabled, and
            ' cbxPrimary when it is not. Outside the level path cbxCALPoint is not cleared.
            If Variables.STD_CAL_InUSU = False Then

                lblSTDUnit.Text = "g/cc"
                lblCALUnit.Text = "g/cc"

            Else
                If cbxDensityUnit.Enabled = True Then
                    lblSTDUnit.Text = cbxDensityUnit.Text
                    lblCALUnit.Text = cbxDensityUnit.Text
                    lblCAL1Unit.Text = cbxDensityUnit.Text
                    lblCAL2Unit.Text = cbxDensityUnit.Text
                Else
                    lblSTDUnit.Text = cbxPrimary.Text
                    lblCALUnit.Text = cbxPrimary.Text
                    lblCAL1Unit.Text = cbxPrimary.Text
                    lblCAL2Unit.Text = cbxPrimary.Text
                End If
            End If

        End If

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The branch is chosen by an exact text match on "Polynomial". ReadPoint never sets the wait
    ''' cursor, but on a failed read it resets the cursor to the default.
    ''' </summary>
    Private Sub ReadPoint()
        On Error Resume Next
        If cbxCALMethod.Text = "Polynomial" Then

            ' Seven reals are read in order: density, ratio and count for point 1, the same three
            ' for point 2, then the slope.
            If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                ' A nonzero point-1 density sets gCALPoint to 2, and 2 is appended to cbxCALPoint
                ' only if the list holds exactly one item.
                If CDbl(txtCALDensityP1.Text) <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 3 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 1 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 2
                    End If
                End If
                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                txtCountP1.Text = gRealValStruc.RealVal(2)
                txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                txtCountP2.Text = gRealValStruc.RealVal(5)
                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' Twenty reals are read as ten pairs: the value for point n is at RealVal(2n-2) and
            ' its ratio at RealVal(2n-1).
            If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) Then
                txtCALB1.Text = gRealValStruc.RealVal(0)
                ' For each of points 1 to 9, a nonzero value sets gCALPoint to n+1. n+1 is
                ' appended only if the list has exactly n items, so the list only grows while the
                ' points stay nonzero in a row. Example: the list starts with one item and B1, B2
                ' and B4 are nonzero but B3 is zero. Then 2 and 3 are added, B4 adds nothing since
                ' the count is 3, not 4, and gCALPoint ends at 5.
                If CDbl(txtCALB1.Text) <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 1 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If

                txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
                txtCALB2.Text = gRealValStruc.RealVal(2)
                If CDbl(txtCALB2.Text) <> 0 Then
                    gCALPoint = 3
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 2 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
                txtCALB3.Text = gRealValStruc.RealVal(4)
                If CDbl(txtCALB3.Text) <> 0 Then
                    gCALPoint = 4
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 3 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
                txtCALB4.Text = gRealValStruc.RealVal(6)
                If CDbl(txtCALB4.Text) <> 0 Then
                    gCALPoint = 5
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 4 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)
                txtCALB5.Text = gRealValStruc.RealVal(8)
                If CDbl(txtCALB5.Text) <> 0 Then
                    gCALPoint = 6
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 5 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
                txtCALB6.Text = gRealValStruc.RealVal(10)
                If CDbl(txtCALB6.Text) <> 0 Then
                    gCALPoint = 7
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 6 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)
                txtCALB7.Text = gRealValStruc.RealVal(12)
                If CDbl(txtCALB7.Text) <> 0 Then
                    gCALPoint = 8
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 7 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)
                txtCALB8.Text = gRealValStruc.RealVal(14)
                If CDbl(txtCALB8.Text) <> 0 Then
                    gCALPoint = 9
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 8 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)

                txtCALB9.Text = gRealValStruc.RealVal(16)
                If CDbl(txtCALB9.Text) <> 0 Then
                    gCALPoint = 10
                    If gCALPoint < 11 Then
                        'Checking cbxCALNPoint
                        If cbxCALPoint.Items.Count = 9 Then cbxCALPoint.Items.Add(gCALPoint)
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)

                ' Point 10 is displayed but never tested, so it does not change gCALPoint or the
                ' list.
                txtCALB10.Text = gRealValStruc.RealVal(18)
                txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' The unit labels are set with the same rules as in ReadCAL. Then come the standardization
    ''' type and cycle time, the last count, a date-order selector and the last timestamp, in that
    ''' order.
    ''' </summary>
    Private Sub ReadSTD()

        On Error Resume Next
        If gApplication(gApp - 1) = LEVEL Then
            System.Threading.Thread.Sleep(10)

            'Level unit position
            If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 255 Then
                    lblUnitM1.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                    lblCALUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                    lblSTDUnit.Text = gLevelUnit(cbxLevelUnit.Items.Count - 1)
                Else
                    lblUnitM1.Text = gLevelUnit(gIntValStruc.IntVal(0))
                    lblCALUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                    lblSTDUnit.Text = gLevelUnit(gIntValStruc.IntVal(0))
                End If
            Else
                Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

        Else
            If Variables.STD_CAL_InUSU = False Then

                lblSTDUnit.Text = "g/cc"
                lblCALUnit.Text = "g/cc"

            Else
                If cbxDensityUnit.Enabled = True Then
                    lblSTDUnit.Text = cbxDensityUnit.Text
                    lblCALUnit.Text = cbxDensityUnit.Text
                    lblCAL1Unit.Text = cbxDensityUnit.Text
                    lblCAL2Unit.Text = cbxDensityUnit.Text
                Else
                    lblSTDUnit.Text = cbxPrimary.Text
                    lblCALUnit.Text = cbxPrimary.Text
                    lblCAL1Unit.Text = cbxPrimary.Text
                    lblCAL2Unit.Text = cbxPrimary.Text
                End If
            End If
        End If

        'End Read density UNIT that changed in Set up - Out parameter - Unit 1
        Me.Cursor = Cursors.WaitCursor

        If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) Then
            cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeSTD.Text = gIntValStruc.IntVal(1)
        Else
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' A single real value fills the last standardization count.
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
            txtLastSTDCount.Text = gRealValStruc.RealVal(0)
        Else
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        Dim STDdate As Byte
        ' gApp is saved and set to 1 for this one read, and it is restored on both the success and
        ' the failure path. Any code that reads gApp during the call sees 1.
        gtempApp = gApp
        gApp = 1
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            STDdate = gIntValStruc.IntVal(0)
        Else
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(10)

        ' Six integers are read: three date fields followed by hour, minute and second, each
        ' padded by Format to two digits.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
            ' STDdate sets the date order: 0 shows fields 1/0/2, 1 shows 0/1/2 and 2 shows 2/1/0.
            ' For any other value no case matches, so the old text stays and the time is appended
            ' to it.
            Select Case STDdate

                Case 0
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")

                Case 1
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(0), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format$(gIntValStruc.IntVal(2), "00") & "/" & Format$(gIntValStruc.IntVal(1), "00") & "/" & Format$(gIntValStruc.IntVal(0), "00")
            End Select
            ' The time is added after two spaces. For example, 9, 5 and 0 become 09:05:00.
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format$(gIntValStruc.IntVal(3), "00") & ":" & Format$(gIntValStruc.IntVal(4), "00") & ":" & Format$(gIntValStruc.IntVal(5), "00")

        Else
            Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' On the inner calibration tabs, TabPage1 re-reads the calibration settings only, without
    ''' ReadPoint. Every other page refreshes through ReadPointAll.
    ''' </summary>
    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        If TabControl4.SelectedTab Is TabPage1 Then
            ReadCAL()
        Else
            ReadPointAll()
        End If
    End Sub
    ''' <summary>
    ''' Repeats the measurement refresh on demand with a single call, unlike the double call made
    ''' when the tab is selected.
    ''' </summary>
    Private Sub btnRefreshAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAction.Click
        RefreshOneA()
    End Sub
End Class
