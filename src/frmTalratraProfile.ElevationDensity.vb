' Drives a histogram and density-profile screen that exchanges values with a device over Modbus
' through MDINGN. Each submit handler checks the engineering password, converts text boxes into
' the shared gIntValStruc or gRealValStruc buffers, writes them at fixed register addresses, and
' calls WriteFlash only after every write in its sequence has succeeded. Start turns histogram
' logging on through bolStop, mRefresh and Timer1; Stop and a tab change turn the flags and
' buttons back. RefreshD reads the unit registers, labels both axes, and hands sngProfile to
' DrawElevationDensity, which paints one horizontal bar per bin.
Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-bin buffers with indexes 0 to 383, so they hold 384 bins; the bin-number submit rejects
    ''' any count above that length.
    ''' </summary>
    Dim sngHistogram(383) As Single
    Dim sngHistogramCAL(383) As Single
    Dim sngHistogramCAL1(383) As Single
    Dim sngHistogramCAL2(383) As Single
    ''' <summary>
    ''' Density per bin, index 0 being bin 1. Its first slot sets the scale for both the axis labels
    ''' and the bar lengths.
    ''' </summary>
    Dim sngProfile(383) As Single
    Dim sngElevation(383) As Single

    ''' <summary>
    ''' Puts the form into logging mode. Bolstop False and mRefresh True are the flags the logging
    ''' code reads, and Timer1 drives the collection. Submit, refresh and the auto-check box are
    ''' locked until Stop or a tab change re-enables them.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        btnStart.Enabled = False
        btnStop.Enabled = True
        btnSubmitDG.Enabled = False
        btnRefreshDG.Enabled = False
        chkAutoTC.Enabled = False
        chkAutoTC.Checked = False
        bolStop = False
        lblCollect.ForeColor = Color.Green
        lblCollect.Text = "Histogram Log On"
        gRefresh = False
        mRefresh = True
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Reverses the flags and button states set by Start, so Submit and Refresh become usable
    ''' again.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        btnStart.Enabled = True
        bolStop = True
        lblCollect.ForeColor = Color.Red
        lblCollect.Text = "Histogram Log Off"
        mRefresh = False
        btnSubmitDG.Enabled = True
        btnRefreshDG.Enabled = True
        btnStop.Enabled = False
        chkAutoTC.Enabled = True

    End Sub

    Private Sub btnSumitDG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDG.Click
        ' Errors raised by the text conversions resume at the next statement, and the submit then
        ' stops with a beep before the write, as it does for a bin count above the 384 the buffers
        ' hold.
        On Error Resume Next

        ' Nothing is written unless the engineering password check passes.
        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        Err.Clear()
        ' The text is converted implicitly to an integer. A non-numeric entry raises an error,
        ' which shows up in Err.Number on the next line.
        gIntValStruc.IntVal(0) = txtBinNumber.Text
        ' OrElse short-circuits, so the Modbus write is attempted only after the conversion
        ' succeeded and the count fits the 384-slot buffers. A count of exactly 384 still passes.
        If Err.Number <> 0 OrElse gIntValStruc.IntVal(0) > sngHistogram.Length OrElse Not MDINGN.ModbusWrite(50113, 1, 16, ModbusEndian.BigEndian, gSwapByte) Then 'Set the Detector Bin Number
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Me.Cursor = Cursors.WaitCursor
        ' Reached only after the bin-number write succeeded, so a failed write never reaches the
        ' flash step.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub


    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Owner drawing hands all tab header painting to TabControl1_DrawItem.
        TabControl1.DrawMode() = TabDrawMode.OwnerDrawFixed
        ' Add any initialization after the InitializeComponent() call.
        MDINGN.lblinfo.Text = "TalratraPro Histogram & Density Profile Graphic"
    End Sub


    Dim dataSeries1(sampleSize - 1) As Double
    Dim dataSeries2(sampleSize - 1) As Double
    Dim dataSeries3(sampleSize - 1) As Double
    Dim dataSeries4(sampleSize - 1) As Double
    Dim dataSeries5(sampleSize - 1) As Double
    Dim dataSeries6(sampleSize - 1) As Double
    Dim dataSeries7(sampleSize - 1) As Double
    Dim dataSeries8(sampleSize - 1) As Double
    Dim dataSeries9(sampleSize - 1) As Double
    Dim dataSeries10(sampleSize - 1) As Double
    Dim dataSeriesA(sampleSize - 1) As Double
    Dim dataSeriesB(sampleSize - 1) As Double
    Dim dataSeriesC(sampleSize - 1) As Double

    Dim timeStamps(sampleSize - 1) As Date
    Dim nextDataTime As Date = Date.Now
    ''' <summary>
    ''' Paints each tab header. The text is centred in a rectangle shifted 2 px down. The selected
    ''' tab's text is blue and the others use their page's ForeColor.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl1.TabPages(e.Index)
        Dim br As Brush

        Dim sf As StringFormat = New StringFormat()
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)

        sf.Alignment = StringAlignment.Center

        Dim headerText As String = tp.Text

        If (TabControl1.SelectedIndex = e.Index) Then

            br = New SolidBrush(Color.Transparent)

            g.FillRectangle(br, e.Bounds)
            br.Dispose()

            br = New SolidBrush(Color.Blue)

            g.DrawString(headerText, TabControl1.Font, br, r, sf)

        Else

            br = New SolidBrush(Color.Transparent)

            g.FillRectangle(br, e.Bounds)
            br.Dispose()

            br = New SolidBrush(tp.ForeColor)

            g.DrawString(headerText, TabControl1.Font, br, r, sf)

        End If
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' The Contains check makes a second call for a page already removed do nothing. Removing the
    ''' page is what hides it.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then TabControl1.TabPages.Remove(tp)

    End Sub

    ''' <summary>
    ''' Writes four groups in order: vessel geometry, detector length unit, orientation, and
    ''' rag-layer density limits. The first failure beeps and stops. Earlier writes are not undone,
    ''' and WriteFlash runs only if all four succeeded.
    ''' </summary>
    Private Sub btnSubmitD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitD.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(50)
        ' Clearing Err here means only the conversions below can trip the check after them.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtVesselRadius.Text
        gRealValStruc.RealVal(1) = txtVesselOuterDiameter.Text
        gRealValStruc.RealVal(2) = txtVesselWallThickness.Text
        gRealValStruc.RealVal(4) = txtInsulationThickness.Text
        gRealValStruc.RealVal(5) = txtLinerThickness.Text

        gRealValStruc.RealVal(8) = txtStartPosition.Text
        gRealValStruc.RealVal(9) = txtTouchAngle.Text
        gRealValStruc.RealVal(10) = txtTouchPosition.Text
        gRealValStruc.RealVal(11) = txtDetectorLength.Text

        ' Twelve values go out from slot 0. Slots 3, 6 and 7 are not set above, so they carry
        ' whatever gRealValStruc already held.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(52317, 12, 16, , ) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(50)
        ' The combo box indexes are sent as raw integers, so the item order in each list must
        ' match the codes the device expects.
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit.SelectedIndex

        If Not MDINGN.ModbusWrite(50105, 1, 16, ModbusEndian.BigEndian, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(50)
        gIntValStruc.IntVal(0) = cbxOriention.SelectedIndex

        If Not MDINGN.ModbusWrite(50107, 1, 16, ModbusEndian.BigEndian, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        Err.Clear()
        gRealValStruc.RealVal(0) = txtMinRagLayerDensity.Text
        gRealValStruc.RealVal(1) = txtMaxRagLayerDensity.Text

        ' Ten values are written but only slots 0 and 1 are refreshed. The other eight still hold
        ' what the geometry step left in gRealValStruc.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(52357, 10, 16, , ) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Any tab change first reads the top and bottom dead-zone bins, then resets the logging state
    ''' the same way Stop does, and also turns off Timer1, Timer2 and the auto-refresh boxes.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        On Error Resume Next

        Threading.Thread.Sleep(50)
        gTryOut = 0
ReadAgain:
        ' Retries on failure: gTryOut goes 1, 2, 3 across failures, so the read is tried three
        ' times, 100 ms apart. After the third failure the handler beeps and leaves before the
        ' timers and buttons are reset.
        If MDINGN.ModbusRead(50119, 2, 3, gUInttype, gSwapByte) = True Then
            mTopDeadBin = gUIntValStruc.IntVal(0)
            mBottomDeadBin = gUIntValStruc.IntVal(1)
            txtTopDeadZone.Text = mTopDeadBin
            txtBottomDeadZone.Text = mBottomDeadBin
        Else
            Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then GoTo ReadAgain
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmitDen.Enabled = True

        ' Each tab starts frozen with its logging checkbox cleared. The vessel tab also reloads
        ' its geometry and the rag-layer tab reloads its densities.
        If Me.TabControl1.SelectedTab Is TabPage1 Then
            RefreshVessel()
            chkLogRagData.Checked = False
            runPB.Checked = False
            freezePB.Checked = True
            ' The colour reflects the checked state just set, so after this block freeze is green
            ' and run takes its parent's colour.
            runPB.BackColor = IIf(runPB.Checked = True, Color.LightGreen, runPB.Parent.BackColor)
            freezePB.BackColor = IIf(freezePB.Checked = True, Color.LightGreen, freezePB.Parent.BackColor)
        ElseIf Me.TabControl1.SelectedTab Is TabPage2 Then
            chkLogRagData.Checked = False
            runPB.Checked = False
            freezePB.Checked = True
            runPB.BackColor = IIf(runPB.Checked = True, Color.LightGreen, runPB.Parent.BackColor)
            freezePB.BackColor = IIf(freezePB.Checked = True, Color.LightGreen, freezePB.Parent.BackColor)
        ElseIf Me.TabControl1.SelectedTab Is TabPage3 Then
            chkLogRagData.Checked = False
            runPB.Checked = False
            freezePB.Checked = True
            chkLogHistogram.Checked = False
            runPB.BackColor = IIf(runPB.Checked = True, Color.LightGreen, runPB.Parent.BackColor)
            freezePB.BackColor = IIf(freezePB.Checked = True, Color.LightGreen, freezePB.Parent.BackColor)
        ElseIf Me.TabControl1.SelectedTab Is TabPage5 Then
            ReadRagLayerDensity()
            chkLogHistogram.Checked = False
        End If

        Timer2.Enabled = False
        Timer1.Enabled = False
        chkAutoT.Checked = False
        chkAutoTD.Checked = False
        chkAutoTC.Checked = False

        btnStart.Enabled = True
        btnStop.Enabled = False
        chkAutoTC.Enabled = True

        bolStop = True

        lblCollect.ForeColor = Color.Red
        lblCollect.Text = "Histogram Log Off"
        mRefresh = False
        btnSubmitDG.Enabled = True
        btnRefreshDG.Enabled = True

    End Sub


    ''' <summary>
    ''' Clears the shared read and refresh flags before disposing the form, so other code that
    ''' checks those flags sees the form as gone.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Row indexes 1, 3, 5 and so on (every second row on screen) get the light-yellow style. A new
    ''' style object is built on every paint.
    ''' </summary>
    Private Sub DataGridView1_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView1.RowPrePaint
        Dim oddRowStyle1 As New DataGridViewCellStyle()
        oddRowStyle1.BackColor = Color.Crimson
        oddRowStyle1.ForeColor = Color.DarkKhaki

        Dim oddRowStyle As New DataGridViewCellStyle()
        oddRowStyle.BackColor = Color.LightYellow
        oddRowStyle.ForeColor = Color.Black

        If ((e.RowIndex Mod 2) <> 0) Then
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle = oddRowStyle
        End If
    End Sub

    Private Sub DataGridView2_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView2.RowPrePaint
        Dim oddRowStyle1 As New DataGridViewCellStyle()
        oddRowStyle1.BackColor = Color.Crimson
        oddRowStyle1.ForeColor = Color.DarkKhaki

        Dim oddRowStyle As New DataGridViewCellStyle()
        oddRowStyle.BackColor = Color.LightYellow
        oddRowStyle.ForeColor = Color.Black

        If ((e.RowIndex Mod 2) <> 0) Then
            DataGridView2.Rows(e.RowIndex).DefaultCellStyle = oddRowStyle
        End If

    End Sub

    ''' <summary>
    ''' Clears only the current surface. Anything drawn through CreateGraphics comes back only when
    ''' the plot is redrawn.
    ''' </summary>
    Private Sub pcGraphic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pcGraphic1.DoubleClick
        Dim g As Graphics
        g = pcGraphic1.CreateGraphics
        g.Clear(Color.White)
        g.Dispose()

    End Sub
    Private Sub pcGraphic1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pcGraphic1.MouseClick
        DrawFrameDensity(pcGraphic1)
    End Sub

    ''' <summary>
    ''' Shows the cursor's pixel position, which helps match the fixed coordinates used by
    ''' DrawElevationDensity.
    ''' </summary>
    Private Sub pcGraphic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pcGraphic1.MouseMove
        TextBox2.Text = e.X & ", " & e.Y

    End Sub

    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        RefreshD()
    End Sub

    Private Sub RefreshD()
        Dim bBool As Boolean

        DrawFrameDensity(pcGraphic1)

        Threading.Thread.Sleep(50)
        ' A unit value of 0 selects the profile block at 52001 and any other value selects the one
        ' at 54001. A failed read stops the refresh before any labels change.
        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) = True Then ' For Unit Inch or Cm
            If gIntValStruc.IntVal(0) = 0 Then
                bBool = ReadProfileDensity(52001)
                If bBool = False Then Exit Sub
            Else
                bBool = ReadProfileDensity(54001)
                If bBool = False Then Exit Sub
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        bBool = MDINGN.ModbusRead(50104, 1, 3, gInttype, gSwapByte)
        If bBool = True Then
            ' The device value is used directly as the list index, so the density unit list must
            ' follow the device's code order.
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
            lblDUnit.Text = "(" & cbxDensityUnit.Text & ")"
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        ' The top elevation label is the detector length converted to inches. The seven below are
        ' eighths of it, taken from the rounded label text: 80.00 gives 70.00, 60.00 and so on
        ' down to 10.00.
        lblE8.Text = Format(Conver2Inch(CSng(txtDetectorLength.Text)), "0.00")
        lblE7.Text = Format(CDbl(lblE8.Text) * 7 / 8, "0.00")
        lblE6.Text = Format(CDbl(lblE8.Text) * 6 / 8, "0.00")
        lblE5.Text = Format(CDbl(lblE8.Text) * 5 / 8, "0.00")
        lblE4.Text = Format(CDbl(lblE8.Text) * 4 / 8, "0.00")
        lblE3.Text = Format(CDbl(lblE8.Text) * 3 / 8, "0.00")
        lblE2.Text = Format(CDbl(lblE8.Text) * 2 / 8, "0.00")
        lblE1.Text = Format(CDbl(lblE8.Text) * 1 / 8, "0.00")

        ' Index 0 holds bin 1's density as read, and the density axis spans 0 to it: bin 1 at 2
        ' gives labels 2, 1.6, 1.2, 0.8 and 0.4, and DrawElevationDensity takes its scale from
        ' this slot.
        lblD5.Text = Format(sngProfile(0), "0.0000")
        lblD4.Text = Format(sngProfile(0) * 4 / 5, "0.0000")
        lblD3.Text = Format(sngProfile(0) * 3 / 5, "0.0000")
        lblD2.Text = Format(sngProfile(0) * 2 / 5, "0.0000")
        lblD1.Text = Format(sngProfile(0) * 1 / 5, "0.0000")

        DrawElevationDensity(pcGraphic1)

    End Sub

    ''' <summary>
    ''' Drawn straight onto the picture box surface: bin 1 sits at the bottom edge (y=237) and
    ''' higher bins stack upward.
    ''' </summary>
    Sub DrawElevationDensity(ByVal pc As PictureBox)

        Dim plotW As Single
        Dim i, j As Integer
        Dim g As Graphics

        g = pc.CreateGraphics
        Dim myPen As Pen = New Pen(Color.DarkBlue, 1.0F)
        g.Clear(Color.White)
        Dim o(2) As Byte
        On Error Resume Next
        ' A zero or negative first density would make the scale below divide by zero or flip the
        ' bars, so nothing is drawn.
        If sngProfile(0) <= 0 Then
            myPen.Dispose()
            g.Dispose()
            Exit Sub
        End If
        ' Pixels per density unit. Bin 1's density spans the full 230 px: with bin 1 at 2, this
        ' gives 115 px per unit, so bin 1 draws from x=49 to x=279.
        plotW = 230 / sngProfile(0)
        ' The 206 px plot height is shared between the bins: 103 bins gives 2 px each, so bin 1
        ' fills rows 236 to 234 and bin 103 rows 32 to 30.
        Dim binH As Single = 206 / txtBinNumber.Text
        g.FillRectangle(Brushes.Red, 79, 6, 8, 8)

        ' The bin count is read again from the text box here, so it must match the count the
        ' profile was read with.
        For i = 1 To txtBinNumber.Text
            If chkSimulation.Checked = True Then

                ' Simulation overwrites the profile with a falling ramp, 2.0 at bin 1 down to 1.0
                ' at bin 51. The scale was already fixed from the earlier first slot.
                sngProfile(i - 1) = 2.0 - (i - 1) * 0.02

            End If

            ' The integer loop runs to binH + 1, so each bin draws one row more than its height
            ' and touches the next bin's first row.
            For j = 1 To binH + 1
                ' The text limits are compared numerically and inclusively, so a density equal to
                ' either limit is drawn in pure red.
                If sngProfile(i - 1) >= txtMinRagLayerDensity.Text And sngProfile(i - 1) <= txtMaxRagLayerDensity.Text Then
                    Dim ragPen As New Pen(Color.FromArgb(255, 0, 0))
                    g.DrawLine(ragPen, 49.0!, 237 - (binH * (i - 1)) - j, 49.0! + (plotW * sngProfile(i - 1)), 237 - (binH * (i - 1)) - j)
                    ragPen.Dispose()
                Else
                    ' Each pixel row outside the rag range gets its own random colour, so one bin
                    ' shows as stripes.
                    Dim rowPen As New Pen(randomColor())
                    g.DrawLine(rowPen, 49.0!, 237 - (binH * (i - 1)) - j, 49.0! + (plotW * sngProfile(i - 1)), 237 - (binH * (i - 1)) - j)
                    rowPen.Dispose()

                End If
            Next j
        Next i
        myPen.Dispose()
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Shared, so every instance of this form draws from one sequence.
    ''' </summary>
    Private Shared ReadOnly colourRandom As New System.Random
    Private Function randomColor() As System.Drawing.Color
        ' One Random instance is shared by all calls, so successive calls return different
        ' colours.
        Dim r As System.Random = colourRandom
        Dim my(2) As Byte

        ' Three random bytes become red, green and blue. FromArgb with three arguments makes the
        ' colour fully opaque.
        r.NextBytes(my)
        Return System.Drawing.Color.FromArgb(my(0), my(1), my(2))
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub btnREfreshDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnREfreshDen.Click
        RefreshDen()
    End Sub


End Class
