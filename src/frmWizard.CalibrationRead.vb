' Reads calibration settings, breakpoint tables and histogram data from the gauge through
' MDINGN.ModbusRead and shows them in the wizard's controls. Each successful read leaves its
' values in a shared global buffer (gRealValStruc, gIntValStruc, gUIntValStruc or
' gUnsignLongValStruc), and the caller copies them out before the next read overwrites them.
' ReadCALSetup chooses register addresses by calibration point 1 or 2 and then polls the status
' register to set the buttons and the gCALRunning and gRefresh flags. RefreshDG1 and RefreshDG2
' read density, total count and detector length, size the shared arrays from txtBinNumber, call
' ReadHistogram and bind the result to a grid. A failed read beeps, restores the default cursor
' and usually ends the routine.
Imports System.Windows.Forms
Imports ZENBEZO.GlobalVar
Imports System.Math
Imports System.Media


Partial Public Class frmWizard
  Inherits System.Windows.Forms.Form

  Private Sub ReadBreakPoint()
    ' Runtime errors, such as a bad conversion into a text box, are skipped silently, so the beep
    ' on a failed read is the only sign of trouble.
    On Error Resume Next

    ' Reads 20 reals from 4295 as ten breakpoint and ratio pairs: even slots go to txtCALBn and
    ' odd slots to txtCALSTDRatioBn, so RealVal(4) and RealVal(5) fill breakpoint 3 and its ratio.
    If MDINGN.ModbusRead(4295, 11 + 9, 3, gRealtype, gSwapByte) = True Then
      Me.txtCALB1.Text = gRealValStruc.RealVal(0)
      Me.txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
      Me.txtCALB2.Text = gRealValStruc.RealVal(2)
      Me.txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
      Me.txtCALB3.Text = gRealValStruc.RealVal(4)
      Me.txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
      Me.txtCALB4.Text = gRealValStruc.RealVal(6)
      Me.txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)
      Me.txtCALB5.Text = gRealValStruc.RealVal(8)
      Me.txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
      Me.txtCALB6.Text = gRealValStruc.RealVal(10)
      Me.txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)
      Me.txtCALB7.Text = gRealValStruc.RealVal(12)
      Me.txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)
      Me.txtCALB8.Text = gRealValStruc.RealVal(14)
      Me.txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)
      Me.txtCALB9.Text = gRealValStruc.RealVal(16)
      Me.txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)
      Me.txtCALB10.Text = gRealValStruc.RealVal(18)
      Me.txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)

    Else
      ' When the first block fails, the routine stops here and the count read below is never
      ' attempted.
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If
    ' A short pause keeps consecutive requests to the device apart; the other routines here pause
    ' the same way.
    System.Threading.Thread.Sleep(10)
    ' Reads ten counts, one for each breakpoint, into txtCountB1 to txtCountB10 in order.
    If MDINGN.ModbusRead(4471, 10, 3, gRealtype, gSwapByte) = True Then
      Me.txtCountB1.Text = gRealValStruc.RealVal(0)
      Me.txtCountB2.Text = gRealValStruc.RealVal(1)
      Me.txtCountB3.Text = gRealValStruc.RealVal(2)
      Me.txtCountB4.Text = gRealValStruc.RealVal(3)
      Me.txtCountB5.Text = gRealValStruc.RealVal(4)
      Me.txtCountB6.Text = gRealValStruc.RealVal(5)
      Me.txtCountB7.Text = gRealValStruc.RealVal(6)
      Me.txtCountB8.Text = gRealValStruc.RealVal(7)
      Me.txtCountB9.Text = gRealValStruc.RealVal(8)
      Me.txtCountB10.Text = gRealValStruc.RealVal(9)

    Else
      ' No Exit Sub is needed here, because the routine ends right after this branch.
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default

    End If
  End Sub

  ''' <summary>
  ''' Only index 1 enables the cascade selector. Any other choice disables it along with the second
  ''' and third detector length inputs, and choosing index 1 again does not re-enable those length
  ''' inputs.
  ''' </summary>
  Private Sub cbxLevelType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxLevelType.SelectedIndexChanged
    If Me.cbxLevelType.SelectedIndex = 1 Then
      Me.cbxCascadeLevel.Enabled = True
    Else
      Me.cbxCascadeLevel.Enabled = False
      Me.cbxDetectorLengthUnit2.Enabled = False
      Me.cbxDetectorLengthUnit3.Enabled = False
      Me.txtDetectorLength2.Enabled = False
      Me.txtDetectorLength3.Enabled = False

    End If
  End Sub
  ''' <summary>
  ''' The standard density can be edited only for "Pipe Full" or "Not Empty". Every other type
  ''' disables the box and writes 0 into it, which is stored as the text "0".
  ''' </summary>
  Private Sub cboSTDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSTDType.SelectedIndexChanged
    If (Me.cboSTDType.Text = "Pipe Full") Or (Me.cboSTDType.Text = "Not Empty") Then
      Me.txtDensitySTD.Enabled = True
    Else
      Me.txtDensitySTD.Enabled = False
      Me.txtDensitySTD.Text = 0
    End If
  End Sub

  ''' <summary>
  ''' Runs in this order: point count, cycle time and detector data, density, average count, then
  ''' status polling. The point count decides which register set every later read uses.
  ''' </summary>
  Private Sub ReadCALSetup()
    On Error Resume Next

    System.Threading.Thread.Sleep(50)
    Me.Cursor = Cursors.WaitCursor
    System.Threading.Thread.Sleep(10)
    ' A stored point count of 0 is shown as 1. For example, a register value of 0 gives "1", and a
    ' value of 2 gives "2".
    If MDINGN.ModbusRead(50242, 1, 3, gInttype, gSwapByte) = True Then
      If gIntValStruc.IntVal(0) = 0 Then
        cbxCALPoint.Text = CStr(1)
      Else
        cbxCALPoint.Text = CStr(gIntValStruc.IntVal(0))
      End If
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    System.Threading.Thread.Sleep(50)
    ' These are text comparisons, so a point count other than "1" or "2" skips the cycle time,
    ' density and count reads. The density text box is still assigned below.
    If Me.cbxCALPoint.Text = "1" Then
      If MDINGN.ModbusRead(50237, 1, 3, gInttype, gSwapByte) = True Then
        Me.txtCycleTimeCALNP.Text = gIntValStruc.IntVal(0)
        ' Point 1 uses detector data at 50246 and point 2 at 50252. These are the same addresses
        ' RefreshDG1 and RefreshDG2 pass to ReadCALDT1 and ReadCALDT2.
        ReadCALDT(50246)
      Else
        Me.Cursor = Cursors.WaitCursor
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
      End If
    ElseIf Me.cbxCALPoint.Text = "2" Then
      If MDINGN.ModbusRead(50238, 1, 3, gInttype, gSwapByte) = True Then
        Me.txtCycleTimeCALNP.Text = gIntValStruc.IntVal(0)
        ReadCALDT(50252)
      Else
        Me.Cursor = Cursors.WaitCursor
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
      End If
    End If
    System.Threading.Thread.Sleep(50)
    If Me.cbxCALPoint.Text = "1" Then
      ' Point 1 density is at 52543 and point 2 density at 54085. RefreshDG1 and RefreshDG2 read
      ' these same registers as the final measured density.
      If MDINGN.ModbusRead(52543, 1, 3, gRealtype, gSwapByte) = True Then

      Else
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
      End If
    ElseIf Me.cbxCALPoint.Text = "2" Then
      If MDINGN.ModbusRead(54085, 1, 3, gRealtype, gSwapByte) = True Then
      Else
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
      End If
    End If
    ' This sits after both branches because either branch's real read leaves its density in the
    ' first slot of the shared buffer.
    Me.txtCALDensity.Text = gRealValStruc.RealVal(0)
    System.Threading.Thread.Sleep(10)
    If Me.cbxCALPoint.Text = "1" Then
      ' The average count is read as an unsigned long. A failure here beeps but does not exit, so
      ' status polling still runs.
      If MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) = True Then
        Me.txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
      Else
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
      End If
    ElseIf Me.cbxCALPoint.Text = "2" Then
      If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) = True Then
        Me.txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
      Else
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
      End If
    End If
    Me.Cursor = Cursors.Default
    ' Each attempt waits one second before reading status register 50236. A successful read
    ' updates the form once and leaves the loop. Three failed attempts in a row, about three
    ' seconds, reset mTryOut to 0 and end the routine, so the next call starts counting from zero.
    mTryOut = 0
    Do
      System.Threading.Thread.Sleep(1000)
      Me.Cursor = Cursors.Default
      If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) = True Then
        ' States 2 and 3 lock Start, enable Abort and Reject, start Timer1, stop
        ' MDINGN.RunTopTimer and set gCALRunning and gRefresh. State 4 also enables Accept and
        ' clears gRefresh, but leaves Timer1 as it is. State 1 and unknown states only set the
        ' label.
        Select Case gUIntValStruc.IntVal(0)
          Case 1 '(50236),Idle State System in Calibration Mode
            Me.lblStatus.Text = "Idle"
          Case 2 '(50236),System received calibration request
            Me.lblStatus.Text = "Calibration Request Received"
            Me.btnStartCAL.Enabled = False
            Me.btnAbortCAL.Enabled = True
            Me.btnAcceptCAL.Enabled = False
            Me.btnRejectCAL.Enabled = True
            Me.Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gCALRunning = True
            gRefresh = True
          Case 3 '(50236), CAL Operation Starts
            Me.lblStatus.Text = "Calibartion  Started."
            Me.btnStartCAL.Enabled = False
            Me.btnAbortCAL.Enabled = True
            Me.btnAcceptCAL.Enabled = False
            Me.btnRejectCAL.Enabled = True
            Me.Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gCALRunning = True
            gRefresh = True
          Case 4 '(50236), Completed all calibration cycles but not ready to show result
            Me.lblStatus.Text = "Calibration Data Ready"
            Me.btnAcceptCAL.Enabled = True
            Me.btnStartCAL.Enabled = False
            Me.btnAbortCAL.Enabled = True
            Me.btnRejectCAL.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gCALRunning = True
            gRefresh = False
          Case Else
            Me.lblStatus.Text = "Idle"
        End Select
        ' The loop ends after the first successful read, whatever state it reports, so it retries
        ' only on failed reads and does not wait for any particular state.
        Exit Do
      Else
        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        mTryOut = mTryOut + 1
        If mTryOut = 3 Then
          mTryOut = 0
          Exit Sub
        End If
      End If

    Loop

    Me.Cursor = Cursors.Default
  End Sub


  Private Sub btnRefreshDG1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshDG1.Click
    RefreshDG1()
  End Sub

  ''' <summary>
  ''' Builds a two-column string table (profile point number and CAL 1 count rate), then reads the
  ''' point 1 data before filling the table.
  ''' </summary>
  Public Sub RefreshDG1()
    Dim i As Integer
    Dim tbl As New DataTable("MyDataTable")
    Dim col As DataColumn
    col = New DataColumn()
    col.DataType = System.Type.GetType("System.String")
    col.ColumnName = "Profile Point"
    tbl.Columns.Add(col)
    col = New DataColumn()
    col.DataType = System.Type.GetType("System.String")
    col.ColumnName = "CAL 1 (cps)"
    tbl.Columns.Add(col)
    Dim row As DataRow
    ' Error skipping starts only after the table is built, so a failure while building it would
    ' still raise an error normally.
    On Error Resume Next

    System.Threading.Thread.Sleep(50)
    Me.Cursor = Cursors.WaitCursor

    System.Threading.Thread.Sleep(10)
    System.Threading.Thread.Sleep(10)
    'Read Final Measured Density
    If MDINGN.ModbusRead(52543, 1, 3, gRealtype, gSwapByte) = True Then
      Me.txtCALDensity1.Text = gRealValStruc.RealVal(0)
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    System.Threading.Thread.Sleep(10)
    'Read Total Count
    If MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) = True Then
      Me.txtTotalCount1.Text = gUnsignLongValStruc.LongVal(0)
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If
    'Read Detector Length 
    ReadCALDT1(50246)
    ' This routine does not read the bin count itself. It uses whatever txtBinNumber already
    ' holds, for example from RefreshDG2, and falls back to 96 when that value is zero or
    ' negative.
    If CDbl(Me.txtBinNumber.Text) <= 0 Then
      Me.txtBinNumber.Text = 96
    End If
    Me.Cursor = Cursors.Default

    ' ReDim with n creates n + 1 elements (indices 0 to n) and discards earlier contents.
    ' ReadProfileDensity and ReadElevation expect these shared arrays to be sized beforehand in
    ' this way.
    ReDim sngHistogram(CInt(Me.txtBinNumber.Text))
    ReDim sngProfile(CInt(Me.txtBinNumber.Text))
    ReDim sngElevation(CInt(Me.txtBinNumber.Text))
    System.Threading.Thread.Sleep(50)
    ReadHistogram(53315)
    Me.Cursor = Cursors.Default
    ' Adds one row per bin, numbered from 1. With 96 bins, rows 1 to 96 take sngHistogram(0) to
    ' sngHistogram(95), and the extra element at index 96 is never shown.
    For i = 0 To CDbl(Me.txtBinNumber.Text) - 1
      row = tbl.NewRow()
      row("Profile Point") = i + 1
      row("CAL 1 (cps)") = sngHistogram(i)
      tbl.Rows.Add(row)
    Next
    Me.DataGridView1.AutoResizeColumns()
    Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    ' The grid is bound to a new table each time, so each refresh replaces the earlier rows.
    Me.DataGridView1.DataSource = tbl
  End Sub
  Private Sub btnRefreshDG2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshDG2.Click
    RefreshDG2()
  End Sub
  ''' <summary>
  ''' Works like RefreshDG1 for point 2, but first reloads the bin count from the device. The shared
  ''' arrays and txtBinNumber are left holding point 2 sizing afterwards.
  ''' </summary>
  Public Sub RefreshDG2()
    Dim i As Integer
    Dim tbl As New DataTable("MyDataTable")
    Dim col As DataColumn
    col = New DataColumn()
    col.DataType = System.Type.GetType("System.String")
    col.ColumnName = "Profile Point"
    tbl.Columns.Add(col)
    col = New DataColumn()
    col.DataType = System.Type.GetType("System.String")
    col.ColumnName = "CAL 2 (cps)"
    tbl.Columns.Add(col)
    Dim row As DataRow
    On Error Resume Next

    System.Threading.Thread.Sleep(50)
    Me.Cursor = Cursors.WaitCursor
    ' Reads the bin count from 50011 with a third argument of 4 instead of 3. This overwrites
    ' txtBinNumber, which RefreshDG1 and the block readers use later.
    If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) = True Then
      Me.txtBinNumber.Text = gIntValStruc.IntVal(0)
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    System.Threading.Thread.Sleep(10)
    'Read Final Measured Density
    If MDINGN.ModbusRead(54085, 1, 3, gRealtype, gSwapByte) = True Then
      Me.txtCALDensity2.Text = gRealValStruc.RealVal(0)
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    System.Threading.Thread.Sleep(10)
    'Read Total Count
    If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) = True Then
      Me.txtTotalCount2.Text = gUnsignLongValStruc.LongVal(0)
    Else
      My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If
    'Read Detector Length 
    ReadCALDT2(50252)
    If CDbl(Me.txtBinNumber.Text) <= 0 Then
      Me.txtBinNumber.Text = 96
    End If
    Me.Cursor = Cursors.Default
    ReDim sngHistogram(CInt(Me.txtBinNumber.Text))
    ReDim sngProfile(CInt(Me.txtBinNumber.Text))
    ReDim sngElevation(CInt(Me.txtBinNumber.Text))
    System.Threading.Thread.Sleep(50)
    ' The point 2 histogram starts at 54855, while the point 1 histogram starts at 53315.
    ReadHistogram(54855)
    System.Threading.Thread.Sleep(50)
    Me.Cursor = Cursors.Default
    For i = 0 To CDbl(Me.txtBinNumber.Text) - 1
      row = tbl.NewRow()
      row("Profile Point") = i + 1
      row("CAL 2 (cps)") = sngHistogram(i)
      tbl.Rows.Add(row)
    Next
    Me.DataGridView2.AutoResizeColumns()
    Me.DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    Me.DataGridView2.DataSource = tbl
  End Sub

  ''' <summary>
  ''' Reads sngHistogram in blocks of 25 values, and the address moves 50 per block. For 96 bins,
  ''' the remaining counts are 96, 71 and 46, which give three full blocks into indices 0 to 74.
  ''' Then 21 remain, so the last 21 values are read from StartIndex + 150 into indices 75 to 95,
  ''' and the loop exits.
  ''' </summary>
  Public Sub ReadHistogram(ByVal StartIndex As Integer)
    On Error Resume Next
    Dim index5 As Integer
    Dim j As Integer
    Dim RemainN As Integer
    Me.Cursor = Cursors.WaitCursor
    System.Threading.Thread.Sleep(100)
    ' At most 16 blocks are read, covering 400 bins. A count of exactly 25 remaining goes to the
    ' final-block branch.
    For j = 0 To 15
      System.Threading.Thread.Sleep(100)
      RemainN = CDbl(Me.txtBinNumber.Text) - 25 * j
      gTryOut = 0
      If RemainN > 25 Then
        ' A failed full block ends the routine at once with no retry. Values already copied stay
        ' in the array.
        If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 3, gRealtype, gSwapByte) = True Then
          For index5 = 0 To 24
            sngHistogram(index5 + 25 * j) = gRealValStruc.RealVal(index5)
          Next
        Else
          My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
          Me.Cursor = Cursors.Default
          Exit Sub
        End If
      Else
        gTryOut = 0
        ' Only the final block is retried, with up to three attempts 100 ms apart. gTryOut is a
        ' shared global and is reset before each block.
        Do
          If MDINGN.ModbusRead(StartIndex + 50 * j, RemainN, 3, gRealtype, gSwapByte) = True Then
            For index5 = 0 To RemainN - 1
              sngHistogram(index5 + 25 * j) = gRealValStruc.RealVal(index5)
            Next
            Exit Do
          Else
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut >= 3 Then
              My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
              Me.Cursor = Cursors.Default
              Exit Sub
            End If
          End If
        Loop
        Exit For

      End If
    Next j
    Me.Cursor = Cursors.Default

  End Sub

  ''' <summary>
  ''' Uses the same 25-value blocks and 50-address step as ReadHistogram, but fills sngElevation. It
  ''' passes 4 as the third argument and retries every block, not only the last, up to three times.
  ''' </summary>
  Public Sub ReadElevation(ByVal StartIndex As Integer)
    On Error Resume Next
    Dim index5 As Integer
    Dim j As Integer
    Dim RemainN As Integer
    Me.Cursor = Cursors.WaitCursor
    System.Threading.Thread.Sleep(100)
    For j = 0 To 15
      System.Threading.Thread.Sleep(100)
      RemainN = CDbl(Me.txtBinNumber.Text) - 25 * j
      gTryOut = 0
      If RemainN > 25 Then
        Do
          If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 4, gRealtype, gSwapByte) = True Then
            For index5 = 0 To 24
              sngElevation(index5 + 25 * j) = gRealValStruc.RealVal(index5)
            Next
            Exit Do
          Else
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut >= 3 Then
              My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
              Me.Cursor = Cursors.Default
              Exit Sub
            End If
          End If
        Loop
      Else
        gTryOut = 0
        Do
          If MDINGN.ModbusRead(StartIndex + 50 * j, RemainN, 4, gRealtype, gSwapByte) = True Then
            For index5 = 0 To RemainN - 1
              sngElevation(index5 + 25 * j) = gRealValStruc.RealVal(index5)
            Next
            Exit Do
          Else
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut >= 3 Then
              My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
              Me.Cursor = Cursors.Default
              Exit Sub
            End If
          End If
        Loop
        Exit For

      End If
    Next j
    Me.Cursor = Cursors.Default

  End Sub


  ''' <summary>
  ''' Fills sngProfile with the same block layout. It passes 3 as the third argument and retries
  ''' every block up to three times. sngProfile must already hold at least as many elements as
  ''' txtBinNumber, as RefreshDG1 and RefreshDG2 arrange.
  ''' </summary>
  Public Sub ReadProfileDensity(ByVal StartIndex As Integer)
    On Error Resume Next
    Dim index5 As Integer
    Dim j As Integer
    Dim RemainN As Integer
    Me.Cursor = Cursors.WaitCursor
    System.Threading.Thread.Sleep(100)
    For j = 0 To 15
      System.Threading.Thread.Sleep(100)
      RemainN = CDbl(Me.txtBinNumber.Text) - 25 * j
      gTryOut = 0
      If RemainN > 25 Then
        Do
          If MDINGN.ModbusRead(StartIndex + 50 * j, 25, 3, gRealtype, gSwapByte) = True Then
            For index5 = 0 To 24
              sngProfile(index5 + 25 * j) = gRealValStruc.RealVal(index5)
            Next
            Exit Do
          Else
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut >= 3 Then
              My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
              Me.Cursor = Cursors.Default
              Exit Sub
            End If
          End If
        Loop
      Else
        gTryOut = 0
        Do
          If MDINGN.ModbusRead(StartIndex + 50 * j, RemainN, 3, gRealtype, gSwapByte) = True Then
            For index5 = 0 To RemainN - 1
              sngProfile(index5 + 25 * j) = gRealValStruc.RealVal(index5)
            Next
            Exit Do
          Else
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut >= 3 Then
              My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
              Me.Cursor = Cursors.Default
              Exit Sub
            End If
          End If
        Loop
        Exit For

      End If
    Next j
    Me.Cursor = Cursors.Default

  End Sub

  ''' <summary>
  ''' Gives odd-indexed rows (the second, fourth and so on) a light yellow background with black
  ''' text. A new style object is created on every paint, and even rows keep the grid default.
  ''' </summary>
  Private Sub DataGridView1_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView1.RowPrePaint
    Dim back As New DataGridViewCellStyle()
    back.BackColor = Color.LightYellow
    back.ForeColor = Color.Black
    If e.RowIndex Mod 2 <> 0 Then
      Me.DataGridView1.Rows(e.RowIndex).DefaultCellStyle = back
    End If
  End Sub
  ''' <summary>
  ''' Applies the same alternate-row shading to the point 2 grid.
  ''' </summary>
  Private Sub DataGridView2_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView2.RowPrePaint
    Dim back As New DataGridViewCellStyle()
    back.BackColor = Color.LightYellow
    back.ForeColor = Color.Black
    If e.RowIndex Mod 2 <> 0 Then
      Me.DataGridView2.Rows(e.RowIndex).DefaultCellStyle = back
    End If
  End Sub

  Private Sub rbDensitySetup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDensitySetup.CheckedChanged


  End Sub

  Private Sub rbGaugeCalibration_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGaugeCalibration.CheckedChanged


  End Sub

  Private Sub cbxOriention_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxOriention.SelectedIndexChanged


  End Sub

  Private Sub rbStandardization_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStandardization.CheckedChanged


  End Sub

  Private Sub cbxMeasurementType1_Click(sender As Object, e As EventArgs) Handles cbxMeasurementType1.Click

  End Sub

End Class
