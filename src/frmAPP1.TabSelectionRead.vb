' Loads device data into the form whenever a tab is chosen. It does this by issuing
' MDINGN.ModbusRead calls and copying the results out of the shared buffers gIntValStruc and
' gRealValStruc into controls. The main tab handler picks which readers run, and for calibration
' ReadCAL must run before ReadPoint because ReadPoint branches on the method text that ReadCAL
' selects. The readers beep, restore the default cursor and stop at the first failed read, so
' later fields keep their old values. The globals gRefresh, gCALRunning and gSTDRunning tie these
' reads to the timers, and gApp selects the application entry whose LEVEL setting changes which
' registers and units are used.
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every tab change, including the switch back to tpMeasurementData made below, which
    ''' re-enters this handler with gRefresh already False.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' A run-time error in any step below is skipped and the next statement still runs, so one
        ' failing control update does not stop the rest of the tab load.
        On Error Resume Next
        ' when change tab then it will be refresh one time
        gRefreshSTD = False
        chkSTD.Checked = False
        ' gRefresh is set below when a CAL or STD run is in progress. While it is set, leaving for
        ' any tab except measurement data stops auto refresh, clears gRefresh and forces the
        ' measurement tab; that assignment raises this event again, and the second pass loads the
        ' measurement data normally.
        If gRefresh Then
            If Not TabControl1.SelectedTab Is tpMeasurementData Then
                chkAutoT.Checked = False
                gRefresh = False
                TabControl1.SelectedTab = tpMeasurementData
                Exit Sub
            End If
        End If
        ' DoEvents lets pending window messages, such as the tab repaint, be handled before the
        ' 100 ms pause and the blocking reads that follow.
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(100)
        ' The alarm refresh and submit buttons are hidden on every tab change and are shown again
        ' only by the process alarm branch.
        btnRefreshArm.Visible = False
        btnSubmitArm.Visible = False
        ' when change tab on CAL and STD then it will be refresh every 1 seconds
        If TabControl1.SelectedTab Is tpGaugeCalibrate Then
            ' ReadCAL sets cbxCALMethod, which decides whether ReadPoint reads the polynomial
            ' block or the ten-point table, so this order must be kept.
            ReadVersion()
            ReadCAL()
            System.Threading.Thread.Sleep(100)
            ReadPoint()
            System.Threading.Thread.Sleep(100)
            ReadPointAll()
            ' When a calibration is already running, only abort, accept and reject stay usable.
            ' Timer1 takes over the periodic refresh, and gRefresh makes the next tab change fall
            ' back to measurement data.
            If gCALRunning = True Then
                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                Timer1.Enabled = True
                gRefresh = True
            End If
        ElseIf TabControl1.SelectedTab Is tpStandardization Then
            ReadVersion()
            ' ReadSTD refreshes the STD unit labels, type, cycle time, last count and last STD
            ' date before RefreshSTD1 runs.
            ReadSTD()
            System.Threading.Thread.Sleep(10)
            RefreshSTD1()
            If gSTDRunning = True Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                Timer2.Enabled = True
                gRefresh = True
            End If
            ' STD Auto Begin
            System.Threading.Thread.Sleep(10)
            Me.Cursor = Cursors.WaitCursor
            ' One unsigned long is read from 4041; this call passes 4 where the other reads pass
            ' 3. A value of 1 means STD was started by a digital input, so the manual start is
            ' locked, Timer2 begins polling and gSTDAutoStart records the auto start. Any other
            ' value leaves the buttons as set above.
            If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) Then
                If gUnsignLongValStruc.LongVal(0) = 1 Then
                    btnStartSTD.Enabled = False
                    lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                    Timer2.Enabled = True
                    gRefresh = True
                    gSTDAutoStart = True
                End If
            Else
                ' A failed read leaves the handler here and skips the cursor reset below, so the
                ' cursor is restored before exiting.
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            ' STD Auto End
        ElseIf TabControl1.SelectedTab Is tpAction Then
            RefreshOne()
            System.Threading.Thread.Sleep(10)
            RefreshAction()
            System.Threading.Thread.Sleep(10)
        ElseIf TabControl1.SelectedTab Is tpSetup Then
            ' gApp is 1-based, so gApplication(gApp - 1) is the selected application's entry; a
            ' LEVEL application uses its own setup reader.
            If gApplication(gApp - 1) = LEVEL Then
                ReadlevelSetup()
            Else
                ReadOnce()
            End If
        ElseIf TabControl1.SelectedTab Is tpTotal Then
            RefreshTotal()
        ElseIf TabControl1.SelectedTab Is tpMeasurementData Then
            ' RefreshOneA is called twice, 10 ms apart, on every entry to the measurement tab.
            RefreshOneA()
            System.Threading.Thread.Sleep(10)
            RefreshOneA()
        ElseIf TabControl1.SelectedTab Is tpProcessAlarm Then
            ' The alarm buttons hidden at the top are made visible only after ReadAlm has run.
            ReadAlm()
            System.Threading.Thread.Sleep(10)
            btnRefreshArm.Visible = True
            btnSubmitArm.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the calibration method, cycle time and units, and for LEVEL also rebuilds the point
    ''' list.
    ''' </summary>
    Private Sub ReadCAL()
        Dim a As Integer
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Two integers are read from 2201: index 0 is the calibration method and index 1 is the
        ' cycle time. An out-of-range method index makes SelectedIndex raise an error, which On
        ' Error Resume Next skips, so the previous selection stays.
        If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) Then
            cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeCAL.Text = CStr(gIntValStruc.IntVal(1))
            ' A LEVEL application always shows the first method, overriding the value just read.
            If gApplication(gApp - 1) = LEVEL Then
                cbxCALMethod.SelectedIndex = 0
            Else
                cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If gApplication(gApp - 1) = LEVEL Then
            ' Level Unit M1
            System.Threading.Thread.Sleep(10)
            ' Register 2067 holds the level unit code. Code 255 selects the last entry, found from
            ' the cbxLevelUnit item count, so with five items it maps to gLevelUnit(4); any other
            ' code indexes gLevelUnit directly. The same unit goes to the measurement, CAL and STD
            ' labels.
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
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            System.Threading.Thread.Sleep(10)
            ' gCALPoint is a shared global that ReadPoint also sets.
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' The list is rebuilt with gCALPoint + 1 entries numbered from 1; for gCALPoint = 2 it
            ' holds 1, 2 and 3.
            cbxCALPoint.Items.Clear()
            For a = 0 To gCALPoint
                cbxCALPoint.Items.Add(a + 1)
            Next
        Else

            ' Outside LEVEL no register is read. Units are fixed at g/cc unless STD_CAL_InUSU is
            ' set; then they follow cbxDensityUnit when it is enabled, and cbxPrimary otherwise.
            ' The g/cc case leaves lblCAL1Unit and lblCAL2Unit unchanged.
            If Not Variables.STD_CAL_InUSU Then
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
    ''' Fills the calibration point fields from one block read whose layout depends on
    ''' cbxCALMethod.Text, and extends cbxCALPoint as nonzero points are found. It does not set the
    ''' wait cursor itself.
    ''' </summary>
    Private Sub ReadPoint()
        On Error Resume Next
        If cbxCALMethod.Text = "Polynomial" Then
            ' Seven reals are read from 4281 in this order: P1 density, ratio and count, then P2
            ' density, ratio and count, then the density slope.
            If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
                txtCALDensityP1.Text = CStr(gRealValStruc.RealVal(0))
                ' The text is compared as a number, so "0" counts as no point. A nonzero P1 sets
                ' gCALPoint to 2 and adds 2 to the list only when the list holds exactly one
                ' entry, so repeated reads do not add it twice.
                If txtCALDensityP1.Text <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 3 Then
                        If cbxCALPoint.Items.Count = 1 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 2
                    End If
                End If

                txtCALSTDRatioP1.Text = CStr(gRealValStruc.RealVal(1))
                txtCountP1.Text = CStr(gRealValStruc.RealVal(2))
                txtCALDensityP2.Text = CStr(gRealValStruc.RealVal(3))
                txtCALSTDRatioP2.Text = CStr(gRealValStruc.RealVal(4))
                txtCountP2.Text = CStr(gRealValStruc.RealVal(5))
                txtDensitySlope.Text = CStr(gRealValStruc.RealVal(6))
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' Twenty reals are read from 4295 as ten pairs of point value and STD ratio, with B1
            ' at indexes 0 and 1 through B10 at indexes 18 and 19.
            If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) Then
                txtCALB1.Text = CStr(gRealValStruc.RealVal(0))
                ' The same pattern repeats for B1 to B9. A nonzero Bk sets gCALPoint to k + 1 and
                ' appends k + 1 only if the list then holds exactly k entries, so entries are
                ' added one at a time in order. For example, with one entry and B1 and B2 nonzero,
                ' 2 and then 3 are appended. If B1 is zero but B2 is not, the count check fails
                ' and nothing is appended, though gCALPoint still becomes 3.
                If txtCALB1.Text <> 0 Then
                    gCALPoint = 2
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 1 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB1.Text = CStr(gRealValStruc.RealVal(1))
                txtCALB2.Text = CStr(gRealValStruc.RealVal(2))
                If txtCALB2.Text <> 0 Then
                    gCALPoint = 3
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 2 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB2.Text = CStr(gRealValStruc.RealVal(3))
                txtCALB3.Text = CStr(gRealValStruc.RealVal(4))
                If txtCALB3.Text <> 0 Then
                    gCALPoint = 4
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 3 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If

                End If
                txtCALSTDRatioB3.Text = CStr(gRealValStruc.RealVal(5))
                txtCALB4.Text = CStr(gRealValStruc.RealVal(6))
                If txtCALB4.Text <> 0 Then
                    gCALPoint = 5
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 4 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB4.Text = CStr(gRealValStruc.RealVal(7))
                txtCALB5.Text = CStr(gRealValStruc.RealVal(8))
                If txtCALB5.Text <> 0 Then
                    gCALPoint = 6
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 5 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB5.Text = CStr(gRealValStruc.RealVal(9))
                txtCALB6.Text = CStr(gRealValStruc.RealVal(10))
                If txtCALB6.Text <> 0 Then
                    gCALPoint = 7
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 6 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB6.Text = CStr(gRealValStruc.RealVal(11))
                txtCALB7.Text = CStr(gRealValStruc.RealVal(12))
                If txtCALB7.Text <> 0 Then
                    gCALPoint = 8
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 7 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB7.Text = CStr(gRealValStruc.RealVal(13))
                txtCALB8.Text = CStr(gRealValStruc.RealVal(14))
                If txtCALB8.Text <> 0 Then
                    gCALPoint = 9
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 8 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB8.Text = CStr(gRealValStruc.RealVal(15))
                txtCALB9.Text = CStr(gRealValStruc.RealVal(16))
                If txtCALB9.Text <> 0 Then
                    gCALPoint = 10
                    If gCALPoint < 11 Then
                        If cbxCALPoint.Items.Count = 9 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 10
                    End If
                End If
                txtCALSTDRatioB9.Text = CStr(gRealValStruc.RealVal(17))
                ' B10 is displayed but not tested, so it never changes gCALPoint or the list.
                txtCALB10.Text = CStr(gRealValStruc.RealVal(18))
                txtCALSTDRatioB10.Text = CStr(gRealValStruc.RealVal(19))
            Else
                ' This is the method's last statement, so no Exit Sub follows the beep.
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the standardization units, type, cycle time, last count and last date and time.
    ''' </summary>
    Private Sub ReadSTD()
        On Error Resume Next

        ' This is the same unit logic as in ReadCAL, so opening the STD tab updates the units
        ' without a calibration read.
        If gApplication(gApp - 1) = LEVEL Then
            ' Refresh Level UNit M1
            ' Level Unit M1
            System.Threading.Thread.Sleep(10)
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
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
        Else
            If Not Variables.STD_CAL_InUSU Then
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
        Me.Cursor = Cursors.WaitCursor
        ' Two integers are read from 2171: the STD type index and the cycle time.
        If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) Then
            cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeSTD.Text = CStr(gIntValStruc.IntVal(1))
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' One real is read from 4457 and shown as the last STD count.
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
            txtLastSTDCount.Text = CStr(gRealValStruc.RealVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' The date format at 209 is read with gApp set to 1. gApp is restored on both the success
        ' and the failure path, so later LEVEL checks still see the selected application.
        gtempApp = gApp
        gApp = 1
        Dim DateFormat As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            DateFormat = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' Six integers are read from 2177: three date fields followed by hour, minute and second.
        ' DateFormat picks the date order: 0 shows field 1/field 0/field 2, 1 shows 0/1/2 and 2
        ' shows 2/1/0. For example, fields 5, 12, 24, 9, 3, 7 give "05/12/24  09:03:07" with
        ' format 1 and "12/05/24  09:03:07" with format 0.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
            Select Case DateFormat
                Case 0
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(2), "00")
                Case 2  ' YYMMDD
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00")
            End Select

            ' The time is appended after two spaces, with each part padded to two digits.
            txtLastSTDDT.Text = txtLastSTDDT.Text + "  " + Format(gIntValStruc.IntVal(3), "00") + ":" + Format(gIntValStruc.IntVal(4), "00") + ":" + Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The first inner tab reloads the calibration settings; any other inner tab reloads all points
    ''' through ReadPointAll.
    ''' </summary>
    Private Sub TabControl4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        If TabControl4.SelectedTab Is TabPage1 Then
            ReadCAL()
        Else
            ReadPointAll()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes with RefreshOneA only, not the RefreshOne and RefreshAction pair used when the
    ''' action tab is opened.
    ''' </summary>
    Private Sub btnRefreshAction_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshAction.Click
        RefreshOneA()
    End Sub

End Class
