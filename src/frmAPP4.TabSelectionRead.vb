' Fills the calibration, standardization, action, setup, totalizer, measurement and alarm tabs of
' frmAPP4 with values read from the instrument when the user changes tabs. Each reader calls
' MDINGN.ModbusRead with a start register, a count, a function code, a data type and gSwapByte,
' then takes the values from the shared structures gIntValStruc, gRealValStruc or
' gUnsignLongValStruc, so each result must be used before the next read replaces it. A failed read
' beeps, restores the default cursor and leaves the routine, so later fields keep their old text.
' The shared flags gRefresh, gCALRunning and gSTDRunning decide whether a running calibration or
' standardization keeps its timer and buttons active.
Imports System.Media
Imports System.Math
Imports System.IO.Ports
Imports System.DateTime
Imports System.Threading.Thread

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' On Error Resume Next makes any runtime error, such as a bad conversion or an index out
        ' of range, fall through to the next statement, so the rest of the tab refresh still runs.
        On Error Resume Next
        gRefreshSTD = False
        chkSTD.Checked = False
        ' While gRefresh is set, the only tab allowed is the measurement tab. Setting SelectedTab
        ' back to it raises this event again, and that second call runs with gRefresh now False
        ' and refreshes the measurement data.
        If gRefresh Then
            If TabControl1.SelectedTab IsNot tpMeasurementData Then
                chkAutoT.Checked = False
                gRefresh = False
                TabControl1.SelectedTab = tpMeasurementData
                Exit Sub
            End If
        End If
        ' Lets pending UI messages run before the short pause and the serial reads that follow.
        Application.DoEvents()
        Sleep(100)
        btnRefreshArm.Visible = False
        btnSubmitArm.Visible = False
        ' Calibration tab: the method and unit are read first because ReadPoint chooses its
        ' register block from cbxCALMethod.Text, and ReadPoint only appends to the point list that
        ' ReadCAL has just rebuilt.
        If TabControl1.SelectedTab Is tpGaugeCalibrate Then
            ReadCAL()
            Sleep(100)
            ReadPoint()
            Sleep(100)
            ReadPointAll()
            ' If a calibration is already running, the handler restores its button states and
            ' restarts Timer1 so the display keeps updating.
            If gCALRunning Then
                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                Timer1.Enabled = True
                gRefresh = True
            End If
        ElseIf TabControl1.SelectedTab Is tpStandardization Then
            ReadSTD()
            Sleep(10)
            RefreshSTD1()
            If gSTDRunning Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                Timer2.Enabled = True
                gRefresh = True
            End If
            Sleep(10)
            Cursor = Cursors.WaitCursor
            'Read STD Type Auto Input Start
            If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) Then
                If gUnsignLongValStruc.LongVal(0) = 1 Then
                    btnStartSTD.Enabled = False
                    lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                    Timer2.Enabled = True
                    gRefresh = True
                    gSTDAutoStart = True
                End If
                Cursor = Cursors.Default
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf TabControl1.SelectedTab Is tpAction Then
            RefreshOne()
            Sleep(10)
            RefreshAction()
            Sleep(10)
        ElseIf TabControl1.SelectedTab Is tpSetup Then
            ' gApp is one-based, so gApplication(gApp - 1) is the application type currently
            ' selected. The level application has its own setup reader.
            If gApplication(gApp - 1) = LEVEL Then
                ReadlevelSetup()
            Else
                ReadOnce()
            End If
        ElseIf TabControl1.SelectedTab Is tpTotal Then
            RefreshTotal()
        ElseIf TabControl1.SelectedTab Is tpMeasurementData Then
            RefreshOneA()
            Sleep(10)
            RefreshOneA()
        ElseIf TabControl1.SelectedTab Is tpProcessAlarm Then
            ReadAlm()
            Sleep(10)
            btnRefreshArm.Visible = True
            btnSubmitArm.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the calibration method and cycle time, then sets the unit labels. For the level
    ''' application it also rebuilds the list of calibration point numbers.
    ''' </summary>
    Private Sub ReadCAL()
        On Error Resume Next
        Cursor = Cursors.WaitCursor

        'Read CAL Method and Cycle Time
        If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) Then
            cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeCAL.Text = CStr(gIntValStruc.IntVal(1))
            If gApplication(gApp - 1) = LEVEL Then
                cbxCALMethod.SelectedIndex = 0
            Else
                cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        'Read CAL Unit Level
        If gApplication(gApp - 1) = LEVEL Then
            Sleep(10)
            If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                ' A unit code of 255 selects the last entry of gLevelUnit, taken from the item
                ' count of cbxLevelUnit. Any other value is used directly as the index.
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
                Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)
            Sleep(10)
            ' Read Calibration Points
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                gCALPoint = CByte(gIntValStruc.IntVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            cbxCALPoint.Items.Clear()
            ' The loop runs from 0 to gCALPoint inclusive, so it adds gCALPoint + 1 entries
            ' numbered from 1. For example, gCALPoint = 3 gives the items 1, 2, 3 and 4. ReadPoint
            ' later appends to this list by its count.
            For i As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(i + 1)
            Next
        Else
            'Read STD Density current Unit
            If Not Variables.STD_CAL_InUSU Then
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

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reads the stored calibration points into the text boxes. The register block depends on the
    ''' method text: polynomial reads 7 reals starting at 4281, and any other method reads 20 reals
    ''' starting at 4295, as density and ratio pairs. It relies on cbxCALPoint already being filled
    ''' by ReadCAL.
    ''' </summary>
    Private Sub ReadPoint()
        On Error Resume Next
        ' Read CAL DENSITY CAL, STD RATIO, COUNT
        If cbxCALMethod.Text = "Polynomial" Then
            If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
                txtCALDensityP1.Text = CStr(gRealValStruc.RealVal(0))
                ' The converted text of the first point is tested, not the raw value. A nonzero
                ' first point sets gCALPoint to 2 and appends 2 only when the list holds exactly
                ' one item.
                If CDbl(txtCALDensityP1.Text) <> 0 Then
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
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) Then
                txtCALB1.Text = CStr(gRealValStruc.RealVal(0))
                ' Each nonzero Bn value sets gCALPoint to n + 1 and appends n + 1 only when the
                ' list count equals n, so entries are added only in unbroken order. Example: the
                ' list starts with 1 item, B1 and B2 are nonzero, B3 is zero and B4 is nonzero.
                ' Then 2 and 3 are added, B3 adds nothing, and B4 sets gCALPoint to 5 but adds
                ' nothing because the count is 3.
                If CDbl(txtCALB1.Text) <> 0 Then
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
                If CDbl(txtCALB2.Text) <> 0 Then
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
                If CDbl(txtCALB3.Text) <> 0 Then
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
                If CDbl(txtCALB4.Text) <> 0 Then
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
                If (CDbl(txtCALB5.Text)) <> 0 Then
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
                If CDbl(txtCALB6.Text) <> 0 Then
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
                If CDbl(txtCALB7.Text) <> 0 Then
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
                If CDbl(txtCALB8.Text) <> 0 Then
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
                If CDbl(txtCALB9.Text) <> 0 Then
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
                ' B10 and its ratio are only shown; no nonzero check follows, so gCALPoint reaches
                ' at most 10 in this branch.
                txtCALB10.Text = CStr(gRealValStruc.RealVal(18))
                txtCALSTDRatioB10.Text = CStr(gRealValStruc.RealVal(19))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the standardization unit, type and cycle time, the last count, and the last date and
    ''' time. The date order is chosen by a format code read with gApp set to 1.
    ''' </summary>
    Private Sub ReadSTD()
        On Error Resume Next
        ' Read STD Density current Unit
        If gApplication(gApp - 1) = LEVEL Then
            Sleep(10)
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
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
        Else
            If Not Variables.STD_CAL_InUSU Then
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

        Cursor = Cursors.WaitCursor

        ' Read STD master & Start up Type
        If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) Then
            cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
            txtCycleTimeSTD.Text = CStr(gIntValStruc.IntVal(1))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Sleep(10)
        'Last STD Count
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
            txtLastSTDCount.Text = CStr(gRealValStruc.RealVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Sleep(10)

        ' gApp is set to 1 only for the date-format read and restored on both the success and
        ' failure paths. This keeps gApplication(gApp - 1) pointing at the selected application
        ' for all later code.
        gtempApp = gApp
        gApp = 1
        Dim DateFormat As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            DateFormat = CByte(gIntValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        Application.DoEvents()
        Sleep(10)
        ' Reads six integers. Indexes 0 to 2 are the date fields, and indexes 3 to 5 are shown as
        ' hours, minutes and seconds. Every field is padded to two digits by the "00" format.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
            ' The format code only reorders the date fields. Format 0 shows 1/0/2, format 1 shows
            ' 0/1/2 and format 2 shows 2/1/0. For example, with values 5, 3, 24, 14, 7, 9 and
            ' format 1, the result is 05/03/24  14:07:09. A code outside 0 to 2 matches no case,
            ' and the time is appended to the text the box already holds.
            Select Case DateFormat
                Case 0
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" _
                    & Format(gIntValStruc.IntVal(0), "00") & "/" _
                    & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" _
                    & Format(gIntValStruc.IntVal(1), "00") & "/" _
                    & Format(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" _
                    & Format(gIntValStruc.IntVal(1), "00") & "/" _
                    & Format(gIntValStruc.IntVal(0), "00")
            End Select
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" _
                                & Format(gIntValStruc.IntVal(4), "00") & ":" _
                                & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' On the inner calibration tabs, TabPage1 reloads the method and unit, and any other page
    ''' reloads all stored points through ReadPointAll.
    ''' </summary>
    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        If TabControl4.SelectedTab Is TabPage1 Then
            ReadCAL()
        Else
            ReadPointAll()
        End If
    End Sub

    ''' <summary>
    ''' The refresh button calls the same reader used when the measurement tab is selected.
    ''' </summary>
    Private Sub btnRefreshAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAction.Click
        RefreshOneA()
    End Sub
End Class
