' Drives a step-by-step calibration wizard over a TabControl whose pages are removed and
' re-inserted to show one step at a time. The input chosen by radio button sets mCalibrateType (0
' to 5), and the 2- or 3-point choice sets mCALPoint. btnNext advances the shared page counter
' mTabpage. Each submit button checks the two text boxes for its point, stages them in
' gRealValStruc and writes them through MDINGN.ModbusWrite to a register block chosen by
' mCalibrateType. The Next button sets mCalFlag once the engineering password passes, and closing
' the form then writes zero to a fixed list of integer registers.
Partial Public Class frmCalibrate
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit1.Click
        ' Any runtime error continues at the next statement, so a fault in a cursor or button call
        ' does not stop the write sequence; the explicit Exit Sub checks are what end the method
        ' early.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Both values must parse as numbers before anything is written. On bad input the buttons
        ' keep their state and the user can correct the text and submit again.
        If Not IsNumeric(txtEUMinValue1.Text) OrElse Not IsNumeric(txtRawMinValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Submit and freeze are locked and Start is re-enabled before the write. Any write failure
        ' below reverses Submit and Start so the point can be retried.
        btnSubmit1.Enabled = False
        btnFreezeCount1.Enabled = False
        btnStartCAL1.Enabled = True
        btnNext.Focus()
        ' The min-point address for each input type is a base plus zero. Types 0 to 3 step by 32
        ' from 3011, and types 4 and 5 step by 32 from 4011. The mid and max handlers use the same
        ' bases plus 4 and plus 8, e.g. type 1 gives 3043, 3047 and 3051.
        Select Case mCalibrateType
            Case 0
                ' The text is implicitly converted into the two RealVal slots, which are filled
                ' just before the write call that uses gRealtype.
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(3011, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 1
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(3043, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 2
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(3075, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 3
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(3107, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 4
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(4011, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 5
                gRealValStruc.RealVal(0) = txtEUMinValue1.Text
                gRealValStruc.RealVal(1) = txtRawMinValue1.Text
                If Not MDINGN.ModbusWrite(4043, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit1.Enabled = True
                    btnStartCAL1.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select
        ' WriteFlash runs after the Select even when mCalibrateType matched no case, so it is
        ' reached whenever the inputs were numeric and no write failed.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts live capture for the mid point. Timer1 is enabled with mCalibratePoint = 2 and
    ''' gRefresh set, and only then can the freeze button for this point be used.
    ''' </summary>
    Private Sub btnStartCAL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL2.Click

        Timer1.Enabled = True
        mCalibratePoint = 2

        gRefresh = True

        btnFreezeCount2.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as the mid-point start, but for the max point (mCalibratePoint = 3) and its own freeze
    ''' button.
    ''' </summary>
    Private Sub btnStartCAL3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL3.Click
        Timer1.Enabled = True
        mCalibratePoint = 3

        gRefresh = True
        btnFreezeCount3.Enabled = True
    End Sub


    Private Sub btnRefreshAI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAI1.Click
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the form is always forced back to Normal state and pinned at x
    ''' = 0. Its y offset is the negative of the main label's height minus 5, e.g. a 20-pixel label
    ''' gives y = -25.
    ''' </summary>
    Private Sub frmCalibrate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim newLocation As New Point
        newLocation.X = 0
        newLocation.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = newLocation
    End Sub

    ''' <summary>
    ''' Cleanup after the form is disposed, reached through btnCancel or any other close. When
    ''' mCalFlag is set, zero is written to nine single integer registers in a fixed order: 6, 16,
    ''' 26, 36, 2006, 2016, 66, 76, 86.
    ''' </summary>
    Private Sub frmCalibrate_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        On Error Resume Next
        MDINGN.Refresh()
        gApp = 1
        ' mCalFlag is only set once the Next button has passed the password check, so a form
        ' closed before that skips every register write.
        If Not mCalFlag Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = 0
        ' Each write must succeed before the next is tried. The first failure beeps and returns,
        ' leaving the later registers unwritten and skipping the final refresh.
        If Not MDINGN.ModbusWrite(6, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(16, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(26, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(36, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(2006, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(2016, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = 0
        If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        ' A short pause before the main window refreshes, after all nine writes have succeeded.
        Threading.Thread.Sleep(50)
        MDINGN.Refresh()


    End Sub

    ''' <summary>
    ''' Resets the wizard to its first page. mTabpage and mCALPoint go to 0 and mCalFlag is cleared,
    ''' and all tabs except TabPage1 are removed from the control. The label and type text match the
    ''' first input radio button (type 0).
    ''' </summary>
    Private Sub frmCalibrate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gApp = 1
        MDINGN.lblinfo.Text = "Calibration"
        btnNext.Enabled = True
        btnBack.Enabled = False
        TabPage1.Text = "Select CAL Type and CAL points"
        txtCALType.Text = " Calibrate Current Input #1(mA)"
        gCalibrate = True
        btnNext.Text = "Next"
        mTabpage = 0
        mCALPoint = 0
        mCalFlag = False
        ' TabPage1 is shown first and every other page is then hidden. After this the TabControl
        ' holds TabPage1 only, whatever the designer placed in it.
        ShowTabPage(TabPage1)
        HideTabPage(TabPage2)
        HideTabPage(TabPage3)
        HideTabPage(TabPage4)
        HideTabPage(TabPage5)
        HideTabPage(TabPage6)
        HideTabPage(TabPage7)
        HideTabPage(TabPage8)
        HideTabPage(TabPage9)
    End Sub

    ''' <summary>
    ''' Mid-point counterpart of btnSubmit1: same validation, button handling and flash write, with
    ''' register addresses 4 higher than the min point for the same input type.
    ''' </summary>
    Private Sub btnSubmit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit2.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        If Not IsNumeric(txtEUMidValue1.Text) OrElse Not IsNumeric(txtRawMidValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmit2.Enabled = False
        btnFreezeCount2.Enabled = False
        btnStartCAL2.Enabled = True
        btnNext.Focus()
        Select Case mCalibrateType
            Case 0
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(3015, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 1
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(3047, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 2
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(3079, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 3
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(3111, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 4
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(4015, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 5
                gRealValStruc.RealVal(0) = txtEUMidValue1.Text
                gRealValStruc.RealVal(1) = txtRawMidValue1.Text
                If Not MDINGN.ModbusWrite(4047, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit2.Enabled = True
                    btnStartCAL2.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Max-point submit, the last step of a calibration run. It validates and writes the max pair
    ''' at the min-point address plus 8, then calls LeaveCAL and marks the run as completed in the
    ''' type text. It has no WriteFlash call after the write.
    ''' </summary>
    Private Sub btnSubmit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit3.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        If Not IsNumeric(txtEUMaxValue1.Text) OrElse Not IsNumeric(txtRawMaxValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmit3.Enabled = False
        btnFreezeCount3.Enabled = False
        btnStartCAL3.Enabled = True
        btnNext.Focus()
        ' Unlike the min and mid handlers, the pair is staged once before the Select because every
        ' case writes the same two values.
        gRealValStruc.RealVal(0) = txtEUMaxValue1.Text
        gRealValStruc.RealVal(1) = txtRawMaxValue1.Text

        ' When mCalibrateType matches no case, nothing is written but LeaveCAL and the completion
        ' text below still run.
        Select Case mCalibrateType
            Case 0
                If Not MDINGN.ModbusWrite(3019, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 1
                If Not MDINGN.ModbusWrite(3051, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 2
                If Not MDINGN.ModbusWrite(3083, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 3
                If Not MDINGN.ModbusWrite(3115, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 4
                If Not MDINGN.ModbusWrite(4019, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 5
                If Not MDINGN.ModbusWrite(4051, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnSubmit3.Enabled = True
                    btnStartCAL3.Enabled = False
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select


        LeaveCAL()
        ' Back is disabled once the max point is stored, so the user can only move forward, which
        ' wraps to the first page.
        btnBack.Enabled = False
        ' The original type text is saved in mstrtemp only if it is not already marked. A repeat
        ' submit therefore keeps one prefix, e.g. " Calibrate Current Input #1(mA)" becomes "
        ' Completed Calibrate Current Input #1(mA)" and stays that way. btnNext restores mstrtemp
        ' when it wraps to the first page.
        If Not txtCALType.Text.StartsWith(" Completed") Then mstrtemp = txtCALType.Text
        txtCALType.Text = " Completed" & mstrtemp


    End Sub

    ''' <summary>
    ''' Dispose triggers frmCalibrate_Disposed, so cancelling after the password step still runs the
    ''' zero-register writes there.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        LeaveAll()
        gRefresh = False
        gCalibrate = False
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Each input radio button maps to one mCalibrateType value and a matching label. Types 0 to 3
    ''' are plain inputs and clear mDetectFlag.
    ''' </summary>
    Private Sub rbCALAI1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAI1.CheckedChanged
        If rbCALAI1.Checked Then
            mCalibrateType = 0
            txtCALType.Text = " Calibrate Current Input #1(mA)"
            mDetectFlag = False

        End If
    End Sub

    Private Sub rbCALAI2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAI2.CheckedChanged
        If rbCALAI2.Checked Then
            mCalibrateType = 1
            txtCALType.Text = " Calibrate Current Input #2(mA)"
            mDetectFlag = False
        End If
    End Sub

    Private Sub rbCALAI3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAI3.CheckedChanged
        If rbCALAI3.Checked Then
            mCalibrateType = 2
            txtCALType.Text = " Calibrate Vdc Input #1(Volt)"
            mDetectFlag = False
        End If
    End Sub

    Private Sub rbCALAI4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAI4.CheckedChanged
        If rbCALAI4.Checked Then
            mCalibrateType = 3
            txtCALType.Text = " Calibrate Vdc Input #2(Volt)"
            mDetectFlag = False
        End If
    End Sub


    ''' <summary>
    ''' Detector types (4 and 5) force rbDet1 on and set mDetectFlag before CheckDet runs.
    ''' mCalibrateType is set only after rbDet1 changes, so any handler on rbDet1 sees the previous
    ''' type.
    ''' </summary>
    Private Sub rbCALAIDet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAIDet.CheckedChanged
        If rbCALAIDet.Checked Then
            rbDet1.Checked = True
            mCalibrateType = 4
            txtCALType.Text = "Detector#1 Calibrate Current Input(mA)"
            mDetectFlag = True
            CheckDet()
        End If
    End Sub

    Private Sub rbCALAIRTD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCALAIRTD.CheckedChanged
        If rbCALAIRTD.Checked Then
            rbDet1.Checked = True
            mCalibrateType = 5
            txtCALType.Text = "Detector #1 Calibrate RTD(°C)"
            mDetectFlag = True
            CheckDet()
        End If
    End Sub

    ''' <summary>
    ''' Hiding removes the page from the collection; the TabPage object stays alive so it can be
    ''' re-inserted later.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then
            TabControl1.TabPages.Remove(tp)
        End If
    End Sub

    ''' <summary>
    ''' Appends at the end, because the index equals the current count, which InsertTabPage accepts.
    ''' </summary>
    Private Sub ShowTabPage(ByVal tp As TabPage)
        ShowTabPage(tp, TabControl1.TabPages.Count)
    End Sub

    ''' <summary>
    ''' Does nothing if the page is already present, so showing a visible page neither moves it nor
    ''' selects it.
    ''' </summary>
    Private Sub ShowTabPage(ByVal tp As TabPage, ByVal index As Integer)
        If TabControl1.TabPages.Contains(tp) Then
        Else
            InsertTabPage(tp, index)
        End If
    End Sub

    ''' <summary>
    ''' The index is checked against the count before the page is added, so index == count means
    ''' append. The page is added at the end and then swapped one place left at a time until it
    ''' reaches index. E.g. with 3 pages and index 1, it lands at 3 and is swapped to 2, then to 1.
    ''' The inserted page is always selected.
    ''' </summary>
    Private Sub InsertTabPage(ByVal tabpage As TabPage, ByVal index As Integer)
        If (index < 0) Or (index > TabControl1.TabCount) Then
            Throw New ArgumentException("Index out of Range.")
        End If

        TabControl1.TabPages.Add(tabpage)

        If index < TabControl1.TabCount - 1 Then
            Do Until TabControl1.TabPages.IndexOf(tabpage) = index
                SwapTabPages(tabpage, TabControl1.TabPages(TabControl1.TabPages.IndexOf(tabpage) - 1))
            Loop
        End If

        TabControl1.SelectedTab = tabpage

    End Sub
    ''' <summary>
    ''' Both pages must already be in the collection. Their slots are exchanged through the
    ''' collection indexer using positions read before either assignment.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        If (Not TabControl1.TabPages.Contains(tp1)) Or Not (TabControl1.TabPages.Contains(tp2)) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        End If

        Dim index1 As Integer = TabControl1.TabPages.IndexOf(tp1)
        Dim index2 As Integer = TabControl1.TabPages.IndexOf(tp2)
        TabControl1.TabPages(index1) = tp2
        TabControl1.TabPages(index2) = tp1

    End Sub

    ''' <summary>
    ''' Wizard navigation. mTabpage is incremented, the page for the old value (mTabpage - 1) is
    ''' hidden, and the page for the new value is shown. The hide step can rewrite mTabpage to skip
    ''' pages. Pages 0 to 3 are the plain path (select, min, mid, max). Pages 4 to 6 are the second
    ''' point set, 7 is completed and 8 is select detector.
    ''' </summary>
    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        On Error Resume Next
        ' The password gate comes first, so nothing below runs, including setting mCalFlag, until
        ' it passes.
        If Not MDINGN.CheckEngPassword Then Exit Sub
        Threading.Thread.Sleep(100)
        ' From here on, disposing the form performs the zero-register writes in
        ' frmCalibrate_Disposed.
        mCalFlag = True
        gRefresh = False
        MDINGN.lblinfo.Text = "Calibrate"
        btnAbortCAL.Enabled = True
        mTabpage = mTabpage + 1

        ' Leaving the max page (old value 3) wraps back to the selection page, and the type text
        ' loses its " Completed" prefix via mstrtemp.
        If mTabpage = 4 Then
            mTabpage = 0
            HideTabPage(TabPage4)
            btnNext.Text = "Next"
            btnBack.Enabled = False
            ShowTabPage(TabPage1)
            txtCALType.Text = mstrtemp
            Exit Sub
        End If
        ' A counter reaching 8 by increment (leaving TabPage8) also wraps to the selection page,
        ' but without restoring the type text.
        If mTabpage = 8 Then
            mTabpage = 0
            HideTabPage(TabPage8)
            btnNext.Text = "Next"
            btnBack.Enabled = False
            ShowTabPage(TabPage1)
            Exit Sub
        End If

        Select Case mTabpage - 1
            Case 0
                HideTabPage(TabPage1)
                btnBack.Enabled = True
                txtEUMinValue1.Enabled = False
                txtEUMidValue1.Enabled = False
                txtEUMaxValue1.Enabled = False
                ' From the selection page, detector types 4 and 5 jump mTabpage to 8, so the
                ' second Select shows TabPage9. A type of 6 or more jumps to 4, which shows
                ' TabPage5. Other types keep 1 and go to the min page.
                If mCalibrateType >= 6 Then
                    mTabpage = 4
                ElseIf mCalibrateType >= 4 Then
                    mTabpage = 8
                End If

            Case 1
                HideTabPage(TabPage2)
                ' Two-point mode (mCALPoint = 0) skips the mid step. Leaving the min page moves
                ' mTabpage from 2 to 3, so the max page is shown next.
                If mCALPoint = 0 Then
                    mTabpage = mTabpage + 1
                End If

            Case 2
                HideTabPage(TabPage3)
            Case 3
                HideTabPage(TabPage4)
            Case 4
                HideTabPage(TabPage5)
                If mCALPoint = 0 Then
                    mTabpage = mTabpage + 1
                End If
            Case 5
                HideTabPage(TabPage6)
            Case 6
                HideTabPage(TabPage7)
            Case 7
                HideTabPage(TabPage8)
            Case 8
                HideTabPage(TabPage9)
                ' Leaving the detector page resets mTabpage to 1 so the next Select shows the
                ' plain min page. E.g. a detector type goes select, then detector, then min.
                mTabpage = 1
        End Select

        ' Each newly shown page starts with Submit and Freeze disabled and Start enabled, so a
        ' point must be captured before it can be submitted.
        Select Case mTabpage - 1
            Case 0
                ShowTabPage(TabPage2)
                TabPage2.Text = " CAL Min Point        "
                btnSubmit1.Enabled = False
                btnFreezeCount1.Enabled = False
                btnStartCAL1.Enabled = True
                Next1()
            Case 1
                ShowTabPage(TabPage3)
                TabPage3.Text = " CAL Mid Point       "
                btnSubmit2.Enabled = False
                btnFreezeCount2.Enabled = False
                btnStartCAL2.Enabled = True
            Case 2
                ShowTabPage(TabPage4)
                TabPage4.Text = " CAL Max Point    "
                btnSubmit3.Enabled = False
                btnFreezeCount3.Enabled = False
                btnStartCAL3.Enabled = True
            Case 3
                ShowTabPage(TabPage5)
                TabPage5.Text = " CAL Min Point        "
                btnSubmit4.Enabled = False
                btnFreezeCount4.Enabled = False
                btnStartCAL4.Enabled = True
                Next1()
            Case 4
                ShowTabPage(TabPage6)
                TabPage6.Text = " CAL Mid Point       "
                btnSubmit5.Enabled = False
                btnFreezeCount5.Enabled = False
                btnStartCAL5.Enabled = True
            Case 5
                ShowTabPage(TabPage7)
                TabPage7.Text = " CAL Max Point    "
                btnSubmit6.Enabled = False
                btnFreezeCount6.Enabled = False
                btnStartCAL6.Enabled = True
            Case 6
                ShowTabPage(TabPage8)
                TabPage8.Text = " CAL Point Completed   "
                btnNext.Enabled = False
                btnBack.Enabled = False
            Case 7
                ShowTabPage(TabPage9)
                TabPage9.Text = " Select Detector   "
                btnNext.Enabled = True
                btnBack.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Returns to the selection page without a password check. It hides only TabPage2 to TabPage4,
    ''' so a page from the detector path stays in the control alongside TabPage1.
    ''' </summary>
    Private Sub btnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMain.Click
        On Error Resume Next
        btnNext.Enabled = True
        btnBack.Enabled = False
        btnNext.Text = "Next"
        mTabpage = 0
        txtEUMinValue1.Enabled = False
        txtEUMidValue1.Enabled = False
        txtEUMaxValue1.Enabled = False
        ShowTabPage(TabPage1)
        HideTabPage(TabPage2)
        HideTabPage(TabPage3)
        HideTabPage(TabPage4)
        gApp = 1
    End Sub


    ''' <summary>
    ''' mCALPoint 0 is the two-point run that btnNext uses to skip the mid-point pages; 1 keeps all
    ''' three points.
    ''' </summary>
    Private Sub rb2PontCAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2PontCAL.CheckedChanged
        If rb2PontCAL.Checked Then
            mCALPoint = 0
        End If
    End Sub

    Private Sub rb3PontCAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3PontCAL.CheckedChanged
        If rb3PontCAL.Checked Then
            mCALPoint = 1
        End If
    End Sub

End Class
