' Reads calibration-point and totalizer settings from a connected device into this form's
' controls, and writes the totalizer settings back. Each transfer goes through MDINGN.ModbusRead
' or MDINGN.ModbusWrite with a start address and a count. Values pass through the shared buffers
' gIntValStruc.IntVal and gRealValStruc.RealVal, so each block is copied out of them, or into
' them, around its own call. ReadPointAll picks one register layout for the "Polynomial" method
' and another for multi-point calibration, and RefreshTotal fills the totalizer controls before
' enabling btnSubmitTotal, whose handler writes those blocks back and ends with MDINGN.WriteFlash.
' Those three routines run under On Error Resume Next and stop at the first failed transfer with a
' beep, so controls filled earlier keep their new values and later ones keep their old ones.
Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form
#Region "Common"

    ''' <summary>
    ''' Fills the calibration controls from the device. With the "Polynomial" method it reads two
    ''' density points, the slope, the last standardization count and its date and time. Otherwise
    ''' it enables one panel per configured point and reads all ten point values, ratios and counts,
    ''' plus the span limits for a LEVEL application.
    ''' </summary>
    Private Sub ReadPointAll()
        ' A runtime error, such as a value that cannot go into a control or into the Byte below,
        ' is skipped and execution continues with the next statement.
        On Error Resume Next
        Dim tempi As Byte

        If cbxCALMethod.Text = "Polynomial" Then
            ' The displayed standardization date and count are copied to the calibration-side
            ' boxes first, so those boxes show the previous values if a read below fails;
            ' successful reads overwrite both.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text
            txtLastSTDCountCAL.Text = txtLastSTDCount.Text
            ' Seven consecutive reals from 4281: density, standard ratio and count for point 1,
            ' the same three for point 2, then the slope.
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
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' The date-format read runs with gApp forced to 1. The caller's value is saved in
            ' gtempApp and restored on both the success and the failure path, so code that indexes
            ' by gApp afterwards sees the original value.
            gtempApp = gApp
            gApp = 1
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
                ' tempi is a Byte, so a register value outside 0–255 raises an error that is
                ' skipped, leaving tempi at its initial 0, which is month/day/year order.
                tempi = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
            gApp = gtempApp

            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
            ' Six integers: entries 0–2 are date parts and 3–5 are time. Example: 15, 3, 24, 9, 5,
            ' 7 with tempi = 0 give "03/15/24", and then "03/15/24  09:05:07".
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
                ' A tempi outside 0–2 matches no case, so txtLastSTDDT keeps its old text and the
                ' new time is still appended to it.
                Select Case tempi
                    Case 0 'MM/DD/YY
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1 'DD/MM/YY
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2 'YY/MM/DD
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select
                txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            System.Threading.Thread.Sleep(10)
            ' All ten point panels start disabled, and only the first gCALPoint of them are
            ' re-enabled below.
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

            ' gApp is a 1-based index into gApplication.
            If gApplication(gApp - 1) = LEVEL Then
                panSpan.Visible = True
                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                    gCALPoint = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                    ' &HFF selects the last gLevelUnit entry, located by the item count of
                    ' cbxLevelUnit. Any other value indexes gLevelUnit directly, and an index it
                    ' lacks raises an error that is skipped, leaving the labels as they were.
                    If gIntValStruc.IntVal(0) = &HFF Then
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
                ' 4281 is the start address the polynomial branch reads as point 1 density; here
                ' only its first real is used, as the minimum span. The maximum span comes from
                ' 4287.
                If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) Then
                    txtMinSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) Then
                    txtMaxSpanB.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Only lblUnitM1 is set for other applications; lblCALUnit and lblSTDUnit keep
                ' their earlier text.
                panSpan.Visible = False
                lblUnitM1.Text = "g/cc"
            End If

            ' This read runs for every application, so a LEVEL application reads 2209 twice, and
            ' this second value is the one that sets the panels.
            If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Enables panels B1 through B(gCALPoint). Example: gCALPoint = 3 gives case 2, which
            ' enables B1–B3. A count of 0 or above 10 matches no case and leaves every panel
            ' disabled.
            Select Case gCALPoint - 1
                Case 0
                    panB1.Enabled = True
                Case 1
                    panB1.Enabled = True
                    panB2.Enabled = True
                Case 2
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                Case 3
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                Case 4
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                Case 5
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                Case 6
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                Case 7
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                Case 8
                    panB1.Enabled = True
                    panB2.Enabled = True
                    panB3.Enabled = True
                    panB4.Enabled = True
                    panB5.Enabled = True
                    panB6.Enabled = True
                    panB7.Enabled = True
                    panB8.Enabled = True
                    panB9.Enabled = True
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
                    panB10.Enabled = True
            End Select
            System.Threading.Thread.Sleep(10)
            ' Twenty reals as ten pairs: even entries hold a point's value and odd entries its
            ' standard ratio. All ten points are filled, however many panels are enabled.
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
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Ten reals, one count per point, in point order.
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
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the full ReadPointAll, which refreshes every point and the polynomial fields together.
    ''' </summary>
    Private Sub btnRefreshB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshB1.Click
        ReadPointAll()
    End Sub

    Private Sub btnRefreshTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTotal.Click
        RefreshTotal()
    End Sub
    ''' <summary>
    ''' Reloads the four totalizers: source and output selections, the cbxAllTotals and cbxTotal1–4
    ''' selections, running totals, threshold limits and units per pulse. It then derives each
    ''' total's engineering unit from its source. btnSubmitTotal is enabled only after all three
    ''' reads succeed.
    ''' </summary>
    Private Sub RefreshTotal()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        ' Thirteen integers: source/output pairs for totals 1–4 in entries 0–7, cbxAllTotals in 8,
        ' and cbxTotal1–4 in 9–12. A value with no matching list entry makes SelectedIndex throw,
        ' and that error is skipped, so the combo keeps its previous selection.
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
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)

        ' The running totals are read with 4 as the third argument instead of 3, and shown with
        ' one decimal: 1234.56 becomes "1234.6".
        If MDINGN.ModbusRead(4091, 4, 4, gRealtype, gSwapByte) Then
            txtTotalValue1.Text = Format(gRealValStruc.RealVal(0), "0.0")
            txtTotalValue2.Text = Format(gRealValStruc.RealVal(1), "0.0")
            txtTotalValue3.Text = Format(gRealValStruc.RealVal(2), "0.0")
            txtTotalValue4.Text = Format(gRealValStruc.RealVal(3), "0.0")
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' Threshold limits for totals 1–4 are in entries 0–3 and units per pulse in 4–7, the same
        ' order btnSubmitTotal_Click writes back to 4341.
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
            Exit Sub
        End If

        ' The unit follows the combo's selection, not the raw register, so a rejected index leaves
        ' the unit of the earlier selection. Source 0 shows N/A and sources 1–4 take entry 3 of
        ' gM1Unit1 to gM4Unit1. An index of -1 or above 4 leaves the box unchanged.
        Select Case cbxTotalSource1.SelectedIndex
            Case 0
                txtEU1.Text = "N/A"
            Case 1
                txtEU1.Text = gM1Unit1(3)
            Case 2
                txtEU1.Text = gM2Unit1(3)
            Case 3
                txtEU1.Text = gM3Unit1(3)
            Case 4
                txtEU1.Text = gM4Unit1(3)
        End Select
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
        Me.Cursor = Cursors.Default
        btnSubmitTotal.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the totalizer settings in three blocks and then stores them with WriteFlash. Nothing
    ''' is sent if CheckEngPassword returns False. A failed block stops the sequence with earlier
    ''' blocks already sent, and WriteFlash is then not called.
    ''' </summary>
    Private Sub btnSubmitTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTotal.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Entries 0–7 use the same source/output order that RefreshTotal reads from 2221.
        gIntValStruc.IntVal(0) = cbxTotalSource1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotalOutput1.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotalSource2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotalOutput2.SelectedIndex
        gIntValStruc.IntVal(4) = cbxTotalSource3.SelectedIndex
        gIntValStruc.IntVal(5) = cbxTotalOutput3.SelectedIndex
        gIntValStruc.IntVal(6) = cbxTotalSource4.SelectedIndex
        gIntValStruc.IntVal(7) = cbxTotalOutput4.SelectedIndex

        If MDINGN.ModbusWrite(2221, 8, 16, gInttype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' cbxTotal1–4 go to 2230–2233, matching entries 9–12 of the 2221 read. 2229, shown in
        ' cbxAllTotals, belongs to neither write.
        gIntValStruc.IntVal(0) = cbxTotal1.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTotal2.SelectedIndex
        gIntValStruc.IntVal(2) = cbxTotal3.SelectedIndex
        gIntValStruc.IntVal(3) = cbxTotal4.SelectedIndex

        If MDINGN.ModbusWrite(2230, 4, 16, gInttype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' Each text is converted to a real. If any conversion fails, nothing more is written and
        ' nothing is stored to flash.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtThresholdLimit1.Text
        gRealValStruc.RealVal(1) = txtThresholdLimit2.Text
        gRealValStruc.RealVal(2) = txtThresholdLimit3.Text
        gRealValStruc.RealVal(3) = txtThresholdLimit4.Text
        gRealValStruc.RealVal(4) = txtUnitPPulse1.Text
        gRealValStruc.RealVal(5) = txtUnitPPulse2.Text
        gRealValStruc.RealVal(6) = txtUnitPPulse3.Text
        gRealValStruc.RealVal(7) = txtUnitPPulse4.Text
        If Err.Number <> 0 Then
            Err.Clear()
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The eight reals go back to 4341 in the order RefreshTotal read them.
        If MDINGN.ModbusWrite(4341, 8, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Reached only after all three writes and all eight conversions succeed.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub
#End Region
End Class
