' Manages input fields on a wizard form and reads calibration date and time from a device over
' Modbus. Four measurement-type combo boxes and a reconstruction-method combo box each enable or
' disable their own dependent controls. The three read routines share one sequence: read a format
' code from register 209, then read six registers starting at the caller's DTReg, and format them
' as date and time text. Both reads land in the shared buffer gIntValStruc.IntVal, so the format
' code is copied out before the second read overwrites it. Retries are counted in the shared
' gTryOut, and a read that keeps failing clears gRefresh before the routine returns.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 enables the density field and the elevation-based type selector and disables the
    ''' elevation field. Index 1 reverses that. Any other index disables all six controls, including
    ''' -1 when no item is selected.
    ''' </summary>
    Private Sub cbxMeasurementType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType1.SelectedIndexChanged
        If (cbxMeasurementType1.SelectedIndex = 0) Then
            lblEBCPDensity1.Enabled = True
            txtEBCPDensity1.Enabled = True
            lblElevationBasedType1.Enabled = True
            cbxElevationBasedType1.Enabled = True
            lblDBCPElevation1.Enabled = False
            txtDBCPElevation1.Enabled = False
        ElseIf (cbxMeasurementType1.SelectedIndex = 1) Then
            lblEBCPDensity1.Enabled = False
            txtEBCPDensity1.Enabled = False
            lblElevationBasedType1.Enabled = False
            cbxElevationBasedType1.Enabled = False
            lblDBCPElevation1.Enabled = True
            txtDBCPElevation1.Enabled = True
        Else
            ' Also reached for SelectedIndex -1 and for any index above 1, so added list items
            ' leave every dependent control disabled.
            lblEBCPDensity1.Enabled = False
            txtEBCPDensity1.Enabled = False
            lblElevationBasedType1.Enabled = False
            cbxElevationBasedType1.Enabled = False
            lblDBCPElevation1.Enabled = False
            txtDBCPElevation1.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Same three-way rule as the first set, applied to the controls with suffix 2.
    ''' </summary>
    Private Sub cbxMeasurementType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType2.SelectedIndexChanged
        If (cbxMeasurementType2.SelectedIndex = 0) Then
            lblEBCPDensity2.Enabled = True
            txtEBCPDensity2.Enabled = True
            lblElevationBasedType2.Enabled = True
            cbxElevationBasedType2.Enabled = True
            lblDBCPElevation2.Enabled = False
            txtDBCPElevation2.Enabled = False
        ElseIf (cbxMeasurementType2.SelectedIndex = 1) Then
            lblEBCPDensity2.Enabled = False
            txtEBCPDensity2.Enabled = False
            lblElevationBasedType2.Enabled = False
            cbxElevationBasedType2.Enabled = False
            lblDBCPElevation2.Enabled = True
            txtDBCPElevation2.Enabled = True
        Else
            lblEBCPDensity2.Enabled = False
            txtEBCPDensity2.Enabled = False
            lblElevationBasedType2.Enabled = False
            cbxElevationBasedType2.Enabled = False
            lblDBCPElevation2.Enabled = False
            txtDBCPElevation2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same three-way rule as the first set, applied to the controls with suffix 3.
    ''' </summary>
    Private Sub cbxMeasurementType3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType3.SelectedIndexChanged
        If (cbxMeasurementType3.SelectedIndex = 0) Then
            lblEBCPDensity3.Enabled = True
            txtEBCPDensity3.Enabled = True
            lblElevationBasedType3.Enabled = True
            cbxElevationBasedType3.Enabled = True
            lblDBCPElevation3.Enabled = False
            txtDBCPElevation3.Enabled = False
        ElseIf (cbxMeasurementType3.SelectedIndex = 1) Then
            lblEBCPDensity3.Enabled = False
            txtEBCPDensity3.Enabled = False
            lblElevationBasedType3.Enabled = False
            cbxElevationBasedType3.Enabled = False
            lblDBCPElevation3.Enabled = True
            txtDBCPElevation3.Enabled = True
        Else
            lblEBCPDensity3.Enabled = False
            txtEBCPDensity3.Enabled = False
            lblElevationBasedType3.Enabled = False
            cbxElevationBasedType3.Enabled = False
            lblDBCPElevation3.Enabled = False
            txtDBCPElevation3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same three-way rule as the first set, applied to the controls with suffix 4.
    ''' </summary>
    Private Sub cbxMeasurementType4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType4.SelectedIndexChanged
        If (cbxMeasurementType4.SelectedIndex = 0) Then
            lblEBCPDensity4.Enabled = True
            txtEBCPDensity4.Enabled = True
            lblElevationBasedType4.Enabled = True
            cbxElevationBasedType4.Enabled = True
            lblDBCPElevation4.Enabled = False
            txtDBCPElevation4.Enabled = False
        ElseIf (cbxMeasurementType4.SelectedIndex = 1) Then
            lblEBCPDensity4.Enabled = False
            txtEBCPDensity4.Enabled = False
            lblElevationBasedType4.Enabled = False
            cbxElevationBasedType4.Enabled = False
            lblDBCPElevation4.Enabled = True
            txtDBCPElevation4.Enabled = True
        Else
            lblEBCPDensity4.Enabled = False
            txtEBCPDensity4.Enabled = False
            lblElevationBasedType4.Enabled = False
            cbxElevationBasedType4.Enabled = False
            lblDBCPElevation4.Enabled = False
            txtDBCPElevation4.Enabled = False
        End If

    End Sub

    Private Sub TabPage18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage18.Click

    End Sub
    ''' <summary>
    ''' Fills txtLastCALDT with a date and a time in one string, reading six registers at DTReg in
    ''' the order given by the format code.
    ''' </summary>
    Private Sub ReadCALDT(ByVal DTReg As Integer)
        ' Errors raised inside the reads do not leave the routine. The Err.Number checks below are
        ' what turn such an error into a failed attempt.
        On Error Resume Next

        Dim CALDTFormat As Byte
        Dim bReadOK As Boolean

        ' gTryOut is shared state, so it is reset before each read loop. Each loop therefore gets
        ' up to four attempts.
        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            Err.Clear()
            ' Reads one register at address 209 with Modbus function 3 (read holding registers);
            ' the value is then taken from gIntValStruc.IntVal(0).
            bReadOK = MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte)
            ' Err is cleared just before the read, so a nonzero Err.Number here can only come from
            ' this attempt.
            If Err.Number = 0 AndAlso bReadOK = True Then
                ' The format code is copied now because the six-register read below reuses the
                ' same IntVal buffer.
                CALDTFormat = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                ' The fourth failed attempt ends the routine. Each attempt is preceded by a 50 ms
                ' sleep and each failure beeps, so giving up takes at least 200 ms plus the read
                ' times.
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    ' On this early exit the routine also copies gtempApp back into gApp before
                    ' leaving.
                    gApp = gtempApp
                    Exit Sub
                End If
            End If

        End While

        ' Adds a pause between the format read and the date read, on top of the 50 ms sleep at the
        ' top of the loop.
        Threading.Thread.Sleep(50)
        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            Err.Clear()
            ' Six registers starting at DTReg. Indices 0 to 2 hold the date fields and indices 3
            ' to 5 the time fields, as the formatting below arranges them.
            bReadOK = MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte)
            If Err.Number = 0 AndAlso bReadOK = True Then
                ' For example, with IntVal = {5, 12, 24, 14, 3, 9}, case 0 gives "12/05/24", case
                ' 1 gives "05/12/24" and case 2 gives "24/05/12". For any other code the text is
                ' left as it was.
                Select Case CALDTFormat
                    Case 0
                        txtLastCALDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1
                        txtLastCALDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2
                        txtLastCALDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00")
                End Select

                ' Appends two spaces and the time. With the example values above, case 0 ends as
                ' "12/05/24  14:03:09". The "00" format pads single digits, and values above 99
                ' keep all their digits.
                txtLastCALDT.Text = txtLastCALDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                ' This exit does not touch gApp. It only clears gRefresh, resets the counter and
                ' restores the cursor.
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

            End If
        End While
        ' Reached only after a successful date read. The cursor and the counter are reset for the
        ' next caller.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        gTryOut = 0
    End Sub
    ''' <summary>
    ''' Follows the same two-read sequence as ReadCALDT, but puts the date into txtCALDate1 and the
    ''' time into txtCALTime1. Success here is judged only by ModbusRead's return value, without
    ''' checking Err.
    ''' </summary>
    Private Sub ReadCALDT1(ByVal DTReg As Integer)
        On Error Resume Next

        Dim CALDTFormat As Byte

        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            ' The format code from register 209 picks the field order for the date below.
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then
                CALDTFormat = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    gApp = gtempApp
                    Exit Sub
                End If
            End If

        End While

        Threading.Thread.Sleep(50)
        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte) = True Then
                ' An unknown format code leaves txtCALDate1 unchanged, while txtCALTime1 is still
                ' rewritten.
                Select Case CALDTFormat
                    Case 0
                        txtCALDate1.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1
                        txtCALDate1.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2
                        ' Case 2 here orders the fields as index 2, 1, 0. With IntVal = {5, 12,
                        ' 24, ...} the result is "24/12/05".
                        txtCALDate1.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select

                ' With IntVal(3..5) = {14, 3, 9} the time reads "14:03:09".
                txtCALTime1.Text = Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                ' After four failures the routine returns with txtCALDate1 and txtCALTime1
                ' unchanged.
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

            End If
        End While
        Me.Cursor = System.Windows.Forms.Cursors.Default
        gTryOut = 0
    End Sub
    ''' <summary>
    ''' Same sequence and formatting as ReadCALDT1, writing into txtCALDate2 and txtCALTime2
    ''' instead.
    ''' </summary>
    Private Sub ReadCALDT2(ByVal DTReg As Integer)
        On Error Resume Next

        Dim CALDTFormat As Byte

        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then
                CALDTFormat = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    gApp = gtempApp
                    Exit Sub
                End If
            End If

        End While

        Threading.Thread.Sleep(50)
        gTryOut = 0
        While 1
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte) = True Then
                ' Same field orders as ReadCALDT1. For example, code 1 with IntVal = {5, 12, 24,
                ' ...} gives "05/12/24".
                Select Case CALDTFormat
                    Case 0
                        txtCALDate2.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1
                        txtCALDate2.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2
                        txtCALDate2.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select

                txtCALTime2.Text = Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

            End If
        End While
        Me.Cursor = System.Windows.Forms.Cursors.Default
        gTryOut = 0
    End Sub

    Private Sub rbApp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbApp1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Only index 1 enables the gbBruteForce group. Every other index, including -1 for no
    ''' selection, disables it.
    ''' </summary>
    Private Sub cbxReconstructionMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxReconstructionMethod.SelectedIndexChanged
        If cbxReconstructionMethod.SelectedIndex = 1 Then
            gbBruteForce.Enabled = True
        Else
            gbBruteForce.Enabled = False
        End If
    End Sub
End Class
