' Reads histogram, elevation and density profile data from the device over Modbus into a grid, and
' writes sixteen rows of arm settings back to it. Every exchange goes through MDINGN; values to
' send are first placed in the global buffers gIntValStruc and gRealValStruc, and read results are
' taken from those buffers (and gUIntValStruc, gUnsignLongValStruc) right after each call.
' RefreshH reads the bin count into txtBinNumberH and sizes sngHistogram, sngElevation and
' sngProfile before calling the block readers, which take their bin count from that text box and
' fill those arrays. Success is passed back through mReadOK, and gTryOut is the shared retry
' counter reset before each read.
Imports ZENBEZO.clsHistogram


Imports ZENBEZO.GlobalVar
Imports Microsoft.Win32
Imports ZENBEZO.frmTalratraProApp

Imports System.Threading
Imports ZENBEZO.ctlMultiColorProgBar

Partial Public Class frmTalratraProApp

    ''' <summary>
    ''' Sends the sixteen arm rows only after MDINGN.CheckEngPassword returns True: first the
    ''' integer block, then the real block, then a flash write, stopping at the first failure.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' With On Error Resume Next, a delay or point text that CInt or CSng cannot convert skips
        ' that assignment, and the submit then stops with a beep before that block is written.
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Clearing here means the Err.Number test below reflects only conversions in this block.
        Err.Clear()
        ' Row n takes IntVal(4*(n-1)) to IntVal(4*(n-1)+3) in the order source, delay, action,
        ' setup; for example row 5 fills IntVal(16) to IntVal(19), and row 16 ends at IntVal(63),
        ' matching the count of 64 written below.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(txtActionDelay1.Text)
        gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = cbxSetup1.SelectedIndex

        gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(txtActionDelay2.Text)
        gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = cbxSetup2.SelectedIndex

        gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = CInt(txtActionDelay3.Text)
        gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = cbxSetup3.SelectedIndex

        gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = CInt(txtActionDelay4.Text)
        gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = cbxSetup4.SelectedIndex

        gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = CInt(txtActionDelay5.Text)
        gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = cbxSetup5.SelectedIndex

        gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = CInt(txtActionDelay6.Text)
        gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = cbxSetup6.SelectedIndex

        gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = CInt(txtActionDelay7.Text)
        gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = cbxSetup7.SelectedIndex

        gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = CInt(txtActionDelay8.Text)
        gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = cbxSetup8.SelectedIndex

        gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = CInt(txtActionDelay9.Text)
        gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = cbxSetup9.SelectedIndex

        gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = CInt(txtActionDelay10.Text)
        gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = cbxSetup10.SelectedIndex

        gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = CInt(txtActionDelay11.Text)
        gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = cbxSetup11.SelectedIndex

        gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = CInt(txtActionDelay12.Text)
        gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = cbxSetup12.SelectedIndex

        gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = CInt(txtActionDelay13.Text)
        gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = cbxSetup13.SelectedIndex

        gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = CInt(txtActionDelay14.Text)
        gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = cbxSetup14.SelectedIndex

        gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = CInt(txtActionDelay15.Text)
        gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = cbxSetup15.SelectedIndex

        gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = CInt(txtActionDelay16.Text)
        gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = cbxSetup16.SelectedIndex


        ' OrElse skips the write when any conversion failed, so a partly filled buffer is not
        ' sent; the 64 values go out starting at 2241.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Resets the error state so the real block is judged on its own conversions.
        Err.Clear()
        ' Row n takes RealVal(3*(n-1)) to RealVal(3*(n-1)+2) as set point, clear point, hold
        ' value; row 16 ends at RealVal(47), giving the 48 values written at 4361.
        gRealValStruc.RealVal(0) = CSng(txtSetPoint1.Text)
        gRealValStruc.RealVal(1) = CSng(txtClearPoint1.Text)
        gRealValStruc.RealVal(2) = CSng(txtHoldValue1.Text)

        gRealValStruc.RealVal(3) = CSng(txtSetPoint2.Text)
        gRealValStruc.RealVal(4) = CSng(txtClearPoint2.Text)
        gRealValStruc.RealVal(5) = CSng(txtHoldValue2.Text)

        gRealValStruc.RealVal(6) = CSng(txtSetPoint3.Text)
        gRealValStruc.RealVal(7) = CSng(txtClearPoint3.Text)
        gRealValStruc.RealVal(8) = CSng(txtHoldValue3.Text)

        gRealValStruc.RealVal(9) = CSng(txtSetPoint4.Text)
        gRealValStruc.RealVal(10) = CSng(txtClearPoint4.Text)
        gRealValStruc.RealVal(11) = CSng(txtHoldValue4.Text)

        gRealValStruc.RealVal(12) = CSng(txtSetPoint5.Text)
        gRealValStruc.RealVal(13) = CSng(txtClearPoint5.Text)
        gRealValStruc.RealVal(14) = CSng(txtHoldValue5.Text)

        gRealValStruc.RealVal(15) = CSng(txtSetPoint6.Text)
        gRealValStruc.RealVal(16) = CSng(txtClearPoint6.Text)
        gRealValStruc.RealVal(17) = CSng(txtHoldValue6.Text)

        gRealValStruc.RealVal(18) = CSng(txtSetPoint7.Text)
        gRealValStruc.RealVal(19) = CSng(txtClearPoint7.Text)
        gRealValStruc.RealVal(20) = CSng(txtHoldValue7.Text)

        gRealValStruc.RealVal(21) = CSng(txtSetPoint8.Text)
        gRealValStruc.RealVal(22) = CSng(txtClearPoint8.Text)
        gRealValStruc.RealVal(23) = CSng(txtHoldValue8.Text)

        gRealValStruc.RealVal(24) = CSng(txtSetPoint9.Text)
        gRealValStruc.RealVal(25) = CSng(txtClearPoint9.Text)
        gRealValStruc.RealVal(26) = CSng(txtHoldValue9.Text)

        gRealValStruc.RealVal(27) = CSng(txtSetPoint10.Text)
        gRealValStruc.RealVal(28) = CSng(txtClearPoint10.Text)
        gRealValStruc.RealVal(29) = CSng(txtHoldValue10.Text)

        gRealValStruc.RealVal(30) = CSng(txtSetPoint11.Text)
        gRealValStruc.RealVal(31) = CSng(txtClearPoint11.Text)
        gRealValStruc.RealVal(32) = CSng(txtHoldValue11.Text)

        gRealValStruc.RealVal(33) = CSng(txtSetPoint12.Text)
        gRealValStruc.RealVal(34) = CSng(txtClearPoint12.Text)
        gRealValStruc.RealVal(35) = CSng(txtHoldValue12.Text)

        gRealValStruc.RealVal(36) = CSng(txtSetPoint13.Text)
        gRealValStruc.RealVal(37) = CSng(txtClearPoint13.Text)
        gRealValStruc.RealVal(38) = CSng(txtHoldValue13.Text)

        gRealValStruc.RealVal(39) = CSng(txtSetPoint14.Text)
        gRealValStruc.RealVal(40) = CSng(txtClearPoint14.Text)
        gRealValStruc.RealVal(41) = CSng(txtHoldValue14.Text)

        gRealValStruc.RealVal(42) = CSng(txtSetPoint15.Text)
        gRealValStruc.RealVal(43) = CSng(txtClearPoint15.Text)
        gRealValStruc.RealVal(44) = CSng(txtHoldValue15.Text)

        gRealValStruc.RealVal(45) = CSng(txtSetPoint16.Text)
        gRealValStruc.RealVal(46) = CSng(txtClearPoint16.Text)
        gRealValStruc.RealVal(47) = CSng(txtHoldValue16.Text)

        System.Threading.Thread.Sleep(10)
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Reached only after both blocks were written without error.
        MDINGN.WriteFlash()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnRefreshH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshH.Click
        RefreshH()
    End Sub
    ''' <summary>
    ''' Clears mReadOK, reads the header values one by one, sizes the data arrays, reads the three
    ''' series, and binds them to DataGridView3; mReadOK ends True only after the grid is filled.
    ''' </summary>
    Private Sub RefreshH()
        Dim bs As BindingSource
        Dim i As Integer
        Dim col As DataColumn
        Dim row As DataRow
        ' All four columns are strings because the numbers are stored already formatted to three
        ' decimals.
        Dim aTable As New DataTable("MyDataTable")

        mReadOK = False

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Profile Point"
        aTable.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Histogram"
        aTable.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Elevation"
        aTable.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Density Profile"
        aTable.Columns.Add(col)

        On Error Resume Next

        System.Threading.Thread.Sleep(50)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Retry pattern: gTryOut counts failures and the read repeats while it stays below 3, so
        ' each value gets three attempts, with a pause after each failure, before the beep and
        ' early exit.
        gTryOut = 0
Again:
        If Not MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(200)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Again
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        Else
            ' The bin count read here sizes the arrays and drives every later block read.
            txtBinNumberH.Text = gIntValStruc.IntVal(0)
        End If

        System.Threading.Thread.Sleep(100)
        gTryOut = 0
Again2:
        ' Two reals come back: RealVal(0) is the bin size passed through Conver2Inch, RealVal(1)
        ' the progress percent.
        If Not MDINGN.ModbusRead(51825, 2, 4, gRealtype, gSwapByte) Then
            System.Threading.Thread.Sleep(200)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Again2
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        Else
            txtBinSizeH.Text = Format(Conver2Inch(gRealValStruc.RealVal(0)), "0.000")
            Percent = gRealValStruc.RealVal(1)
            ' Clamps the percent to 0 to 100 before it reaches ProgressBar1; for example 130
            ' becomes 100 and -5 becomes 0.
            If Percent <= 0 Then
                Percent = 0
            End If
            If Percent > 100 Then
                Percent = 100
            End If
            txtProgress.Text = Percent
        End If

        ProgressBar1.Value = CInt(Percent)

        System.Threading.Thread.Sleep(100)
        gTryOut = 0
Again1:
        ' Read as an unsigned integer, so the result is taken from gUIntValStruc rather than
        ' gIntValStruc.
        If Not MDINGN.ModbusRead(50020, 1, 4, gUInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(200)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Again1
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If
        ' Only reached on success, since every failure path exits above.
        txtNumberofProfile.Text = gUIntValStruc.IntVal(0)

        System.Threading.Thread.Sleep(50)
        gTryOut = 0
Again3:
        ' Read as an unsigned long and taken from gUnsignLongValStruc.
        If Not MDINGN.ModbusRead(51013, 1, 4, gULongType, gSwapByte) Then
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Again3
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                gTryOut = 0
                Exit Sub
            End If
        End If
        txtTimeLeftHG.Text = gUnsignLongValStruc.LongVal(0)

        System.Threading.Thread.Sleep(100)
        gTryOut = 0
Again7:
        ' One read returns two integers: the first selects the density unit, the second the
        ' detector length unit, both used directly as combo box indexes.
        If Not MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(200)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo Again7
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If
        cbxDensityUnitH.SelectedIndex = gIntValStruc.IntVal(0)
        cbxDetectorLengthUnitH.SelectedIndex = gIntValStruc.IntVal(1)

        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' A bin count of zero or less falls back to 96, so the arrays and loops below always have
        ' a positive size.
        If CDbl(txtBinNumberH.Text) <= 0 Then
            txtBinNumberH.Text = 96
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' ReDim with the bin count as upper bound gives one element more than needed (97 for 96
        ' bins) and discards earlier data, so each refresh starts from empty arrays.
        ReDim sngHistogram(CInt(txtBinNumberH.Text))
        ReDim sngProfile(CInt(txtBinNumberH.Text))
        ReDim sngElevation(CInt(txtBinNumberH.Text))

        System.Threading.Thread.Sleep(50)
        ' Each reader clears mReadOK and sets it back only after its last block succeeds, so the
        ' checks below stop the refresh on any failed series.
        ReadHistogram()

        If Not mReadOK Then Exit Sub

        System.Threading.Thread.Sleep(50)
        ReadElevation(52833)

        If Not mReadOK Then Exit Sub
        System.Threading.Thread.Sleep(50)

        System.Threading.Thread.Sleep(50)
        ' The value at 50106 chooses the profile source: 0 reads from 52001, anything else from
        ' 54001. Unlike the header reads, this one is tried once.
        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
            If gIntValStruc.IntVal(0) = 0 Then ' Density
                ReadProfileDensity(52001)
            Else ' Divergent Doppler
                ReadProfileDensity(54001)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        If Not mReadOK Then Exit Sub

        Me.Cursor = Windows.Forms.Cursors.Default

        Dim RandomClass As New Random()
        bs = New BindingSource

        ' Profile Point is 1-based (i + 1) while the arrays are read from index 0.
        For i = 0 To CDbl(txtBinNumberH.Text) - 1
            row = aTable.NewRow()
            row.Item("Profile Point") = i + 1
            row.Item("Histogram") = Format(sngHistogram(i), "0.000")
            row.Item("Elevation") = Format(sngElevation(i), "0.000")
            row.Item("Density Profile") = Format(sngProfile(i), "0.000")
            aTable.Rows.Add(row)
        Next

        ' Setting a fresh DataTable replaces any earlier contents of the grid.
        DataGridView3.DataSource = aTable
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Submit is enabled only once all three series have been read and shown.
        btnSubmitH.Enabled = True
        mReadOK = True
    End Sub
    ''' <summary>
    ''' Rows with an odd index (the 2nd, 4th, ...) get the light yellow style; even-indexed rows
    ''' keep the grid's default style.
    ''' </summary>
    Private Sub DataGridView3_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView3.RowPrePaint
        Dim style1 As New DataGridViewCellStyle
        style1.BackColor = Color.Crimson
        style1.ForeColor = Color.DarkKhaki

        Dim style2 As New DataGridViewCellStyle
        style2.BackColor = Color.LightYellow
        style2.ForeColor = Color.Black

        If e.RowIndex Mod 2 = 0 Then
            Exit Sub
        Else
            DataGridView3.Rows(e.RowIndex).DefaultCellStyle = style2
        End If

    End Sub

    ''' <summary>
    ''' Reads the histogram in blocks of up to 25 reals, each block starting 50 addresses after the
    ''' previous one, and stores block L at sngHistogram(25*L) onward. With 96 bins: L=0 to 2 read
    ''' 25 each at 51019, 51069 and 51119, then L=3 has 21 left, reads 21 at 51169 into indexes 75
    ''' to 95 and stops.
    ''' </summary>
    Public Sub ReadHistogram()
        On Error Resume Next
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        mReadOK = False
        For L = 0 To 15
            System.Threading.Thread.Sleep(100)
            Dim temp1 As Integer
            ' temp1 is the number of bins still unread before block L.
            temp1 = CInt(txtBinNumberH.Text) - 25 * L
            gTryOut = 0
Again:
            ' More than 25 left means a full block and another pass; exactly 25 or fewer takes the
            ' final-block branch, so a count of 50 reads two full blocks and stops cleanly.
            If temp1 > 25 Then
                If Not MDINGN.ModbusRead(51019 + (50 * L), 25, 4, gRealtype, gSwapByte) Then
                    System.Threading.Thread.Sleep(100)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo Again
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                Else
                    For j = 0 To 24
                        sngHistogram(j + (25 * L)) = gRealValStruc.RealVal(j)
                    Next
                End If
            Else
                gTryOut = 0
Again1:
                ' The final read asks for exactly the remaining count, so nothing past the last
                ' bin is requested.
                If Not MDINGN.ModbusRead(51019 + (50 * L), temp1, 4, gRealtype, gSwapByte) Then
                    System.Threading.Thread.Sleep(100)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo Again1
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                Else
                    For j = 0 To (CInt(temp1) - 1)
                        sngHistogram(j + (25 * L)) = gRealValStruc.RealVal(j)
                    Next
                End If
                ' Leaves the loop after the last partial block; with more than 400 bins all
                ' sixteen passes read full blocks and only the first 400 values are filled.
                Exit For
            End If
        Next
        ' Reached only when no block exhausted its retries, since those paths exit with mReadOK
        ' still False.
        mReadOK = True
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Same block reading as ReadHistogram, but it starts at DensityStart and fills sngProfile, so
    ''' one routine serves both profile sources chosen in RefreshH.
    ''' </summary>
    Public Sub ReadProfileDensity(ByVal DensityStart As Integer)
        On Error Resume Next
        mReadOK = False
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        For L = 0 To 15
            System.Threading.Thread.Sleep(100)
            Dim temp1 As Integer
            ' Remaining bins before block L; for 60 bins the blocks are 25 at DensityStart, 25 at
            ' DensityStart + 50, then 10 at DensityStart + 100.
            temp1 = CInt(txtBinNumberH.Text) - 25 * L
            gTryOut = 0
Again:
            If temp1 > 25 Then
                If Not MDINGN.ModbusRead(DensityStart + (50 * L), 25, 4, gRealtype, gSwapByte) Then
                    System.Threading.Thread.Sleep(100)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo Again
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                Else
                    For j = 0 To 24
                        sngProfile(j + (25 * L)) = gRealValStruc.RealVal(j)
                    Next
                End If
            Else
                gTryOut = 0
Again1:
                If Not MDINGN.ModbusRead(DensityStart + (50 * L), temp1, 4, gRealtype, gSwapByte) Then
                    System.Threading.Thread.Sleep(100)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo Again1
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                Else
                    For j = 0 To (CInt(temp1) - 1)
                        sngProfile(j + (25 * L)) = gRealValStruc.RealVal(j)
                    Next
                End If
                ' Ends after the partial or exact final block, as in ReadHistogram.
                Exit For
            End If
        Next
        mReadOK = True
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears gReadContinue and gRefresh before disposing the form.
    ''' </summary>
    Private Sub btnCancelH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelH.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

End Class
