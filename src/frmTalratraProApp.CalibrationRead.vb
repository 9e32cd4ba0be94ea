Imports Nini
Imports Nini.Config
Imports System
Imports System.Net.Sockets
Imports System.Threading
Imports System.Data
Imports ChartDirector
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math


Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    '     Declaration

    Public Sub RefreshDG2()
        ' Both columns are typed String, so the point numbers and counts are stored in the grid as
        ' text.
        Dim myDt As DataTable = New DataTable("MyDataTable")
        Dim myCol As DataColumn = New DataColumn()
        'Now establish the column types
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "Profile Point"
        myDt.Columns.Add(myCol)
        myCol = New DataColumn
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "CAL 2 (cps)"
        myDt.Columns.Add(myCol)
        ' From here on a statement that raises a runtime error is skipped and execution continues
        ' with the next line.
        On Error Resume Next
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)

        ' Every read below follows one pattern: on success the value is copied at once from the
        ' shared result structure, because the next read overwrites it; on failure the method
        ' beeps, resets the cursor and returns, so later fields keep their old values.
        If MDINGN.ModbusRead(51823, 1, 4, gRealtype, gSwapByte) Then 'HCHO Detector Length
            txtDetectorLength.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        '' READ Detector Length Unit
        If MDINGN.ModbusRead(50105, 1, 3, gInttype, gSwapByte) Then
            ' The raw integer is used directly as the list index, so the order of the unit list
            ' decides which unit Conver2Inch sees later.
            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        '' Read Distance to Bin Number
        If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then 'Bin Number
            txtBinNumber.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10) '' READ Cal Density 2
        If MDINGN.ModbusRead(54085, 1, 3, gRealtype, gSwapByte) Then
            txtCALDensity2.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10) '' READ Total Averaged Count
        If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) Then
            txtTotalCount2.Text = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ReadCALDT2(50252)
        ' A bin count of zero or less is replaced with 96 before it is used as an array bound, a
        ' loop limit and a divisor.
        If CDbl(txtBinNumber.Text) <= 0 Then
            txtBinNumber.Text = 96
        End If
        ' Copied so that ReadElevation, which counts from txtBinNumberH, uses the same bin count.
        txtBinNumberH.Text = txtBinNumber.Text
        Me.Cursor = Cursors.Default
        ' The bin count is used as the upper bound, so each array has N+1 elements (0..N), and
        ' without Preserve any earlier contents are discarded.
        ReDim sngHistogram(txtBinNumber.Text)
        ReDim sngProfile(txtBinNumber.Text)
        ReDim sngElevation(txtBinNumber.Text)
        Thread.Sleep(50)
        Call ReadHistogram(54855)
        ' ReadHistogram leaves gTryOut at 3 when a block fails, and returning here avoids building
        ' the grid from a partly filled histogram.
        If gTryOut >= 3 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Me.Cursor = Cursors.Default
        ''''''''''''''''''
        Randomize()

        Dim bindSource As BindingSource
        bindSource = New BindingSource
        Dim iCounter As Integer
        ' Example: a detector length of 2 with unit "m" gives 78.74 inches, and with 96 bins the
        ' bin size is about 0.82 inch.
        txtBinSize.Text = Conver2Inch(txtDetectorLength.Text) / txtBinNumber.Text
        ' Rows are numbered from 1 while sngHistogram is indexed from 0, so point k shows
        ' sngHistogram(k-1).
        For iCounter = 0 To txtBinNumber.Text - 1
            Dim myRow As DataRow
            myRow = myDt.NewRow()
            myRow("Profile Point") = iCounter + 1
            myRow("CAL 2 (cps)") = sngHistogram(iCounter)
            myDt.Rows.Add(myRow)
        Next


        ' A new table is bound on every refresh, replacing whatever rows the grid showed before.
        DataGridView2.DataSource = myDt
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        btnSubmitDG2.Enabled = True
    End Sub

    ''' <summary>
    ''' Rows with an odd index (the second, fourth and so on) get a light yellow style; even rows
    ''' keep the grid default, which gives alternating stripes.
    ''' </summary>
    Private Sub DataGridView2_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles DataGridView2.RowPrePaint
        'When the RowIndex parameter value is -1, the row is computing its 
        'row header settings. Otherwise, you can put error checking logic here.
        Dim errorStyle As DataGridViewCellStyle = New DataGridViewCellStyle
        errorStyle.BackColor = Color.Crimson
        errorStyle.ForeColor = Color.DarkKhaki
        Dim rowBkClr As DataGridViewCellStyle = New DataGridViewCellStyle
        rowBkClr.BackColor = Color.LightYellow
        rowBkClr.ForeColor = Color.Black
        If e.RowIndex Mod 2 <> 0 Then
            DataGridView2.Rows(e.RowIndex).DefaultCellStyle = rowBkClr
        End If
    End Sub

    ''' <summary>
    ''' Returns the input converted to inches using the unit text in cbxDetectorLengthUnit; e.g. 3
    ''' with "ft" gives 36 and 100 with "cm" gives 39.37, and any unlisted unit returns the input
    ''' unchanged.
    ''' </summary>
    Function Conver2Inch(ByVal intInput As Single) As Single
        Select Case cbxDetectorLengthUnit.Text
            Case "in"
                Conver2Inch = intInput
            Case "ft"
                Conver2Inch = intInput * 12
            Case "yd"
                Conver2Inch = intInput * 36
            Case "cm"
                Conver2Inch = intInput * 0.3937
            Case "m"
                Conver2Inch = intInput * 39.37
            Case Else
                Conver2Inch = intInput
        End Select
    End Function

    ''' <summary>
    ''' Fills sngHistogram in blocks of up to 25 values, with at most 16 blocks (400 values).
    ''' Example with 96 bins: blocks at StartIndex, +50, +100 and +150 read 25, 25, 25 and then 21
    ''' values, and the loop stops after the short block.
    ''' </summary>
    Sub ReadHistogram(ByVal StartIndex As Integer)

        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(100)
        Dim i As Integer, j, icount As Integer
        For j = 0 To 15
            ' icount is the number of bins still unread when block j starts.
            icount = txtBinNumber.Text - 25 * j
            Thread.Sleep(100)
            gTryOut = 0
            ' The test is strictly greater than 25, so a remainder of exactly 25 takes the
            ' final-block branch and ends the loop.
            If icount > 25 Then
                Do
                    ' The address advances 50 for every 25 values, which is two addresses per
                    ' value.
                    If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 3, gRealtype, gSwapByte) Then
                        For i = 0 To 24
                            sngHistogram(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    ' Each block gets three attempts, because gTryOut is reset per block. On
                    ' giving up, blocks already read stay in the array, and gTryOut is left at 3
                    ' so that RefreshDG2 can detect the failure.
                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Loop
            Else
                Thread.Sleep(100)
                gTryOut = 0
                Do
                    If MDINGN.ModbusRead(StartIndex + 50 * j, icount, 3, gRealtype, gSwapByte) Then
                        For i = 0 To icount - 1
                            sngHistogram(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                Loop
                ' The short block is always the last, so the loop ends here instead of running all
                ' 16 iterations.
                Exit For
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same block scheme as ReadHistogram, but it counts from txtBinNumberH, passes 4 as the third
    ''' argument, and fills sngElevation.
    ''' </summary>
    Sub ReadElevation(ByVal StartIndex As Integer)
        On Error Resume Next
        ' mReadOK is cleared first so that any early return leaves it False; only a complete read
        ' sets it back to True at the end.
        mReadOK = False
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(100)
        Dim i As Integer, j, icount As Integer
        For j = 0 To 15
            Thread.Sleep(100)
            icount = txtBinNumberH.Text - 25 * j
            gTryOut = 0
            If icount > 25 Then
                Do
                    If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 4, gRealtype, gSwapByte) Then
                        For i = 0 To 24
                            sngElevation(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    ' After three failed attempts on one block the method returns with mReadOK
                    ' still False, keeping any blocks already stored.
                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Loop
            Else
                gTryOut = 0
                Do
                    If MDINGN.ModbusRead(StartIndex + 50 * j, icount, 4, gRealtype, gSwapByte) Then
                        For i = 0 To icount - 1
                            sngElevation(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                Loop
                Exit For
            End If
        Next
        mReadOK = True
        Me.Cursor = Cursors.Default

    End Sub

#If False Then
    Sub ReadProfileDensity(ByVal StartIndex As Integer)
        On Error Resume Next
        mReadOK = False
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(100)
        Dim i As Integer, j, icount As Integer
        For j = 0 To 15
            icount = txtBinNumber.Text - 25 * j
            Thread.Sleep(100)
            gTryOut = 0
            If icount > 25 Then
                Do
                    If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 4, gRealtype, gSwapByte) Then
                        For i = 0 To 24
                            sngProfile(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Loop
            Else
                gTryOut = 0
                Do
                    If MDINGN.ModbusRead(StartIndex + 50 * j, icount, 4, gRealtype, gSwapByte) Then
                        For i = 0 To icount - 1
                            sngProfile(i + 25 * j) = gRealValStruc.RealVal(i)
                        Next
                        Exit Do
                    Else
                        Thread.Sleep(100)
                        gTryOut += 1
                    End If

                    If gTryOut >= 3 Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                Loop
                Exit For
            End If

        Next
        mReadOK = True
        Me.Cursor = Cursors.Default

    End Sub
#End If

    ''' <summary>
    ''' Same alternating-row striping as DataGridView2.
    ''' </summary>
    Private Sub DataGridView1_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles DataGridView1.RowPrePaint

        'When the RowIndex parameter value is -1, the row is computing its 
        'row header settings. Otherwise, you can put error checking logic here.
        Dim errorStyle As DataGridViewCellStyle = New DataGridViewCellStyle
        errorStyle.BackColor = Color.Crimson
        errorStyle.ForeColor = Color.DarkKhaki

        Dim rowBkClr As DataGridViewCellStyle = New DataGridViewCellStyle
        rowBkClr.BackColor = Color.LightYellow
        rowBkClr.ForeColor = Color.Black

        If e.RowIndex Mod 2 <> 0 Then
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle = rowBkClr
        End If
    End Sub


    ''' <summary>
    ''' Opening TabPage5 loads the calibration setup, and ReadCALSetup sets gCALRunning and gRefresh
    ''' itself. Opening TabPage19 refreshes it and then clears both flags, and any other tab just
    ''' clears them.
    ''' </summary>
    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        If TabControl4.SelectedTab Is Me.TabPage5 Then
            Call ReadCALSetup()
            Exit Sub
        ElseIf TabControl4.SelectedTab Is TabPage19 Then
            Call RefreshSelf()
            gCALRunning = False
            gRefresh = False
        Else
            gCALRunning = False
            gRefresh = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected calibration point's cycle time, density and average count, then polls the
    ''' calibration status and sets the buttons and timers to match.
    ''' </summary>
    Private Sub ReadCALSetup()

        On Error Resume Next
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor

        '' READ 40246 Set CAL Point
        Dim CalPointNum As Integer
        If MDINGN.ModbusRead(50245, 1, 3, gInttype, gSwapByte) Then
            CalPointNum = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A count below 1 offers only point "1"; any other value offers "1" and "2".
        If CalPointNum < 1 Then
            cbxCALPoint.Items.Clear()
            cbxCALPoint.Items.Add("1")

        Else
            cbxCALPoint.Items.Clear()
            cbxCALPoint.Items.Add("1")
            cbxCALPoint.Items.Add("2")

        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50242, 1, 3, gInttype, gSwapByte) Then
            ' The device stores the point as 1-based, so a stored 2 selects index 1, which is "2".
            cbxCALPoint.SelectedIndex = gIntValStruc.IntVal(0) - 1
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ''  READ Cycle Time
        If cbxCALPoint.Text = "1" Then

            ' Point 1 and point 2 use separate register sets: cycle time 50237/50238, ReadCALDT
            ' start 50246/50252, density 52543/54085 and average count 54083/55623.
            If MDINGN.ModbusRead(50237, 1, 3, gInttype, gSwapByte) Then
                txtCycleTimeCAL.Text = gIntValStruc.IntVal(0)
            Else
                Me.Cursor = Cursors.WaitCursor

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ReadCALDT(50246)
        ElseIf cbxCALPoint.Text = "2" Then

            ''  READ Cycle Time
            If MDINGN.ModbusRead(50238, 1, 3, gInttype, gSwapByte) Then
                txtCycleTimeCAL.Text = gIntValStruc.IntVal(0)
            Else
                Me.Cursor = Cursors.WaitCursor

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ReadCALDT(50252)
        End If
        Thread.Sleep(50)
        If cbxCALPoint.Text = "1" Then
            If Not MDINGN.ModbusRead(52543, 1, 3, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxCALPoint.Text = "2" Then
            If Not MDINGN.ModbusRead(54085, 1, 3, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else 'default
            If Not MDINGN.ModbusRead(52543, 1, 3, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' All three branches read a single real, so RealVal(0) holds the density from whichever
        ' read just succeeded.
        txtCALDensity.Text = gRealValStruc.RealVal(0)

        Thread.Sleep(10)
        ' No count is read when the text is neither "1" nor "2", and txtDetAVGCountCAL then keeps
        ' its previous value.
        If cbxCALPoint.Text = "1" Then

            '' READ Average Counts 
            If MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxCALPoint.Text = "2" Then
            If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) Then
                txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        '" READ Calibration Status
        mTryOut = 0
        ' Waits one second before each attempt and gives up silently after the third failure,
        ' beeping on each failure.
        Do
            Thread.Sleep(1000)
            Me.Cursor = Cursors.Default

            If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) Then
                ' The status register is 1-based; e.g. a raw 3 becomes case 2, "Started". Any
                ' value outside 1..4, including 0, shows "Idle" and leaves buttons and timers
                ' unchanged.
                Select Case (gUIntValStruc.IntVal(0) - 1)
                    Case 0
                        lblStatus.Text = "Idle"
                    Case 1
                        lblStatus.Text = "Calibration Request Received"
                        btnStartCAL.Enabled = False
                        btnAbortCAL.Enabled = True
                        btnAcceptCAL.Enabled = False
                        btnRejectCAL.Enabled = True
                        ' While a calibration is requested or running, Timer1 is enabled and
                        ' MDINGN.RunTopTimer is stopped, and gRefresh is set so the refresh cycle
                        ' continues.
                        Timer1.Enabled = True
                        MDINGN.RunTopTimer.Enabled = False
                        gCALRunning = True
                        gRefresh = True

                    Case 2
                        lblStatus.Text = "Calibartion  Started."
                        btnStartCAL.Enabled = False
                        btnAbortCAL.Enabled = True
                        btnAcceptCAL.Enabled = False
                        btnRejectCAL.Enabled = True
                        Timer1.Enabled = True
                        MDINGN.RunTopTimer.Enabled = False
                        gCALRunning = True
                        gRefresh = True

                    ' Once data is ready, Accept becomes available and gRefresh is cleared, while
                    ' Timer1 is left as it was.
                    Case 3
                        lblStatus.Text = "Calibration Data Ready"
                        btnAcceptCAL.Enabled = True
                        btnStartCAL.Enabled = False
                        btnAbortCAL.Enabled = True
                        btnRejectCAL.Enabled = True
                        MDINGN.RunTopTimer.Enabled = False
                        gCALRunning = True
                        gRefresh = False
                    Case Else
                        lblStatus.Text = "Idle"
                End Select
                Exit Do
            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default

                mTryOut += 1
                If mTryOut = 3 Then
                    mTryOut = 0
                    Exit Sub
                End If
            End If
        Loop
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Clears the read and refresh flags before disposing the form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        gReadContinue = False
        gRefresh = False
        Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        gReadContinue = False
        gRefresh = False
        Dispose()
    End Sub
    ''' <summary>
    ''' Asks for the engineering password, writes 1 to register 50240, and then re-reads the
    ''' calibration status.
    ''' </summary>
    Private Sub btnAbortCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next
        ' gRefresh is cleared before the password prompt, so the refresh cycle stops even if the
        ' password check then fails.
        gRefresh = False
        Thread.Sleep(100) 'Wait for modbus read
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Thread.Sleep(100) 'Wait for modbus read

        ' The value to send is placed in gIntValStruc first, because ModbusWrite receives only the
        ' address, count, 16 and the type.
        gIntValStruc.IntVal(0) = 1 '"Abort"
        ' Buttons and flags are reset only when the write succeeds.
        If MDINGN.ModbusWrite(50240, 1, 16, gInttype, gSwapByte) Then
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            gCALRunning = False
            gRefresh = False
        End If
        '" READ Calibration Status
        mTryOut = 0
        ' The status is re-read whether or not the write succeeded; unlike ReadCALSetup, this loop
        ' updates only the label and leaves buttons and timers alone.
        Do
            Thread.Sleep(1000)
            Me.Cursor = Cursors.Default

            If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) Then
                Select Case (gUIntValStruc.IntVal(0) - 1)
                    Case 0
                        lblStatus.Text = "Idle"
                    Case 1
                        lblStatus.Text = "Calibration Request Received"

                    Case 2
                        lblStatus.Text = "Calibartion  Started."
                    Case 3
                        lblStatus.Text = "Calibration Data Ready"
                    Case Else
                        lblStatus.Text = "Idle"
                End Select
                Exit Do
            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default

                mTryOut += 1
                If mTryOut = 3 Then
                    mTryOut = 0
                    Exit Sub
                End If
            End If
        Loop
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub btnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshData.Click
        RefreshAction()
    End Sub
    ''' <summary>
    ''' Refreshes the measurement data, then reads the four hold modes and the four hold values. The
    ''' submit button is enabled only when both reads complete.
    ''' </summary>
    Private Sub RefreshAction()
        On Error GoTo ReadFailed
        ' RefreshMeasurementDataAction runs first, and with its own On Error Resume Next an error
        ' there does not stop the hold reads.
        RefreshMeasurementDataAction()
        Thread.Sleep(10)

        Me.Cursor = Cursors.WaitCursor

        '' READ Hold Modes"
        If MDINGN.ModbusRead(2351, 4, 3, gInttype, gSwapByte) Then
            cbxHoldDensity.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHoldFlow.SelectedIndex = gIntValStruc.IntVal(1)
            cbxHoldMass.SelectedIndex = gIntValStruc.IntVal(2)
            cbxHoldTemp.SelectedIndex = gIntValStruc.IntVal(3)

        Else
            ' A read that returns False beeps and returns without touching btnSubmitAction; only a
            ' runtime error reaches ReadFailed, which disables it.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        '' READ Hold Values
        If MDINGN.ModbusRead(4501, 4, 3, gRealtype, gSwapByte) Then
            txtHoldDensity.Text = gRealValStruc.RealVal(0)
            txtHoldFlow.Text = gRealValStruc.RealVal(1)
            txtHoldMass.Text = gRealValStruc.RealVal(2)
            txtHoldTemp.Text = gRealValStruc.RealVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        btnSubmitAction.Enabled = True
        Exit Sub
' Reached only through On Error, so the submit button is disabled after any runtime error raised
' in this method.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        btnSubmitAction.Enabled = False


    End Sub

End Class
