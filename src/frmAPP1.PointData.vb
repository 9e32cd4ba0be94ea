' Reads calibration and totalizer settings from a device over Modbus into this form's controls,
' and writes the totalizer settings back. Every request goes through MDINGN.ModbusRead or
' MDINGN.ModbusWrite, and values pass through the shared gIntValStruc and gRealValStruc buffers.
' Each block must therefore be copied into or out of those buffers right beside its call, before
' the next request reuses them. ReadPointAll fills either the polynomial fields or the multipoint
' fields, depending on cbxCALMethod. RefreshTotal loads the totalizer block and enables
' btnSubmitTotal, and btnSubmitTotal_Click sends that block back in three writes followed by
' WriteFlash. A failed request beeps, restores the default cursor and abandons the rest of its
' method, so fields already filled keep their new values.
Imports System.Threading
Imports System.Math

Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

#Region "APPLICATION 1"
    ''' <summary>
    ''' Two separate read sequences are chosen by the calibration method text: "Polynomial" loads
    ''' two points and a slope, and anything else loads up to ten points plus, for LEVEL
    ''' applications, span data.
    ''' </summary>
    Private Sub ReadPointAll()
        ' A statement that throws is skipped and execution continues, so only a False result from
        ' ModbusRead ends the method early. The second argument of each read matches the number of
        ' buffer entries used afterwards: a read of 7 is followed by RealVal(0) to RealVal(6).
        On Error Resume Next

        'Application 1
        If cbxCALMethod.Text = "Polynomial" Then

            ' The CAL fields first get copies of the main fields. They are overwritten below only
            ' when the reads at 4457 and 2177 succeed, so after a failure they keep these copies.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text
            txtLastSTDCountCAL.Text = txtLastSTDCount.Text
            ' In Modbus, function code 3 reads holding registers. The seven reals fill point 1 and
            ' point 2 in the order density, ratio, count, then the slope.
            If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                txtCountP1.Text = gRealValStruc.RealVal(2)
                txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                txtCountP2.Text = gRealValStruc.RealVal(5)
                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If
            Thread.Sleep(10)
            If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If
            Thread.Sleep(10)

            ' The date-format read runs with gApp forced to 1. The earlier value is kept in
            ' gtempApp and put back on both the success path and the failure path, so gApp is
            ' unchanged when the method continues or returns.
            gtempApp = gApp
            gApp = 1
            Dim DateFormat As Byte
            ' DateFormat is a Byte; a value other than 0, 1 or 2 matches no Case below.
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
                DateFormat = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = gtempApp
                Return
            End If
            gApp = gtempApp
            ' Lets the form process pending messages between the two date reads.
            Application.DoEvents()
            Thread.Sleep(10)
            ' The six integers are used as three date parts followed by three time parts. With
            ' IntVal = 5, 6, 7, 8, 9, 10, format 0 gives 06/05/07, format 1 gives 05/06/07 and
            ' format 2 gives 07/06/05, and the time part is 08:09:10.
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
                ' If no Case matches, txtLastSTDDT keeps its earlier text, and the next statement
                ' still appends the newly read time to it.
                Select Case DateFormat
                    Case 0  'mm/dd/yy
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1  'dd/mm/yy
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2  'yy/mm/dd
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select
                txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If
        Else
            ' All ten point panels are disabled before any read. If a later read fails and the
            ' method returns, every panel stays disabled.
            Thread.Sleep(10)

            'disable all buttons S1-S10
            panB1.Enabled = False
            panB2.Enabled = False
            panB3.Enabled = False
            panB4.Enabled = False
            panB5.Enabled = False
            panB6.Enabled = False
            panB7.Enabled = False
            panB8.Enabled = False
            panB9.Enabled = False
            panB10.Enabled = False
            'enable panel S1-S10 according to point
            If gApplication(gApp - 1) = LEVEL Then
                panSpan.Visible = True
                Thread.Sleep(10)
                If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                    gCALPoint = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                    ' A unit code of 255 selects the last level unit, at index
                    ' cbxLevelUnit.Items.Count - 1, and any other code indexes gLevelUnit
                    ' directly. With five items in the combo, 255 shows gLevelUnit(4).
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
                    Return
                End If
                Thread.Sleep(10)
                ' Only the first real at 4281 is used here, whereas the polynomial branch reads
                ' seven values from the same address.
                If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) Then
                    txtMinSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) Then
                    txtMaxSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
            Else
                panSpan.Visible = False
                lblUnitM1.Text = "g/cc"


            End If


            ' gCALPoint is read again here for every application, including LEVEL where it was
            ' just read, so the enabling below always uses this latest value.
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If
            ' Panels 1 through gCALPoint are enabled, so a value of 3 enables panB1 to panB3. A
            ' value of 0 or above 10 matches no Case and leaves all ten panels disabled.
            Select Case gCALPoint
                Case 1
                    panB1.Enabled = True
                Case 2
                    panB1.Enabled = True
                    panB2.Enabled = True
                Case 3
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                Case 4
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                Case 5
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                Case 6
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                Case 7
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                Case 8
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                Case 9
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                    panB9.Enabled = True
                Case 10
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                    panB9.Enabled = True
                    panB10.Enabled = True

            End Select


            Thread.Sleep(10)
            ' The 20 reals alternate between value and STD ratio for each point: point n uses
            ' RealVal(2n - 2) and RealVal(2n - 1), so point 4 takes entries 6 and 7. All ten
            ' points are filled even when fewer panels are enabled.
            If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) Then
                txtCALB1.Text = gRealValStruc.RealVal(0)
                txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
                txtCALB2.Text = gRealValStruc.RealVal(2)
                txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
                txtCALB3.Text = gRealValStruc.RealVal(4)
                txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
                txtCALB4.Text = gRealValStruc.RealVal(6)
                txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)
                txtCALB5.Text = gRealValStruc.RealVal(8)
                txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
                txtCALB6.Text = gRealValStruc.RealVal(10)
                txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)
                txtCALB7.Text = gRealValStruc.RealVal(12)
                txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)
                txtCALB8.Text = gRealValStruc.RealVal(14)
                txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)
                txtCALB9.Text = gRealValStruc.RealVal(16)
                txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)
                txtCALB10.Text = gRealValStruc.RealVal(18)
                txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If
            Thread.Sleep(10)
            ' One count per point, in point order, so RealVal(n - 1) belongs to point n.
            If MDINGN.ModbusRead(4471, 10, 3, gRealtype, gSwapByte) Then
                txtCountB1.Text = gRealValStruc.RealVal(0)
                txtCountB2.Text = gRealValStruc.RealVal(1)
                txtCountB3.Text = gRealValStruc.RealVal(2)
                txtCountB4.Text = gRealValStruc.RealVal(3)
                txtCountB5.Text = gRealValStruc.RealVal(4)
                txtCountB6.Text = gRealValStruc.RealVal(5)
                txtCountB7.Text = gRealValStruc.RealVal(6)
                txtCountB8.Text = gRealValStruc.RealVal(7)
                txtCountB9.Text = gRealValStruc.RealVal(8)
                txtCountB10.Text = gRealValStruc.RealVal(9)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Return
            End If


        End If




    End Sub
    ''' <summary>
    ''' ReadPointAll never sets the wait cursor itself; it only resets the cursor to default on a
    ''' failed read.
    ''' </summary>
    Private Sub btnRefreshB1_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshB1.Click
        ReadPointAll()
    End Sub
    Private Sub btnRefreshTotal_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshTotal.Click
        RefreshTotal()
    End Sub
    ''' <summary>
    ''' Loads the totalizer settings in three reads. btnSubmitTotal is enabled only after all three
    ''' report success, so a submit always follows a complete refresh.
    ''' </summary>
    Private Sub RefreshTotal()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' The 13 integers are combo indexes. Offsets 0 to 7 are the source and output pairs for
        ' totals 1 to 4, offset 8 is cbxAllTotals, and offsets 9 to 12 are cbxTotal1 to cbxTotal4.
        ' An index outside a combo's item range makes the assignment throw; that statement is
        ' skipped and the combo keeps its earlier selection.
        If MDINGN.ModbusRead(2221, 13, 3, gInttype, gSwapByte) Then
            cbxTotalSource1.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTotalOutput1.SelectedIndex = gIntValStruc.IntVal(1)
            cbxTotalSource2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxTotalOutput2.SelectedIndex = gIntValStruc.IntVal(3)
            cbxTotalSource3.SelectedIndex = gIntValStruc.IntVal(4)
            cbxTotalOutput3.SelectedIndex = gIntValStruc.IntVal(5)
            cbxTotalSource4.SelectedIndex = gIntValStruc.IntVal(6)
            cbxTotalOutput4.SelectedIndex = gIntValStruc.IntVal(7)
            cbxAllTotals.SelectedIndex = gIntValStruc.IntVal(8)
            cbxTotal1.SelectedIndex = gIntValStruc.IntVal(9)
            cbxTotal2.SelectedIndex = gIntValStruc.IntVal(10)
            cbxTotal3.SelectedIndex = gIntValStruc.IntVal(11)
            cbxTotal4.SelectedIndex = gIntValStruc.IntVal(12)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If
        Thread.Sleep(10)
        ' Function code 4 reads input registers rather than holding registers. Each total is shown
        ' with one decimal, so 1234.56 becomes 1234.6.
        If MDINGN.ModbusRead(4091, 4, 4, gRealtype, gSwapByte) Then
            txtTotalValue1.Text = Format(gRealValStruc.RealVal(0), "0.0")
            txtTotalValue2.Text = Format(gRealValStruc.RealVal(1), "0.0")
            txtTotalValue3.Text = Format(gRealValStruc.RealVal(2), "0.0")
            txtTotalValue4.Text = Format(gRealValStruc.RealVal(3), "0.0")
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If
        Thread.Sleep(10)
        ' This is the same eight-real block that btnSubmitTotal_Click writes back to 4341: four
        ' threshold limits, then four units per pulse.
        If MDINGN.ModbusRead(4341, 8, 3, gRealtype, gSwapByte) Then
            txtThresholdLimit1.Text = gRealValStruc.RealVal(0)
            txtThresholdLimit2.Text = gRealValStruc.RealVal(1)
            txtThresholdLimit3.Text = gRealValStruc.RealVal(2)
            txtThresholdLimit4.Text = gRealValStruc.RealVal(3)
            txtUnitPPulse1.Text = gRealValStruc.RealVal(4)
            txtUnitPPulse2.Text = gRealValStruc.RealVal(5)
            txtUnitPPulse3.Text = gRealValStruc.RealVal(6)
            txtUnitPPulse4.Text = gRealValStruc.RealVal(7)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If
        ' The unit text follows the source index just loaded from the device: 0 shows N/A, and 1
        ' to 4 take the first entry of gM1Unit1 to gM4Unit1. Any other index leaves txtEU1
        ' unchanged. The next three blocks do the same for totals 2 to 4.
        Select Case cbxTotalSource1.SelectedIndex
            Case 0
                txtEU1.Text = "N/A"
            Case 1
                txtEU1.Text = gM1Unit1(0)
            Case 2
                txtEU1.Text = gM2Unit1(0)
            Case 3
                txtEU1.Text = gM3Unit1(0)
            Case 4
                txtEU1.Text = gM4Unit1(0)
        End Select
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

        ' Reached only when all three reads succeed, which is the only path that enables
        ' submitting.
        Me.Cursor = Cursors.Default
        btnSubmitTotal.Enabled = True
    End Sub
    ''' <summary>
    ''' Sends the totalizer settings back in three writes using function code 16, which writes
    ''' multiple registers, then calls WriteFlash. A failure returns at once, so earlier writes may
    ''' already be applied on the device while WriteFlash never runs.
    ''' </summary>
    Private Sub btnSubmitTotal_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitTotal.Click
        On Error Resume Next


        ' 1st batch of data =====================================================

        If MDINGN.CheckEngPassword = False Then Exit Sub
        ' Nothing is sent unless CheckEngPassword returns True.
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' These eight indexes go to offsets 0 to 7 of the block that RefreshTotal reads at 2221.
        gIntValStruc.IntVal(0) = cbxTotalSource1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotalOutput1.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotalSource2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotalOutput2.SelectedIndex
        gIntValStruc.IntVal(4) = cbxTotalSource3.SelectedIndex
        gIntValStruc.IntVal(5) = cbxTotalOutput3.SelectedIndex
        gIntValStruc.IntVal(6) = cbxTotalSource4.SelectedIndex
        gIntValStruc.IntVal(7) = cbxTotalOutput4.SelectedIndex
        If Not MDINGN.ModbusWrite(2221, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If


        ' 2nd batch of data ======================================================
        Thread.Sleep(10)
        ' Address 2230 is offset 9 of that same block, so cbxTotal1 to cbxTotal4 land where
        ' RefreshTotal reads them. Offset 8, cbxAllTotals, is not written by this method.
        gIntValStruc.IntVal(0) = cbxTotal1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotal2.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotal3.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotal4.SelectedIndex
        If Not MDINGN.ModbusWrite(2230, 4, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If

        Thread.Sleep(10)
        ' If CSng cannot convert a text, this batch is not written and the submit stops before
        ' WriteFlash.
        Err.Clear()
        ' CSng parses using the current culture. When a text is rejected, that buffer entry keeps
        ' its earlier value, but Err.Number is set and the check below catches it.
        gRealValStruc.RealVal(0) = CSng(txtThresholdLimit1.Text)
        gRealValStruc.RealVal(1) = CSng(txtThresholdLimit2.Text)
        gRealValStruc.RealVal(2) = CSng(txtThresholdLimit3.Text)
        gRealValStruc.RealVal(3) = CSng(txtThresholdLimit4.Text)
        gRealValStruc.RealVal(4) = CSng(txtUnitPPulse1.Text)
        gRealValStruc.RealVal(5) = CSng(txtUnitPPulse2.Text)
        gRealValStruc.RealVal(6) = CSng(txtUnitPPulse3.Text)
        gRealValStruc.RealVal(7) = CSng(txtUnitPPulse4.Text)
        If Err.Number <> 0 Then
            Err.Clear()
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If
        If Not MDINGN.ModbusWrite(4341, 8, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If


        ' WriteFlash is reached only after all three writes report success.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub
#End Region


End Class
