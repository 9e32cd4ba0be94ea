' Handles the dead-zone settings, starting, freezing and timer-driven refreshing of the rag-layer
' chart, and three rolling text logs for the profile form. Clicking run or freeze goes to
' StartStopRag, which reads the bin count and bin size over Modbus, sizes the profile arrays, and
' then either leaves the timers stopped or runs a first RefreshDenDataRag. After that, each
' dataRateTimer tick calls RefreshDenDataRag until freeze is checked. RefreshDenDataRag compares
' the instrument's profile counter with mOldProfileCount, calls RagChart only when the counter
' changes, then shifts the chart series and redraws. The Log routines each append a timestamped
' line to their own file under App_Path and rotate that file to a stamped copy once it grows
' large.
Imports System.Threading

Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves both dead zones to the instrument and then to its flash. Needs the engineering
    ''' password. A failed conversion of either text box ends the routine with a beep before
    ''' anything is written.
    ''' </summary>
    Private Sub btnSubmitDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDen.Click
        ' Error trapping stays on for the whole routine, so each step below checks Err or a
        ' returned Boolean itself rather than relying on exceptions.
        On Error Resume Next

        ' A failed password check returns before the cursor or the instrument is touched.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        Cursor = Cursors.WaitCursor
        Thread.Sleep(10)

        ' Both dead zone values are placed in gUIntValStruc before the write call.
        Err.Clear()
        ' Err was cleared just before, so a nonzero Err.Number after these two assignments points
        ' to a failed conversion of the box text, such as an empty or non-numeric entry. In that
        ' case neither value is sent.
        gUIntValStruc.IntVal(0) = txtTopDeadZone.Text
        gUIntValStruc.IntVal(1) = txtBottomDeadZone.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' On failure the routine beeps and returns before WriteFlash, so nothing is committed to
        ' flash.
        If MDINGN.ModbusWrite(50119, 2, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Cursor = Cursors.WaitCursor

        ' The result of WriteFlash is not checked, and the cursor is restored whatever it returns.
        MDINGN.WriteFlash() 'Save to EEprom

        Cursor = Cursors.Default

    End Sub

    Private Sub txtTopDeadZone_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTopDeadZone.LostFocus
        ' Any non-numeric entry, an empty box included, becomes 0, so the comparison below always
        ' has a number to convert.
        If Not IsNumeric(txtTopDeadZone.Text) Then
            txtTopDeadZone.Text = 0
        End If
        ' The text is converted implicitly for this comparison. A negative entry such as -3
        ' becomes 0, while a positive entry is kept exactly as typed, decimals included.
        If txtTopDeadZone.Text < 0 Then
            txtTopDeadZone.Text = 0
            Exit Sub
        End If
    End Sub

    Private Sub txtTopDeadZone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTopDeadZone.TextChanged

    End Sub

    Private Sub txtBottomDeadZone_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBottomDeadZone.LostFocus
        ' Same rule as for the top dead zone: non-numeric text becomes 0, then any negative value
        ' is also reset to 0.
        If Not IsNumeric(txtBottomDeadZone.Text) Then
            txtBottomDeadZone.Text = 0
        End If
        If txtBottomDeadZone.Text < 0 Then
            txtBottomDeadZone.Text = 0
            Exit Sub
        End If
    End Sub

    Private Sub txtBottomDeadZone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBottomDeadZone.TextChanged

    End Sub

    Private Sub frmTalratraProfile_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Raises the shared mLogdata flag after a resize. RefreshDenDataRag reassigns this flag
        ' from the profile counter before it tests it.
        mLogdata = True
    End Sub

    Private Sub frmTalratraProfile_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        mLogdata = True
    End Sub

    ''' <summary>
    ''' Appends one timestamped entry to Profile.txt, first creating the file with a header if it is
    ''' absent. Size is measured in units of 120 bytes: FileLen / 120 is rounded into a Long, and
    ''' rotation starts at 799,900 units, about 95,988,000 bytes. For example, 95,990,000 bytes
    ''' gives 799,917 and takes the inner rotation, while 96,000,000 bytes gives 800,000 and takes
    ''' the Else branch. Both paths copy the file to a backup, delete it and start a fresh one with
    ''' the header.
    ''' </summary>
    Private Sub LogProfile(ByVal strErrorText As String)
        Dim intLen As Integer
        Dim intMax As Integer
        Dim lngFileSize As Long
        Dim sb As New System.Text.StringBuilder
        Dim strBackupFile As String

        Dim MyFile As System.IO.StreamWriter
        Dim sTemp As String
        If System.IO.File.Exists(App_Path() & "Profile.txt") = False Then
            MyFile = System.IO.File.CreateText(App_Path() & "Profile.txt")
            sTemp = "***Profile Data**" & vbNewLine & _
                    "Each timestamp includes 3 dataset: " & vbNewLine & _
                    "Histogram Data" & vbNewLine & _
                    "Elevation Data" & vbNewLine & _
                    "Density Profile"
            MyFile.Write(sTemp & vbNewLine)
        Else
            MyFile = System.IO.File.AppendText(App_Path() & "Profile.txt")
        End If
        'check the size of the file.
        lngFileSize = FileLen(App_Path() & "Profile.txt") / 120

        'if size is greater than 800,000 close the file; copy the file to archive
        'backup and start a new file
        If lngFileSize < 800000 Then
            If Not lngFileSize < 799900 Then 'Specific number to when file purge of the backups start
                MyFile.Close()
                strBackupFile = App_Path() & "\Profile.txt"
                ' The backup name holds the month, day, year and hour, each padded to at least two
                ' digits, so two rotations in the same hour produce the same name.
                FileCopy(strBackupFile, App_Path() & "\Profile_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & ".txt")
                ' The live file is deleted only after the copy. A FileCopy that raises stops the
                ' routine before Kill runs, so the old file stays in place.
                Kill(App_Path() & "\Profile.txt")
                MyFile = System.IO.File.CreateText(App_Path() & "Profile.txt")
                sTemp = "***Profile Data**" & vbNewLine & _
                        "Each timestamp includes 3 dataset: " & vbNewLine & _
                        "Histogram Data" & vbNewLine & _
                        "Elevation Data" & vbNewLine & _
                        "Density Profile"
                MyFile.Write(sTemp & vbNewLine)
            End If
            intLen = Len(strErrorText) + 21
            ' This branch separates date and time with '@', while the Else branch uses a space. hh
            ' gives 12-hour clock hours.
            sTemp = Format(Now, "MM/dd/yy@hh:mm:ss") & "  " & strErrorText
            ' Profile entries are preceded by a blank line, unlike entries in the other two logs.
            MyFile.Write(vbNewLine & sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        Else
            MyFile.Close()
            strBackupFile = App_Path() & "\Profile.txt"
            FileCopy(strBackupFile, App_Path() & "\Profile_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & ".txt")
            Kill(App_Path() & "\Profile.txt")
            MyFile = System.IO.File.CreateText(App_Path() & "Profile.txt")
            sTemp = "***Profile Data**" & vbNewLine & _
                    "Each timestamp includes 3 dataset: " & vbNewLine & _
                    "Histogram Data" & vbNewLine & _
                    "Elevation Data" & vbNewLine & _
                    "Density Profile"
            MyFile.Write(sTemp & vbNewLine)

            intLen = Len(strErrorText) + 21
            sTemp = Format(Now, "MM/dd/yy hh:mm:ss") & "  " & strErrorText
            MyFile.Write(vbNewLine & sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        End If
        MyFile.Close()
    End Sub
    ''' <summary>
    ''' Applies the same create, measure and rotate scheme as LogProfile to RagLayer.txt. The header
    ''' records the current text of the min and max rag-layer density boxes, so it shows the values
    ''' in force when the file was started or last rotated, not later edits.
    ''' </summary>
    Private Sub LogRagLayer(ByVal strErrorText As String)
        Dim intLen As Integer
        Dim intMax As Integer
        Dim lngFileSize As Long
        Dim sb As New System.Text.StringBuilder
        Dim strBackupFile As String

        Dim MyFile As System.IO.StreamWriter
        Dim sTemp As String
        If System.IO.File.Exists(App_Path() & "RagLayer.txt") = False Then
            MyFile = System.IO.File.CreateText(App_Path() & "RagLayer.txt")
            sTemp = "***Rag Layer Data**" & vbNewLine & _
                    "Each timestamp includes 2 data(inch): " & vbNewLine & _
                    "Bottom Elevation@Max Rag Layer Density and Top Elevation@Min Rag Layer Density" & vbNewLine & _
                    "Min Rag Layer density(g/cc) = " & txtMinRagLayerDensity.Text & vbNewLine & _
                    "Max Rag Layer density(g/cc) = " & txtMaxRagLayerDensity.Text & vbNewLine
            MyFile.Write(sTemp & vbNewLine)
        Else
            MyFile = System.IO.File.AppendText(App_Path() & "RagLayer.txt")
        End If
        'check the size of the file.
        lngFileSize = FileLen(App_Path() & "RagLayer.txt") / 120

        'if size is greater than 800,000 close the file; copy the file to archive
        'backup and start a new file
        If lngFileSize < 800000 Then
            If Not lngFileSize < 799900 Then 'Specific number to when file purge of the backups start
                MyFile.Close()
                strBackupFile = App_Path() & "\RagLayer.txt"
                ' RagLayer backups are stamped down to the second, while the other two logs use
                ' hourly stamps.
                FileCopy(strBackupFile, App_Path() & "\RagLayer_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & Format(System.DateTime.Now.Minute(), "00") & Format(System.DateTime.Now.Second(), "00") & ".txt")
                Kill(App_Path() & "\RagLayer.txt")
                MyFile = System.IO.File.CreateText(App_Path() & "RagLayer.txt")
                sTemp = "***Rag Layer Data**" & vbNewLine & _
                    "Each timestamp includes 2 data(inch): " & vbNewLine & _
                    "Bottom Elevation@Max Rag Layer Density and Top Elevation@Min Rag Layer Density" & vbNewLine & _
                    "Min Rag Layer density(g/cc) = " & txtMinRagLayerDensity.Text & vbNewLine & _
                    "Max Rag Layer density(g/cc) = " & txtMaxRagLayerDensity.Text & vbNewLine
                MyFile.Write(sTemp & vbNewLine)
            End If
            intLen = Len(strErrorText) + 21
            sTemp = Format(Now, "MM/dd/yy@hh:mm:ss") & "  " & strErrorText
            ' Entries here follow directly after the previous line, with no blank separator.
            MyFile.Write(sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        Else
            MyFile.Close()
            strBackupFile = App_Path() & "\RagLayer.txt"
            FileCopy(strBackupFile, App_Path() & "\RagLayer_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & Format(System.DateTime.Now.Minute(), "00") & Format(System.DateTime.Now.Second(), "00") & ".txt")
            Kill(App_Path() & "\RagLayer.txt")
            MyFile = System.IO.File.CreateText(App_Path() & "RagLayer.txt")
            sTemp = "***Rag Layer Data**" & vbNewLine & _
                "Each timestamp includes 2 data(inch): " & vbNewLine & _
                "Bottom Elevation@Max Rag Layer Density and Top Elevation@Min Rag Layer Density" & vbNewLine & _
                "Min Rag Layer density(g/cc) = " & txtMinRagLayerDensity.Text & vbNewLine & _
                "Max Rag Layer density(g/cc) = " & txtMaxRagLayerDensity.Text & vbNewLine
            MyFile.Write(sTemp & vbNewLine)
            intLen = Len(strErrorText) + 21
            sTemp = Format(Now, "MM/dd/yy hh:mm:ss") & "  " & strErrorText
            MyFile.Write(sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        End If

        MyFile.Close()
    End Sub
    ''' <summary>
    ''' Applies the same scheme again to Histogram.txt, with a one-dataset header and hourly-stamped
    ''' backups as in LogProfile.
    ''' </summary>
    Private Sub LogHistogramOnly(ByVal strErrorText As String)
        Dim intLen As Integer
        Dim intMax As Integer
        Dim lngFileSize As Long
        Dim sb As New System.Text.StringBuilder
        Dim strBackupFile As String

        Dim MyFile As System.IO.StreamWriter
        Dim sTemp As String
        If System.IO.File.Exists(App_Path() & "Histogram.txt") = False Then
            MyFile = System.IO.File.CreateText(App_Path() & "Histogram.txt")
            sTemp = "***Histogram Data**" & vbNewLine & _
                    "Each timestamp includes 1 dataset: " & vbNewLine & _
                    "Histogram Data"
            MyFile.Write(sTemp & vbNewLine)
        Else
            MyFile = System.IO.File.AppendText(App_Path() & "Histogram.txt")
        End If
        'check the size of the file.
        lngFileSize = FileLen(App_Path() & "Histogram.txt") / 120

        'if size is greater than 800,000 close the file; copy the file to archive
        'backup and start a new file
        If lngFileSize < 800000 Then
            If Not lngFileSize < 799900 Then 'Specific number to when file purge of the backups start
                MyFile.Close()
                strBackupFile = App_Path() & "\Histogram.txt"
                FileCopy(strBackupFile, App_Path() & "\Histogram_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & ".txt")
                Kill(App_Path() & "\Histogram.txt")
                MyFile = System.IO.File.CreateText(App_Path() & "Histogram.txt")
                sTemp = "***Histogram Data**" & vbNewLine & _
                    "Each timestamp includes 1 dataset: " & vbNewLine & _
                    "Histogram Data"
                MyFile.Write(sTemp & vbNewLine)
            End If
            intLen = Len(strErrorText) + 21
            sTemp = Format(Now, "MM/dd/yy@hh:mm:ss") & "  " & strErrorText
            MyFile.Write(sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        Else
            MyFile.Close()
            strBackupFile = App_Path() & "\Histogram.txt"
            FileCopy(strBackupFile, App_Path() & "\Histogram_" & Format(System.DateTime.Now.Month(), "00") & Format(System.DateTime.Now.Day(), "00") & Format(System.DateTime.Now.Year(), "00") & Format(System.DateTime.Now.Hour(), "00") & ".txt")
            Kill(App_Path() & "\Histogram.txt")
            MyFile = System.IO.File.CreateText(App_Path() & "Histogram.txt")
            sTemp = "***Histogram Data**" & vbNewLine & _
                "Each timestamp includes 1 dataset: " & vbNewLine & _
                "Histogram Data"
            MyFile.Write(sTemp & vbNewLine)

            intLen = Len(strErrorText) + 21
            sTemp = Format(Now, "MM/dd/yy hh:mm:ss") & "  " & strErrorText
            MyFile.Write(sTemp & vbNewLine)
            intMax = 97 ' - bug 192 fix
        End If
        MyFile.Close()
    End Sub
    Private Sub chkLogProfile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogProfile.CheckedChanged
        ' Turning logging on forces the auto checkbox on and starts Timer2 with gRefresh set, but
        ' only if auto was off. Unchecking logging changes nothing here.
        If chkLogProfile.Checked = True Then
            If chkAutoTD.Checked = False Then
                chkAutoTD.Checked = True
                Timer2.Enabled = True
                gRefresh = True
            End If
        End If
    End Sub

    Private Sub nudDetector_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As Object, ByVal e As ChartDirector.WinViewPortEventArgs)

    End Sub

    ''' <summary>
    ''' Run and freeze share one handler. StartStopRag reads their Checked states to decide which
    ''' mode applies.
    ''' </summary>
    Private Sub runPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runPB.Click, freezePB.Click
        StartStopRag()
    End Sub
    Private Sub StartStopRag()
        ' The samplePeriod value is used directly as the millisecond interval of both timers, so
        ' it must be at least 1.
        dataRateTimer.Interval = samplePeriod.Value
        chartUpdateTimer.Interval = samplePeriod.Value
        MDINGN.RunTopTimer.Enabled = False
        Thread.Sleep(50)


        mLogdata = True
        ' Unless the instrument counter happens to read -99, the first RefreshDenDataRag sees a
        ' change and calls RagChart.
        mOldProfileCount = -99

        Cursor = Cursors.WaitCursor

        ' gTryOut is shared, so it is reset before each retry loop. With the test gTryOut < 3,
        ' each read is tried at most three times, sleeping 100 ms after every failure. Failures
        ' leave gTryOut at 1, then 2, then 3; the third beeps and abandons the start before the
        ' timers are enabled or disabled.
        gTryOut = 0
Step1:
        If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) = False Then
            Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then GoTo Step1 'try 3 times
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        Else
            ' The bin count is written to the text box, and the code below reads it back from
            ' there for all sizing.
            txtBinNumber.Text = gIntValStruc.IntVal(0)
        End If


        Thread.Sleep(50)

        gTryOut = 0
Step2:
        ' Two real values come back: the bin size in slot 0 and the progress percentage in slot 1.
        If MDINGN.ModbusRead(51825, 2, 4, gRealtype, gSwapByte) = False Then
            Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then GoTo Step2 'try 3 times
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        Else
            txtBinSize.Text = gRealValStruc.RealVal(0)
            percent = gRealValStruc.RealVal(1)
            txtProgress2.Text = percent
        End If
        ' percent must lie between the Minimum and Maximum of ProgressBar2, or setting Value
        ' throws.
        ProgressBar2.Value = percent

        Thread.Sleep(50)
        ' A zero or negative count falls back to 96 bins before any array is sized.
        If txtBinNumber.Text <= 0 Then txtBinNumber.Text = 96

        Cursor = Cursors.Default
        ' Usable bins exclude both dead-zone bin counts and one more. With 96 bins, mTopDeadBin 5
        ' and mBottomDeadBin 3, this gives 87 bins counted from mStartBin = 3.
        mActualBin = txtBinNumber.Text - mTopDeadBin - mBottomDeadBin - 1
        mStartBin = mBottomDeadBin
        ' ReDim without Preserve discards earlier data. An upper bound of n-1 gives exactly n
        ' elements, one per bin.
        ReDim sngProfile(txtBinNumber.Text - 1)
        ReDim sngElevation(txtBinNumber.Text - 1)

        ' IIf evaluates both branches. The checked button turns light green and the other takes
        ' its parent's color.
        runPB.BackColor = IIf(runPB.Checked, Color.LightGreen, runPB.Parent.BackColor)
        freezePB.BackColor = IIf(freezePB.Checked, Color.LightGreen, freezePB.Parent.BackColor)

        ' Both timers run only in run mode, and freeze leaves them stopped.
        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked

        ' Freeze also clears gReadContinue and unchecks rag logging. Run draws once immediately
        ' instead of waiting a full interval.
        If freezePB.Checked Then
            gReadContinue = False
            chkLogRagData.Checked = False
        Else
            RefreshDenDataRag()
        End If


    End Sub
    Private Sub samplePeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles samplePeriod.ValueChanged
        ' Keeps both timers on the same period, as StartStopRag does.
        chartUpdateTimer.Interval = samplePeriod.Value
        dataRateTimer.Interval = samplePeriod.Value
    End Sub

    Private Sub dataRateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataRateTimer.Tick
        ' gReadContinue is raised on every tick, including the tick that finds freeze checked.
        gReadContinue = True
        ' At a tick, nextDataTime is never left ahead of the clock: if it is at or past Now, it is
        ' pulled back to Now. RefreshDenDataRag then advances it by the interval plus 50 ms.
        If (nextDataTime >= Now) Then
            nextDataTime = Now
        End If

        ' The timer switches itself off once freeze is checked, so that tick does no refresh.
        If freezePB.Checked = True Then
            dataRateTimer.Enabled = False
        Else
            RefreshDenDataRag()
        End If
    End Sub
    ''' <summary>
    ''' Runs one sampling cycle: checks the instrument's profile counter, updates the progress
    ''' display, redraws the rag chart only when the counter changed, then appends one point to each
    ''' active chart series and redraws WinChartViewer7.
    ''' </summary>
    Private Sub RefreshDenDataRag()
        Thread.Sleep(10) 'this part is important to make the timer work

        ' A new counter value marks fresh profile data, and an unchanged one clears mLogdata so
        ' RagChart is skipped. A failed read beeps and returns before any series is shifted, so
        ' that tick adds no chart point.
        If MDINGN.ModbusRead(50020, 1, 4, gInttype, gSwapByte) = True Then
            If Not mOldProfileCount = gIntValStruc.IntVal(0) Then
                mOldProfileCount = gIntValStruc.IntVal(0)
                mLogdata = True
            Else
                mLogdata = False
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        Thread.Sleep(50)
        'Read and display progress bar value
        If MDINGN.ModbusRead(51827, 1, 4, gRealtype, gSwapByte) = True Then
            percent = gRealValStruc.RealVal(0)
            txtProgress2.Text = percent
        Else
            ' A failed progress read only beeps. percent keeps its previous value, and the bar
            ' below is set from it.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
        End If
        ProgressBar2.Value = percent

        If mLogdata Then
            Thread.Sleep(50)
            mLogdata = False
            ' The data timer is stopped while RagChart runs and then re-enabled, which also
            ' restarts its interval count.
            dataRateTimer.Enabled = False
            RagChart()
            dataRateTimer.Enabled = True
            mLogdata = False
        End If
        ' The cbxLayer index decides how many series pairs advance. Index 0 or no selection moves
        ' series 1 and 2, index 1 adds series 3 and 4, and index 2 or above adds series 5 and 6.
        shiftData(dataSeries1, data1)
        shiftData(dataSeries2, data2)
        If Not cbxLayer.SelectedIndex < 1 Then
            shiftData(dataSeries3, data3)
            shiftData(dataSeries4, data4)
        End If
        If Not cbxLayer.SelectedIndex < 2 Then
            shiftData(dataSeries5, data5)
            shiftData(dataSeries6, data6)
        End If
        ' The time axis is shifted on every cycle that reaches this point, in step with series 1
        ' and 2.
        shiftData(timeStamps, Now)
        ' With a 1000 ms interval, nextDataTime moves 1050 ms ahead.
        nextDataTime = nextDataTime.AddMilliseconds(dataRateTimer.Interval + 50)

        drawChart1(WinChartViewer7)

        On Error Resume Next

    End Sub

End Class
