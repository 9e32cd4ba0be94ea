' This code fills the controls of a tab page with values read from the device through
' MDINGN.ModbusRead whenever the operator switches tabs. TabControl1_SelectedIndexChanged works
' out which page is now shown and calls that page's readers, such as ReadCAL, ReadPoint and
' ReadSTD. Each successful read leaves its values in a shared buffer (gIntValStruc, gRealValStruc
' or gUnsignLongValStruc), and the code copies them out straight away, before the next read
' replaces them. A failed read beeps, restores the default cursor and usually ends the method. The
' flags gRefresh, gCALRunning and gSTDRunning link this code to the timers, and ReadPoint needs
' ReadCAL to have set cbxCALMethod first.
Imports System.Threading
Partial Class frmAPP3
    Inherits System.Windows.Forms.Form

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' On Error Resume Next means any runtime error, such as an out-of-range SelectedIndex or a
        ' failed text conversion, is skipped and the next statement runs.
        On Error Resume Next
        gRefreshSTD = False
        chkSTD.Checked = False
        ' While gRefresh is set, the operator cannot leave Measurement Data. Auto refresh and
        ' gRefresh are cleared and that tab is reselected, which raises this handler again; since
        ' gRefresh is now False, the second call runs the Measurement Data branch.
        If gRefresh Then
            If TabControl1.SelectedTab IsNot tpMeasurementData Then
                chkAutoT.Checked = False
                gRefresh = False
                TabControl1.SelectedTab = tpMeasurementData
                Exit Sub
            End If
        End If
        ' DoEvents lets the newly selected page paint before the blocking reads and sleeps below.
        System.Windows.Forms.Application.DoEvents()
        Thread.Sleep(100)
        ' The alarm buttons are hidden by default, and only the Process Alarm branch shows them
        ' again.
        btnRefreshArm.Visible = False
        btnSubmitArm.Visible = False
        If TabControl1.SelectedTab Is tpGaugeCalibrate Then         'Gauge Calibration tab
            ' The order matters here, because ReadCAL sets cbxCALMethod and ReadPoint tests its
            ' text to choose which register block to read.
            ReadCAL()
            Thread.Sleep(100)
            ReadPoint()
            Thread.Sleep(100)
            ReadPointAll()
            ' If a calibration is already running, the buttons are put back in their running state
            ' and Timer1 restarts. Setting gRefresh also locks tab switching through the check at
            ' the top.
            If gCALRunning Then
                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                Timer1.Enabled = True
                gRefresh = True
            End If
        ElseIf TabControl1.SelectedTab Is tpStandardization Then    'Standardization tab
            ReadSTD()
            Thread.Sleep(10)
            RefreshSTD1()
            ' This does the same for a standardization that is already running, using Timer2.
            If gSTDRunning Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                Timer2.Enabled = True
                gRefresh = True
            End If
            Thread.Sleep(10)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Address 4041 is read as one unsigned long into gUnsignLongValStruc. A value of 1
            ' switches the tab into digital-input start mode: the manual Start button is disabled
            ' and the timer is started.
            If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) = True Then
                If gUnsignLongValStruc.LongVal(0) = 1 Then              'DI=high if LK* is digital input
                    btnStartSTD.Enabled = False
                    lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                    Timer2.Enabled = True
                    gRefresh = True
                    gSTDAutoStart = True
                End If
                ' The wait cursor set above is restored on both outcomes of the read.
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        ElseIf TabControl1.SelectedTab Is tpAction Then             'Action tab
            RefreshOne()
            Thread.Sleep(10)
            RefreshAction()
            Thread.Sleep(10)
        ElseIf TabControl1.SelectedTab Is tpSetup Then              'Setup tab
            ' gApplication is indexed with gApp - 1, so gApp counts from 1. LEVEL applications use
            ' their own setup reader.
            If gApplication(gApp - 1) = LEVEL Then
                ReadlevelSetup()
            Else
                ReadOnce()
            End If
        ElseIf TabControl1.SelectedTab Is tpTotal Then              'Total tab
            RefreshTotal()
        ElseIf TabControl1.SelectedTab Is tpMeasurementData Then    'Measurement Data tab
            RefreshOneA()
            Thread.Sleep(10)
            RefreshOneA()
        ElseIf TabControl1.SelectedTab Is tpProcessAlarm Then       'Process Alarm tab
            ' Only this branch leaves the alarm Refresh and Submit buttons visible.
            ReadAlm()
            Thread.Sleep(10)
            btnRefreshArm.Visible = True
            btnSubmitArm.Visible = True
        End If
    End Sub

    'Gauge Calibration Tab
    Private Sub ReadCAL()
        ' The method reads the calibration method and cycle time (two integers at 2201). For LEVEL
        ' it also reads the unit code (2067) and the point count (2209) and rebuilds cbxCALPoint.
        ' Other applications take their unit labels from the form's own controls instead.
        On Error Resume Next
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) = True Then
            cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeCAL.Text = gIntValStruc.IntVal(1)
            ' For LEVEL the method index is forced to 0 whatever the device returned, which
            ' overrides the assignment two lines above.
            If gApplication(gApp - 1) = LEVEL Then
                cbxCALMethod.SelectedIndex = 0
            Else
                cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If gApplication(gApp - 1) = LEVEL Then
            Thread.Sleep(10)
            If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) = True Then
                ' A unit code of 255 selects the last unit, at index cbxLevelUnit.Items.Count - 1.
                ' Any other code is used directly as the gLevelUnit index, so a code of 2 gives
                ' gLevelUnit(2).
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
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            'Read total point number
            Thread.Sleep(10)
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) = True Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' The loop runs from 0 to gCALPoint inclusive, so it adds gCALPoint + 1 entries
            ' numbered from 1. For example, gCALPoint = 3 gives 1, 2, 3 and 4, and a negative
            ' count leaves the list empty.
            cbxCALPoint.Items.Clear()
            For J As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(J + 1)
            Next
        Else
            ' When STD_CAL_InUSU is False, both labels show fixed "g/cc". Otherwise all four
            ' labels copy cbxDensityUnit while it is enabled, or cbxPrimary when it is not.
            ' lblCAL1Unit and lblCAL2Unit change only in that second case.
            If Variables.STD_CAL_InUSU = False Then
                lblSTDUnit.Text = "g/cc"
                lblCALUnit.Text = "g/cc"
            Else
                If cbxDensityUnit.Enabled Then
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
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub ReadPoint()
        ' The calibration method text chooses the block. Polynomial reads seven reals from 4281;
        ' any other method reads twenty reals from 4295 as ten pairs of point value and STD ratio,
        ' at RealVal(2k) and RealVal(2k+1). No wait cursor is set in this method.
        On Error Resume Next
        If cbxCALMethod.Text = "Polynomial" Then
            If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) = True Then
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                ' A nonzero first density marks point 2 as in use. Entry 2 is added only while
                ' cbxCALPoint holds exactly one item, so calling this again does not add a
                ' duplicate. The inner limit test always passes, because gCALPoint has just been
                ' set to 2.
                If CType(txtCALDensityP1.Text, Double) <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 3 Then
                        If cbxCALPoint.Items.Count = 1 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 2
                    End If
                End If
                ' In the polynomial block, RealVal(1..2) are the P1 ratio and count, RealVal(3..5)
                ' are the P2 density, ratio and count, and RealVal(6) is the slope.
                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                txtCountP1.Text = gRealValStruc.RealVal(2)
                txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                txtCountP2.Text = gRealValStruc.RealVal(5)
                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        Else
            If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) = True Then
                txtCALB1.Text = gRealValStruc.RealVal(0)

                ' Each nonzero Bn sets gCALPoint to n + 1 and adds entry n + 1 only when the list
                ' currently has exactly n items, so entries grow one at a time and in order. For
                ' example, with list [1]: B1 nonzero adds 2, B2 zero adds nothing, and B3 nonzero
                ' then finds 2 items rather than 3, so it adds nothing but still sets gCALPoint to
                ' 4.
                If CType(txtCALB1.Text, Double) <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 1 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)

                txtCALB2.Text = gRealValStruc.RealVal(2)
                ' This is the same rule for the third point: B2 nonzero needs exactly two entries
                ' before it adds entry 3.
                If CType(txtCALB2.Text, Double) <> 0 Then
                    gCALPoint = 3
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 2 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)

                txtCALB3.Text = gRealValStruc.RealVal(4)
                If CType(txtCALB3.Text, Double) <> 0 Then
                    gCALPoint = 4
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 3 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)

                txtCALB4.Text = gRealValStruc.RealVal(6)
                If CType(txtCALB4.Text, Double) <> 0 Then
                    gCALPoint = 5
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 4 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)

                txtCALB5.Text = gRealValStruc.RealVal(8)
                If CType(txtCALB5.Text, Double) <> 0 Then
                    gCALPoint = 6
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 5 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)

                txtCALB6.Text = gRealValStruc.RealVal(10)
                If CType(txtCALB6.Text, Double) <> 0 Then
                    gCALPoint = 7
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 6 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)

                txtCALB7.Text = gRealValStruc.RealVal(12)
                If CType(txtCALB7.Text, Double) <> 0 Then
                    gCALPoint = 8
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 7 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)

                txtCALB8.Text = gRealValStruc.RealVal(14)
                If CType(txtCALB8.Text, Double) <> 0 Then
                    gCALPoint = 9
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 8 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)

                txtCALB9.Text = gRealValStruc.RealVal(16)
                If CType(txtCALB9.Text, Double) <> 0 Then
                    ' B9 is the last value checked and gives the maximum gCALPoint of 10, so the
                    ' inner limit test holds for every point.
                    gCALPoint = 10
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 9 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)

                ' B10 has no zero check, so it never adds an entry or changes gCALPoint.
                txtCALB10.Text = gRealValStruc.RealVal(18)
                txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
    End Sub

    'Standardization tab
    Private Sub ReadSTD()
        ' The unit labels are set by the same rules as in ReadCAL. The method then reads the STD
        ' type and cycle time (2171), the last STD count (4457), the date format (209) and the
        ' six-part timestamp (2177), and any failed read beeps and leaves.
        On Error Resume Next
        If gApplication(gApp - 1) = LEVEL Then
            Thread.Sleep(10)
            If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) = True Then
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
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
        Else
            If Variables.STD_CAL_InUSU = False Then
                lblSTDUnit.Text = "g/cc"
                lblCALUnit.Text = "g/cc"
            Else
                If cbxDensityUnit.Enabled Then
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

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) = True Then
            cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeSTD.Text = gIntValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        ' The last count is read as a real into gRealValStruc, which is separate from the integer
        ' buffer used by the reads on either side of it.
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) = True Then
            txtLastSTDCount.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' The date format read at 209 is made with gApp set to 1. The saved value is put back on
        ' both the failure path and the success path, so later gApplication(gApp - 1) lookups see
        ' the caller's application.
        gtempApp = gApp
        gApp = 1
        ' dateFormat is a Byte, so the integer read is narrowed when it is assigned.
        Dim dateFormat As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then
            dateFormat = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp
        System.Windows.Forms.Application.DoEvents()
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then
            'Day/Min/Year
            Select Case dateFormat
                ' The timestamp buffer holds day, month and year at IntVal(0..2), then hour,
                ' minute and second at IntVal(3..5). With values 5, 3, 24, 14, 7, 9 and format 0,
                ' the date part is "03/05/24".
                Case 0      'M.D.Y
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1      'D.M.Y
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2      'Y.M.D
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
            End Select
            ' The time is appended after two spaces, so the full example reads "03/05/24
            ' 14:07:09".
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        ' TabPage1 rereads the method and the point list through ReadCAL, and any other page reads
        ' the full point set through ReadPointAll.
        If TabControl4.SelectedTab Is TabPage1 Then
            ReadCAL()
        Else
            ReadPointAll()
        End If
    End Sub

    Private Sub btnRefreshAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAction.Click
        ' The Refresh button makes one RefreshOneA pass, while selecting the Measurement Data tab
        ' runs it twice.
        RefreshOneA()
    End Sub
End Class
