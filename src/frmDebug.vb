''' <summary>
''' Polls a device on a timer through MDINGN.ModbusRead and writes comma-separated rows in one of
''' three modes: detector counts (passed to Log2), IP2010 values (passed to Log3), or, when neither
''' radio button is checked, histogram, elevation, profile and CAL blocks written by LogHistogram.
''' btnStart_Click sets the timer interval and writes a title row; in the histogram mode it also
''' reads the profile count and the bin count. Timer1_Tick then reads and logs on every tick until
''' btnStop_Click raises bolStop. The Read helpers fill the module-level arrays in 50-value chunks
''' and share intBinNumber and mReadFailed. MDINGN is disabled while this window is loaded and
''' re-enabled when the window is disposed.
''' </summary>
Public Class frmDebug
    ''' <summary>
    ''' Set by Stop and by disposal, and checked at the start of each tick, so the timer is only
    ''' switched off on the next tick after Stop.
    ''' </summary>
    Dim bolStop As Boolean
    Dim mRefresh As Boolean

    ''' <summary>
    ''' The 384-entry arrays (indexes 0 to 383) hold one value per bin, so the chunked reads only
    ''' stay in range while intBinNumber is at most 384.
    ''' </summary>
    Dim sngHistogram(383) As Single
    Dim sngProfile(383) As Single
    Dim sngElevation(383) As Single
    Dim sngCAL1(383) As Single
    Dim sngCAL2(383) As Single
    ''' <summary>
    ''' Last profile count read from address 50020. It starts at 0, so the first nonzero count read
    ''' marks data for logging.
    ''' </summary>
    Dim mOldProfileCount As Integer
    ''' <summary>
    ''' Raised when the profile count changes and cleared only after a successful LogHistogram, so a
    ''' tick whose block reads fail is retried on the next tick.
    ''' </summary>
    Dim mLogdata As Boolean
    ''' <summary>
    ''' Number of bins read from address 50011 in btnStart_Click. Every Read helper and every row
    ''' loop in the histogram mode uses it, so Start must run before the first tick.
    ''' </summary>
    Dim intBinNumber As Integer
    ''' <summary>
    ''' Reset before each histogram capture; any failed chunk read in a Read helper sets it, and the
    ''' capture is then not logged.
    ''' </summary>
    Dim mReadFailed As Boolean
    ''' <summary>
    ''' Locks the setup controls, picks the tick interval, writes the column title row for the
    ''' chosen mode and starts Timer1. In the histogram mode it also primes the profile count and
    ''' the bin count.
    ''' </summary>
    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click
        btnStart.Enabled = False
        gbSetup.Enabled = False
        cbxLogTimer.Enabled = False
        bolStop = False
        lblCollect.ForeColor = Color.Green
        lblCollect.Text = "History Log On"
        gRefresh = False
        mRefresh = True
        ' Maps the list index to milliseconds: for example, index 5 gives 10000 ms, so one row
        ' every 10 seconds. Indexes 0 to 4 step by one second and index 16 gives one hour; any
        ' other index leaves the interval as it was.
        Select Case Me.cbxLogTimer.SelectedIndex
            Case 0
                Me.Timer1.Interval = 1000
            Case 1
                Me.Timer1.Interval = 2000
            Case 2
                Me.Timer1.Interval = 3000
            Case 3
                Me.Timer1.Interval = 4000
            Case 4
                Me.Timer1.Interval = 5000
            Case 5
                Me.Timer1.Interval = 10000
            Case 6
                Me.Timer1.Interval = 20000
            Case 7
                Me.Timer1.Interval = 30000
            Case 8
                Me.Timer1.Interval = 60000
            Case 9
                Me.Timer1.Interval = 120000
            Case 10
                Me.Timer1.Interval = 180000
            Case 11
                Me.Timer1.Interval = 240000
            Case 12
                Me.Timer1.Interval = 300000
            Case 13
                Me.Timer1.Interval = 600000
            Case 14
                Me.Timer1.Interval = 1200000
            Case 15
                Me.Timer1.Interval = 1800000
            Case 16
                Me.Timer1.Interval = 3600000
        End Select
        Timer1.Enabled = True
        ' The title must list the same columns, in the same order, that Timer1_Tick appends for
        ' the same checkbox settings.
        If Me.rbDetCount.Checked Then
            'log detector count
            Select Case Me.cbxSelect.SelectedIndex
                ' Index 4 logs all four detectors but still sets gApp to 1, the same as index 0.
                Case 0, 4
                    gApp = 1
                    If Me.cbxSelect.SelectedIndex = 0 Then
                        gDebugTitle = "Det1, High Voltage, RTD Temp "
                    Else
                        gDebugTitle = "Det1, Det2, Det3, Det4, High Voltage, RTD Temp "
                    End If
                Case 1
                    gApp = 2
                    gDebugTitle = "Det2, High Voltage, RTD Temp "
                Case 2
                    gApp = 3
                    gDebugTitle = "Det3, High Voltage, RTD Temp "
                Case 3
                    gApp = 4
                    gDebugTitle = "Det4, High Voltage, RTD Temp "
            End Select
            ' Each optional column is appended only when its checkbox is ticked, matching the
            ' values the tick adds under the same checks.
            If Me.chkCurrentInput1.Checked = True Then gDebugTitle = gDebugTitle + ", Current"
            If Me.chkVdc1.Checked = True Then gDebugTitle = gDebugTitle + ", Vdc"
            If Me.chkMeasurement1.Checked = True Then gDebugTitle = gDebugTitle + ", Measure1, Measure2, Measure3, Measure4"
            Log2(gDebugTitle)
        ElseIf rbIP2010.Checked Then
            gDebugTitle = "Filtered Data Count, Data Count, High Volt 1, High Volt 2, RTD data, Accum. Window Count 1, Accum. Tail Count 1, Accum. Window Count 2, Accum. Tail Count 2 "
            Select Case Me.cbxSelectIP2010.SelectedIndex
                Case 0
                    gApp = 1
                Case 1
                    gApp = 2
                Case 2
                    gApp = 3
                Case 3
                    gApp = 4
            End Select
            Log3(gDebugTitle)
        Else
            ' Histogram mode writes no title here, because LogHistogram writes its own header
            ' whenever it creates the file.
            Me.Cursor = Cursors.WaitCursor
            If MDINGN.ModbusRead(50020, 1, 4, gInttype, gSwapByte) = True Then
                ' Stores the current profile count and sets mLogdata when it differs from the last
                ' one, so the first tick logs a capture straight away if the count has changed.
                If mOldProfileCount <> GlobalVar.gIntValStruc.IntVal(0) Then
                    mOldProfileCount = GlobalVar.gIntValStruc.IntVal(0)
                    mLogdata = True
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Timer1.Enabled = False
                btnStop_Click(sender, e)
                Exit Sub
            End If
            ' Short pause between consecutive Modbus reads, used the same way throughout the tick
            ' handler.
            System.Threading.Thread.Sleep(10)

            ' The bin count read here sets how many values every later chunked read requests, so
            ' it has to be read before logging starts.
            If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
                intBinNumber = GlobalVar.gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Timer1.Enabled = False
                btnStop_Click(sender, e)
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Stops polling and re-enables MDINGN, which frmDebug_Load disabled.
    ''' </summary>
    Private Sub frmDebug_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        bolStop = True
        Timer1.Enabled = False
        MDINGN.Enabled = True
        MDINGN.Refresh()
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Keeps this window in front while MDINGN is disabled behind it.
        Me.TopMost = True
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbSetup.Enter

    End Sub

    ''' <summary>
    ''' Only restores the controls and sets bolStop; the timer itself is disabled by the next tick.
    ''' btnStart_Click also calls it after a failed read.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Me.btnStart.Enabled = True
        Me.gbSetup.Enabled = True
        Me.cbxLogTimer.Enabled = True
        ' Timer1_Tick checks this flag first and turns itself off.
        bolStop = True
        lblCollect.ForeColor = Color.Red
        lblCollect.Text = "History Log Off"
        mRefresh = False
    End Sub

    ''' <summary>
    ''' The Start and Stop buttons and the setup group are enabled only when the typed text exactly
    ''' equals the fixed code. Clearing the text afterwards does not disable them again.
    ''' </summary>
    Private Sub txtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        If (txtCode.Text = "BRIMEREL") Then
            btnStart.Enabled = True
            btnStop.Enabled = True
            Me.gbSetup.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disables MDINGN for as long as this window exists; frmDebug_Disposed reverses this.
    ''' </summary>
    Private Sub frmDebug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MDINGN.Enabled = False
    End Sub
    ''' <summary>
    ''' Builds and logs one row per tick in the mode chosen by the radio buttons. Any failed read
    ''' beeps and leaves the tick without logging, while the timer keeps running, so the next tick
    ''' tries again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Runtime errors are ignored and execution continues with the next statement, so a failed
        ' conversion or index leaves the affected variable unchanged instead of stopping the tick.
        On Error Resume Next
        Dim oneDecimal As Single
        Dim mCount2 As String
        Dim sngCurrent2 As Single
        ' Stop only sets the flag, so this is where the timer actually stops.
        If bolStop = True Then
            Timer1.Enabled = False
            Exit Sub
        End If
        ' gApp is set again on every tick from the current selection, the same way as in
        ' btnStart_Click.
        If rbDetCount.Checked Then

            Select Case Me.cbxSelect.SelectedIndex
                Case 0, 4
                    gApp = 1
                Case 1
                    gApp = 2
                Case 2
                    gApp = 3
                Case 3
                    gApp = 4
            End Select

            'log detector count
            If Me.cbxSelect.SelectedIndex = 4 Then
                ' Reads the four detector counts at addresses 4155, 8155, 12155 and 16155 (a
                ' stride of 4000) and joins them with ", ", giving the Det1 to Det4 columns of the
                ' title.
                If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True Then
                    mCount2 = gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    ' A failed first read closes the serial port, waits 100 ms and reopens it
                    ' before giving up on this tick. The later reads in the same tick only beep
                    ' and exit.
                    MDINGN.MySerialPort.Close()
                    System.Threading.Thread.Sleep(100)
                    MDINGN.MySerialPort.Open()
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(50)

                ' Only the first read reopens the port on failure; a failure here simply leaves
                ' the tick.
                If MDINGN.ModbusRead(8155, 1, 4, gULongType, gSwapByte) = True Then
                    mCount2 = mCount2 & ", " & gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(50)
                If MDINGN.ModbusRead(12155, 1, 4, gULongType, gSwapByte) = True Then
                    mCount2 = mCount2 & ", " & gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(50)
                If MDINGN.ModbusRead(16155, 1, 4, gULongType, gSwapByte) = True Then
                    mCount2 = mCount2 & ", " & gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else

                If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True Then
                    mCount2 = gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    MDINGN.MySerialPort.Close()
                    System.Threading.Thread.Sleep(100)
                    MDINGN.MySerialPort.Open()
                    Exit Sub
                End If
            End If
            System.Threading.Thread.Sleep(50)
            ' Format returns text that is converted back into a Single, which rounds the stored
            ' value: for example, 12.3456 becomes "12.35" and then 12.35.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                oneDecimal = Format(gRealValStruc.RealVal(0), "0.00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If MDINGN.ModbusRead(4191, 1, 4, gRealtype, gSwapByte) = True Then
                sngCurrent2 = Format(gRealValStruc.RealVal(0), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim str As String
            ' The row order is the counts, then the value from 4191, then the value from 4007,
            ' matching the "High Voltage, RTD Temp" title order.
            str = mCount2 & ", " & sngCurrent2 & ", " & oneDecimal
            System.Threading.Thread.Sleep(10)
            Dim AnalogInput As Single
            If chkCurrentInput1.Checked Then
                If MDINGN.ModbusRead(3003, 1, 4, gRealtype, gSwapByte) = True Then
                    AnalogInput = Format(gRealValStruc.RealVal(0), "0.0000")
                    str = str & ", " & AnalogInput
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            End If
            System.Threading.Thread.Sleep(10)
            If chkVdc1.Checked Then
                If MDINGN.ModbusRead(3015, 1, 4, gRealtype, gSwapByte) = True Then
                    AnalogInput = Format(gRealValStruc.RealVal(0), "0.0000")
                    str = str & ", " & AnalogInput
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            End If
            Dim mCount1, mCount1_2, mCount1_3, mCount1_4 As Single

            If chkMeasurement1.Checked Then
                ' One read returns four consecutive floats, each rounded to four decimals, which
                ' fill the Measure1 to Measure4 columns.
                If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then
                    mCount1 = Format(gRealValStruc.RealVal(0), "0.0000")
                    mCount1_2 = Format(gRealValStruc.RealVal(1), "0.0000")
                    mCount1_3 = Format(gRealValStruc.RealVal(2), "0.0000")
                    mCount1_4 = Format(gRealValStruc.RealVal(3), "0.0000")
                    str = str & ", " & mCount1 & ", " & mCount1_2 & ", " & mCount1_3 & ", " & mCount1_4
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            ' The row is written only if every enabled read succeeded, because each failure exits
            ' before this line.
            Log2(str)
        Else
            'log volt, time, measurement


            If rbIP2010.Checked Then

                ' Each IP2010 value is appended in the order of the nine-column title written in
                ' btnStart_Click.
                Select Case Me.cbxSelectIP2010.SelectedIndex
                    Case 0
                        gApp = 1
                    Case 1
                        gApp = 2
                    Case 2
                        gApp = 3
                    Case 3
                        gApp = 4
                End Select
                ' A failure on this first read resets the serial port, the same way as in the
                ' detector branch.
                If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True Then        'Get filtered Detector Count
                    mCount2 = gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    MDINGN.MySerialPort.Close()
                    System.Threading.Thread.Sleep(100)
                    MDINGN.MySerialPort.Open()
                    Exit Sub
                End If

                Dim str As String
                ' The unsigned count is converted to text to start the row.
                str = mCount2

                Me.Cursor = Cursors.Default
                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(4143, 1, 4, gULongType, gSwapByte) = True Then       'Get original Detector Count
                    str = str & ", " & gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default
                System.Threading.Thread.Sleep(50)
                ' One read returns two floats, which fill both high-voltage columns.
                If MDINGN.ModbusRead(4191, 2, 4, gRealtype, gSwapByte) = True Then       'Get High Voltage
                    str = str & ", " & Format(gRealValStruc.RealVal(0), "0.0000")
                    str = str & ", " & Format(gRealValStruc.RealVal(1), "0.0000")
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default
                System.Threading.Thread.Sleep(10)
                If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) = True Then       'Get RTD 
                    str = str & ", " & Format(gRealValStruc.RealVal(0), "0.00000")
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
                System.Threading.Thread.Sleep(10)

                ' Reads four unsigned values at once for the four accumulated window and tail
                ' columns.
                If MDINGN.ModbusRead(4161, 4, 4, gULongType, gSwapByte) = True Then    'Get 4 Meas Counts
                    str = str & ", " & gUnsignLongValStruc.LongVal(0)
                    str = str & ", " & gUnsignLongValStruc.LongVal(1)
                    str = str & ", " & gUnsignLongValStruc.LongVal(2)
                    str = str & ", " & gUnsignLongValStruc.LongVal(3)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Log3(str)
            Else
                ' Histogram mode: checks whether the profile count has changed since the last
                ' capture, and only then reads and logs the blocks.
                If MDINGN.ModbusRead(50020, 1, 4, gInttype, gSwapByte) = True Then
                    If mOldProfileCount <> GlobalVar.gIntValStruc.IntVal(0) Then
                        mOldProfileCount = GlobalVar.gIntValStruc.IntVal(0)
                        mLogdata = True
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
                System.Threading.Thread.Sleep(10)
                ' The flag stays set until LogHistogram runs, so a capture that failed part-way is
                ' read again from the start on the next tick.
                If mLogdata = True Then
                    ' Cleared here so that only failures from this capture stop it from being
                    ' logged.
                    mReadFailed = False
                    ReadHistogram()
                    ReadElevation(52833)
                    ' The value at 50106 chooses the source of the density profile: 0 reads from
                    ' 52001, and any other value reads from 54001.
                    If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) = True Then
                        If GlobalVar.gIntValStruc.IntVal(0) = 0 Then
                            ReadProfileDensity(52001)
                        Else
                            ReadProfileDensity(54001)
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    Dim strLog As String
                    Dim i As Integer
                    ' Each dataset becomes one text line; lines after the first are indented by 17
                    ' spaces so they line up under the timestamp that LogHistogram puts in front.
                    ' Each line holds intBinNumber values.
                    strLog = sngHistogram(0) & "  "
                    For i = 1 To intBinNumber - 1
                        strLog = strLog & "  " & sngHistogram(i) & "  "
                    Next
                    strLog = strLog & vbCrLf & "                 "
                    For i = 0 To intBinNumber - 1
                        strLog = strLog & "  " & sngElevation(i) & "  "
                    Next
                    strLog = strLog & vbCrLf & "                 "
                    For i = 0 To intBinNumber - 1
                        strLog = strLog & "  " & sngProfile(i) & "  "
                    Next
                    ' ReadCAL always fills sngCAL1, so this line holds the block that starts at
                    ' 53315.
                    ReadCAL(53315)
                    strLog = strLog & vbCrLf & "                 "
                    For i = 0 To intBinNumber - 1
                        strLog = strLog & "  " & sngCAL1(i) & "  "
                    Next
                    ' This call overwrites sngCAL1 with the block that starts at 54855, and the
                    ' next loop writes that data as the fifth dataset.
                    ReadCAL(54855)
                    strLog = strLog & vbCrLf & "                 "
                    For i = 0 To intBinNumber - 1
                        strLog = strLog & "  " & sngCAL1(i) & "  "
                    Next
                    ' Checked only after all reads, so a failure in any block drops the whole
                    ' capture and leaves mLogdata set for a retry.
                    If mReadFailed Then Exit Sub
                    LogHistogram(strLog)
                    mLogdata = False

                End If
            End If
        End If
    End Sub

    Private Sub rbDetCount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDetCount.CheckedChanged
        If Me.rbDetCount.Checked Then
            gbSetup.Enabled = True
        Else
            gbSetup.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reads intBinNumber floats starting at 51019 in chunks of up to 50 values, advancing the
    ''' start address by 100 per chunk. Chunk k fills sngHistogram from index 50k.
    ''' </summary>
    Private Sub ReadHistogram()
        On Error Resume Next
        Dim i As Integer
        Dim mStart As Integer = 51019
        Dim remainNum As Integer
        Dim intValue As Integer
        Dim j As Integer
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        ' At most eight chunks are read, which covers up to 400 bins.
        For intValue = 0 To 7

            System.Threading.Thread.Sleep(100)
            ' Example with intBinNumber = 120: chunk 0 has 120 left and reads 50 at 51019; chunk 1
            ' has 70 left and reads 50 at 51119; chunk 2 has 20 left, reads 20 at 51219 into
            ' indexes 100 to 119, and ends the loop.
            remainNum = intBinNumber - 50 * intValue
            If remainNum > 50 Then
                ' The comparison is strictly greater, so exactly 100 bins reads its second
                ' 50-value chunk in the Else branch and stops there.
                If (MDINGN.ModbusRead(mStart + 100 * intValue, 50, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To 49
                        sngHistogram(j + 50 * intValue) = gRealValStruc.RealVal(j)
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else

                ' Last, partial chunk: reads only the remaining count, then leaves the loop.
                If (MDINGN.ModbusRead(mStart + 100 * intValue, remainNum, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To remainNum - 1
                        sngHistogram(j + 50 * intValue) = gRealValStruc.RealVal(j)
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Ends the loop after the final chunk, so no read goes past intBinNumber.
                Exit For
            End If
        Next intValue
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Appends one timestamped entry to HistogramP.txt in App_Path(), creating the file with a
    ''' header first if it does not exist. When the file grows large, it is copied to a name stamped
    ''' with the month, day, year and hour, deleted, and started again with a new header.
    ''' </summary>
    Private Sub LogHistogram(ByVal strErrorText As String)
        Dim iLogFile As Integer
        Dim sLine As String
        Dim strTextLen As Integer
        Dim sw As System.IO.StreamWriter
        Dim Header As String
        Dim sb As New System.Text.StringBuilder
        Dim lengthOfFile As Long


        ' A new file always gets the five-line description header before any data.
        If Not System.IO.File.Exists(App_Path() & "HistogramP.txt") Then
            sw = System.IO.File.CreateText(App_Path() & "HistogramP.txt")
            Header = "***Histogram Data**" & vbCrLf & "Each timestamp includes 5 dataset: " & vbCrLf & "Histogram Data" & vbCrLf & "Elevation Data" & vbCrLf & "Density Profile" & vbCrLf & "CAL1 Data" & vbCrLf & "CAL2 Data"
            sw.Write(Header & vbCrLf)
        Else
            sw = System.IO.File.AppendText(App_Path() & "HistogramP.txt")
        End If
        ' The file size is divided by 120. For example, 95,988,000 bytes gives 799,900, which
        ' falls in the rotation window of the next check.
        lengthOfFile = (FileLen(App_Path() & "HistogramP.txt") / 120)
        If lengthOfFile < 800000 Then
            ' Between 799,900 and 799,999 the file is rotated and the entry is then written to the
            ' new file. From 800,000 upward, the Else branch does the same.
            If (lengthOfFile >= 799900) Then
                sw.Close()
                FileCopy(App_Path() & "\HistogramP.txt", App_Path() & "\HistogramP_" & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")
                Kill(App_Path() & "\HistogramP.txt")

                sw = System.IO.File.CreateText(App_Path() & "HistogramP.txt")
                Header = "***Histogram Data**" & vbCrLf & "Each timestamp includes 5 dataset: " & vbCrLf & "Histogram Data" & vbCrLf & "Elevation Data" & vbCrLf & "Density Profile" & vbCrLf & "CAL1 Data" & vbCrLf & "CAL2 Data"
                sw.Write(Header & vbCrLf)

            End If
            strTextLen = Len(strErrorText) + 21
            ' Each entry starts with a timestamp in MM/dd/yy@hh:mm:ss form, followed by two spaces
            ' and the multi-line dataset text.
            sLine = Format(Now(), "MM/dd/yy@hh:mm:ss") & "  " & strErrorText
            sw.Write(sLine & vbCrLf)
            iLogFile = 97
        Else
            ' Size at or above the limit: the current file is copied and deleted, then the entry
            ' is written into a freshly created file with a header.
            sw.Close()
            FileCopy(App_Path() & "\HistogramP.txt", App_Path() & "\HistogramP_" & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")
            Kill(App_Path() & "\HistogramP.txt")

            sw = System.IO.File.CreateText(App_Path() & "HistogramP.txt")
            Header = "***Histogram Data**" & vbCrLf & "Each timestamp includes 5 dataset: " & vbCrLf & "Histogram Data" & vbCrLf & "Elevation Data" & vbCrLf & "Density Profile" & vbCrLf & "CAL1 Data" & vbCrLf & "CAL2 Data"
            sw.Write(Header & vbCrLf)

            strTextLen = Len(strErrorText) + 21
            sLine = Format(Now(), "MM/dd/yy@hh:mm:ss") & "  " & strErrorText
            sw.Write(sLine & vbCrLf)
            iLogFile = 97
        End If

        sw.Close()
    End Sub
    ''' <summary>
    ''' Same chunked read as ReadHistogram, with a caller-chosen start address, into sngProfile.
    ''' Each value is rounded to three decimals through Format.
    ''' </summary>
    Sub ReadProfileDensity(ByVal intStart As Integer)
        On Error Resume Next
        Dim i As Integer
        Dim mStart As Integer = intStart
        Dim remainNum As Integer
        Dim intValue As Integer
        Dim j As Integer
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        For intValue = 0 To 7

            System.Threading.Thread.Sleep(100)
            remainNum = intBinNumber - 50 * intValue
            If remainNum > 50 Then
                If (MDINGN.ModbusRead(mStart + 100 * intValue, 50, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To 49
                        ' Format gives text that converts back into a Single, so the profile
                        ' values are stored already rounded, for example 1.23456 becomes 1.235.
                        sngProfile(j + 50 * intValue) = Format(gRealValStruc.RealVal(j), "0.000")
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else

                If (MDINGN.ModbusRead(mStart + 100 * intValue, remainNum, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To remainNum - 1
                        sngProfile(j + 50 * intValue) = Format(gRealValStruc.RealVal(j), "0.000")
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Exit For
            End If
        Next intValue
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Chunked read of intBinNumber floats from the given start address into sngElevation, using
    ''' the same 50-value, 100-address stepping and rounded to three decimals.
    ''' </summary>
    Sub ReadElevation(ByVal StartIndex As Integer)
        On Error Resume Next
        Dim i As Integer
        Dim mStart As Integer = StartIndex
        Dim remainNum As Integer
        Dim intValue As Integer
        Dim j As Integer
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        For intValue = 0 To 7

            System.Threading.Thread.Sleep(100)
            remainNum = intBinNumber - 50 * intValue
            If remainNum > 50 Then
                If (MDINGN.ModbusRead(mStart + 100 * intValue, 50, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To 49
                        sngElevation(j + 50 * intValue) = Format(gRealValStruc.RealVal(j), "0.000")
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else

                If (MDINGN.ModbusRead(mStart + 100 * intValue, remainNum, 4, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To remainNum - 1
                        sngElevation(j + 50 * intValue) = Format(gRealValStruc.RealVal(j), "0.000")
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Exit For
            End If
        Next intValue
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Chunked read into sngCAL1 from the given start address. Unlike the other helpers, it passes
    ''' 3 as the third argument to ModbusRead, and it stores the values without rounding.
    ''' </summary>
    Sub ReadCAL(ByVal StartIndex As Integer)
        On Error Resume Next
        Dim i As Integer
        Dim mStart As Integer = StartIndex
        Dim remainNum As Integer
        Dim intValue As Integer
        Dim j As Integer
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        For intValue = 0 To 7
            remainNum = intBinNumber - 50 * intValue
            System.Threading.Thread.Sleep(100)
            If remainNum > 50 Then
                If (MDINGN.ModbusRead(mStart + 100 * intValue, 50, 3, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To 49
                        sngCAL1(j + 50 * intValue) = gRealValStruc.RealVal(j)
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' The final partial chunk waits an extra 100 ms before its read.
                System.Threading.Thread.Sleep(100)
                If (MDINGN.ModbusRead(mStart + 100 * intValue, remainNum, 3, gRealtype, gSwapByte)) Then 'Get Avg Count Rate
                    For j = 0 To remainNum - 1
                        sngCAL1(j + 50 * intValue) = gRealValStruc.RealVal(j)
                    Next j
                Else
                    mReadFailed = True
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Exit For
            End If
        Next intValue
        Me.Cursor = Cursors.Default
    End Sub
End Class
