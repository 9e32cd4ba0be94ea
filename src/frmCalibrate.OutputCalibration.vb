' Runs a tab-page calibration wizard that sends output calibration data to a device over Modbus
' through MDINGN and saves it with MDINGN.WriteFlash. mCalibrateType picks the register block for
' each handler; the current-output radio buttons set it to 6, 7 or 8. Each device call first loads
' a shared buffer (gIntValStruc for integers, gRealValStruc for reals) and then passes the
' matching type flag. For current outputs, each of the min, mid and max points follows Start (send
' the target value), then Freeze (unlock the raw-count box), then Submit (write the target/raw
' pair and save to flash); Next1 later writes the calibration point, sets the adjacent register to
' 1, reads the three pairs back into sngOld and saves. btnBack_Click walks the pages backwards,
' and the tab strip is owner-drawn.
Partial Public Class frmCalibrate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Six readback values filled by Next1 for types 6 to 8. The submit pairs sit 4 addresses
    ''' apart, so indices 0 and 1 hold the min target and raw count, 2 and 3 the mid pair, and 4 and
    ''' 5 the max pair.
    ''' </summary>
    Private sngOld(5) As Single

    ''' <summary>
    ''' Commits the calibration for the type in mCalibrateType. Every branch writes mCALPoint to a
    ''' register, waits, writes 1 to the address just below it, then saves to flash. Types 6 to 8
    ''' also read their six calibration reals back before saving. Any failed Modbus call beeps,
    ''' restores the cursor and returns, so flash is written only when every device step succeeded.
    ''' </summary>
    Sub Next1()
        ' Runtime errors are swallowed and execution continues with the next statement, so only
        ' the explicit False results from ModbusWrite and ModbusRead stop the sequence.
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' Values with no Case here do nothing, and the wait cursor set above stays in place.
        Select Case mCalibrateType
            Case 0  'Set Output A (V) offset
                ' ModbusWrite takes its data from IntVal(0), so the value must be loaded into the
                ' shared buffer before each write. Function code 16 is the Modbus "write multiple
                ' registers" request, here for one register.
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                ' On failure the routine returns before the second write, so the register below is
                ' never set to 1 for a point that was not stored.
                If Not MDINGN.ModbusWrite(7, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If

                ' A 50 ms gap separates the two writes. The point always reaches the device before
                ' the 1 is written to address 6.
                Threading.Thread.Sleep(50)
                ' The same buffer slot is reused, so the calibration point is overwritten here.
                ' The first write must therefore finish before this line runs.
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(6, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default

                    Return
                End If

                Me.Cursor = Cursors.WaitCursor
                ' This is reached only after both writes return True. WriteFlash's own result is
                ' not checked, and the cursor is restored either way.
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            ' Output B uses the same pattern ten addresses higher: the point goes to 17 and the 1
            ' goes to 16.
            Case 1  'Set Output B (V) offset
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(17, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(16, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default

                    Return
                End If
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            ' Output C continues the ten-address step: 27 and 26.
            Case 2   'Set Output C (V) offset
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(27, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(26, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default

                    Return
                End If
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default



            ' V1 continues the step: 37 and 36.
            Case 3   'Set Output V1 (V) offset
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(37, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(36, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default

                    Return
                End If
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default


            ' The mA offsets use a separate address range in the 2000s, still with the point at
            ' N+1 and the 1 at N: 2007 and 2006 for A, 2017 and 2016 for B.
            Case 4   'Set Output A (mA) offset
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(2007, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If

                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(2006, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            Case 5  'Set Output B (mA) offset
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(2017, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(2016, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            ' Type 6 (current output A, chosen by rbCALAOA) writes the point to 67 and 1 to 66,
            ' then reads back the pairs that the btnSubmit handlers stored from 3155 onward.
            Case 6
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(67, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                ' A second 50 ms pause comes before the readback, so the read follows the trigger
                ' write rather than overlapping it.
                Threading.Thread.Sleep(50)

                'read across the min mid and max value for confirmation
                If MDINGN.ModbusRead(3155, 6, 3, gRealtype, gSwapByte) = True Then
                    ' Function code 3 reads holding registers. The six reals land in gRealValStruc
                    ' and are copied out before any later call can reuse the shared buffer.
                    For i = 0 To 5
                        sngOld(i) = gRealValStruc.RealVal(i)
                    Next
                Else
                    ' A failed readback returns without saving to flash, even though both writes
                    ' above succeeded.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Me.Cursor = Cursors.Default
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            ' Type 7 (output B) shifts every address by 10 for the trigger (77/76) and by 30 for
            ' the readback block (3185), matching the B addresses used by the submit handlers.
            Case 7
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(77, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)

                'read across the min mid and max value for confirmation
                If MDINGN.ModbusRead(3185, 6, 3, gRealtype, gSwapByte) = True Then
                    For i = 0 To 5
                        sngOld(i) = gRealValStruc.RealVal(i)
                    Next
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Me.Cursor = Cursors.Default
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default

            ' Type 8 (output C) uses 87/86, and its readback block at 3215 is 60 above output A's.
            Case 8
                gIntValStruc.IntVal(0) = mCALPoint      'enter calibration point to register
                If Not MDINGN.ModbusWrite(87, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default

                    Return
                End If
                Threading.Thread.Sleep(50)

                'read across the min mid and max value for confirmation
                If MDINGN.ModbusRead(3215, 6, 3, gRealtype, gSwapByte) = True Then
                    For i = 0 To 5
                        sngOld(i) = gRealValStruc.RealVal(i)
                    Next
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                Me.Cursor = Cursors.Default
                Me.Cursor = Cursors.WaitCursor
                Call MDINGN.WriteFlash()
                Me.Cursor = Cursors.Default


        End Select

    End Sub

    ''' <summary>
    ''' Moves the wizard back one page. mTabpage index i shows TabPage(i+1), so the first Select
    ''' hides the page that was visible. Some new indices are then adjusted before the second Select
    ''' shows the target page.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        On Error Resume Next
        ' Decrementing first means each Case in the first Select names the page index being moved
        ' to, while the page hidden is the one just left.
        mTabpage = mTabpage - 1
        ' Clears gRefresh on every back step, whatever the page.
        gRefresh = False
        Select Case mTabpage
            Case 0
                Call HideTabPage(TabPage2)
            Case 1
                Call HideTabPage(TabPage3)
            Case 2
                Call HideTabPage(TabPage4)
                ' Going back from TabPage4 with mCALPoint 0 skips TabPage3. For example, mTabpage
                ' 3 becomes 2, TabPage4 is hidden, the index drops to 1, and TabPage2 is shown.
                If mCALPoint = 0 Then mTabpage = mTabpage - 1
            Case 3
                Call HideTabPage(TabPage5)
                ' Leaving TabPage5 always returns to the first page: the index is forced to 0, so
                ' TabPage1 is shown and Back is disabled below.
                mTabpage = 0
            Case 4
                Call HideTabPage(TabPage6)
            Case 5
                Call HideTabPage(TabPage7)
                ' The same skip rule applies from TabPage7: with mCALPoint 0, index 5 becomes 4
                ' and TabPage5 is shown instead of TabPage6.
                If mCALPoint = 0 Then mTabpage = mTabpage - 1
        End Select
        ' Uses the index as adjusted above, so a skip changes which page is shown here without
        ' hiding the skipped page.
        Select Case mTabpage
            Case 0
                Call ShowTabPage(TabPage1)
            Case 1
                Call ShowTabPage(TabPage2)
            Case 2
                Call ShowTabPage(TabPage3)
            Case 3
                Call ShowTabPage(TabPage4)
            Case 4
                Call ShowTabPage(TabPage5)
            Case 5
                Call ShowTabPage(TabPage6)
            Case 6
                Call ShowTabPage(TabPage7)
        End Select
        ' Back is only disabled here. Nothing in this handler enables it again.
        If mTabpage = 0 Then
            btnBack.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching the tab control to OwnerDrawFixed makes WinForms raise DrawItem for every tab
    ''' header. That hands all header text painting to TabControl1_DrawItem.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    ''' <summary>
    ''' Paints one tab header. Selected tab text is blue and centered; other tabs use their page's
    ''' ForeColor.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim sText As String
        ' e.Index selects the page whose header is being painted, so this runs once per tab on
        ' each repaint.
        Dim p As TabPage = Me.TabControl1.TabPages(e.Index)
        Dim _stringFlags As New StringFormat()
        ' The text box is moved down 2 pixels and shortened by 2, so text sits slightly lower than
        ' the header's top edge. Only horizontal centering is set on the StringFormat.
        Dim rectangle As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        _stringFlags.Alignment = StringAlignment.Center
        sText = p.Text


        Dim lpoBrush As System.Drawing.Brush	 'Create brush object for font colour.
        If (Me.TabControl1.SelectedIndex = e.Index) Then	 'If this tab is selected, highlight font text.
            ' The fill uses a fully transparent brush, so it leaves the existing header background
            ' as it is.
            lpoBrush = New SolidBrush(Color.Transparent)
            g.FillRectangle(lpoBrush, e.Bounds)	 'Draw the button.
            ' Each brush is disposed right after its single use. This runs on every header
            ' repaint, so GDI+ objects are not left to the finalizer.
            lpoBrush.Dispose()
            lpoBrush = New SolidBrush(Color.Blue)
            g.DrawString(sText, Me.TabControl1.Font, lpoBrush, rectangle, _stringFlags)	 'Write the text.
            lpoBrush.Dispose()
        Else
            lpoBrush = New SolidBrush(Color.Transparent)
            g.FillRectangle(lpoBrush, e.Bounds)	 'Draw the button.
            lpoBrush.Dispose()
            ' Unselected headers take their colour from the page's own ForeColor, so each page
            ' controls its inactive header colour.
            lpoBrush = New SolidBrush(p.ForeColor)
            g.DrawString(sText, Me.TabControl1.Font, lpoBrush, rectangle, _stringFlags)	 'Write the text.
            lpoBrush.Dispose()
        End If
        ' The StringFormat is created per call and released here. e.Graphics belongs to the event
        ' and is not disposed.
        _stringFlags.Dispose()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck. The Checked test makes sure only the newly
    ''' selected button sets the type (6 for output A), sets the label and clears mDetectFlag.
    ''' </summary>
    Private Sub rbCALAOA_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCALAOA.CheckedChanged
        If rbCALAOA.Checked Then
            mCalibrateType = 6
            txtCALType.Text = " Calibrate Current Output A(mA)"
            mDetectFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Selects type 7, which the Start, Submit and Next1 handlers map to output B's addresses.
    ''' </summary>
    Private Sub rbCALAOB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCALAOB.CheckedChanged
        If rbCALAOB.Checked Then
            mCalibrateType = 7
            txtCALType.Text = " Calibrate Current Output B(mA)"
            mDetectFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Selects type 8, which maps to output C's addresses.
    ''' </summary>
    Private Sub rbCALAOC_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCALAOC.CheckedChanged
        If rbCALAOC.Checked Then
            mCalibrateType = 8
            txtCALType.Text = " Calibrate Current Output C(mA)"
            mDetectFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the min target value to the device. The same address (3167, 3197 or 3227 for A, B or
    ''' C) is shared by the min, mid and max Start buttons, so the last value sent replaces the
    ''' earlier one.
    ''' </summary>
    Private Sub btnStartCAL4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartCAL4.Click
        ' Freeze is enabled and Start disabled before validation. On bad input only Start is
        ' turned back on.
        Me.Cursor = Cursors.WaitCursor
        btnFreezeCount4.Enabled = True
        btnStartCAL4.Enabled = False
        ' IsNumeric guards the CSng below. This handler has no error trap, so an unchecked
        ' conversion failure would raise an exception.
        If Not IsNumeric(txtAOMinValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            btnStartCAL4.Enabled = True
            Exit Sub
        End If

        ' Only slot 0 is loaded, matching the one-real count passed to ModbusWrite.
        gRealValStruc.RealVal(0) = CSng(txtAOMinValue1.Text)

        ' No flash save happens here. The value is persisted only by the matching Submit handler
        ' or by Next1.
        Select Case mCalibrateType
            Case 6
                If Not MDINGN.ModbusWrite(3167, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL4.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 7
                If Not MDINGN.ModbusWrite(3197, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL4.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8
                If Not MDINGN.ModbusWrite(3227, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL4.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

        End Select


    End Sub

    ''' <summary>
    ''' Mid-point counterpart of btnStartCAL4_Click. It sends the mid target to the same per-output
    ''' address.
    ''' </summary>
    Private Sub btnStartCAL5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartCAL5.Click
        Me.Cursor = Cursors.WaitCursor
        btnFreezeCount5.Enabled = True
        btnStartCAL5.Enabled = False
        If Not IsNumeric(txtAOMidValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            btnStartCAL5.Enabled = True
            Exit Sub
        End If

        gRealValStruc.RealVal(0) = CSng(txtAOMidValue1.Text)

        Select Case mCalibrateType
            Case 6
                If Not MDINGN.ModbusWrite(3167, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL5.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 7
                If Not MDINGN.ModbusWrite(3197, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL5.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8
                If Not MDINGN.ModbusWrite(3227, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL5.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

        End Select

    End Sub

    ''' <summary>
    ''' Max-point counterpart. It uses txtAOMaxValue1 and drives Freeze/Submit 6.
    ''' </summary>
    Private Sub btnStartCAL6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartCAL6.Click
        Me.Cursor = Cursors.WaitCursor
        btnFreezeCount6.Enabled = True
        btnStartCAL6.Enabled = False
        If Not IsNumeric(txtAOMaxValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            btnStartCAL6.Enabled = True
            Exit Sub
        End If

        gRealValStruc.RealVal(0) = CSng(txtAOMaxValue1.Text)

        Select Case mCalibrateType
            Case 6
                If Not MDINGN.ModbusWrite(3167, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL6.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 7
                If Not MDINGN.ModbusWrite(3197, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL6.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8
                If Not MDINGN.ModbusWrite(3227, 1, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    btnStartCAL6.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

        End Select

    End Sub


    ''' <summary>
    ''' Stores the min calibration pair, target value in RealVal(0) and raw count in RealVal(1),
    ''' then saves to flash. Output A uses 3155, B 3185 and C 3215, the same bases that Next1 reads
    ''' back.
    ''' </summary>
    Private Sub btnSubmit4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit4.Click
        ' Because errors resume at the next line, a failed CSng on txtAOMinValue1 skips its
        ' assignment. RealVal(0) then keeps whatever the buffer already held.
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' Only the raw count is validated here. The target text was checked when btnStartCAL4 was
        ' pressed.
        If Not IsNumeric(txtAORawMinValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The point is locked before the write. Start is re-enabled so the point can be retaken,
        ' and focus moves to Next.
        btnSubmit4.Enabled = False
        btnFreezeCount4.Enabled = False
        txtAORawMinValue1.Enabled = False
        btnStartCAL4.Enabled = True
        btnNext.Focus()
        gRealValStruc.RealVal(0) = CSng(txtAOMinValue1.Text)
        gRealValStruc.RealVal(1) = CSng(txtAORawMinValue1.Text)

        Select Case mCalibrateType
            Case 6  'calibrate current output A submit min button
                ' Two reals are written in one request. The mid and max pairs sit 4 addresses
                ' higher each (3159, 3163), so the min, mid and max pairs form one six-value
                ' block.
                If Not MDINGN.ModbusWrite(3155, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 7      'calibrate current output B submit min button
                If Not MDINGN.ModbusWrite(3185, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8      'calibrate current output C submit min button
                If Not MDINGN.ModbusWrite(3215, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select

        ' This save also runs when mCalibrateType is outside 6 to 8 and nothing was written. Only
        ' a failed write skips it.
        Me.Cursor = Cursors.WaitCursor
        Call MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mid-point submit. It writes the target/raw pair from txtAOMidValue1 and txtAORawMidValue1 to
    ''' the second pair of each output's block.
    ''' </summary>
    Private Sub btnSubmit5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit5.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        If Not IsNumeric(txtAORawMidValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmit5.Enabled = False
        btnFreezeCount5.Enabled = False
        txtAORawMidValue1.Enabled = False
        btnStartCAL5.Enabled = True
        btnNext.Focus()
        gRealValStruc.RealVal(0) = CSng(txtAOMidValue1.Text)
        gRealValStruc.RealVal(1) = CSng(txtAORawMidValue1.Text)

        Select Case mCalibrateType
            Case 6    'calibrate current output A submit mid button
                ' 3159 is 3155 + 4, the second pair in output A's block. B and C use 3189 and
                ' 3219, keeping the 30-address step between outputs.
                If Not MDINGN.ModbusWrite(3159, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

            Case 7      'calibrate current  output B submit mid button
                If Not MDINGN.ModbusWrite(3189, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8  'calibrate current  output C submit mid button
                If Not MDINGN.ModbusWrite(3219, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select

        Me.Cursor = Cursors.WaitCursor
        Call MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Second step of the min-point sequence. It disables Freeze, unlocks the raw-count box for
    ''' typing and enables Submit.
    ''' </summary>
    Private Sub btnFreezeCount4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFreezeCount4.Click
        btnFreezeCount4.Enabled = False
        btnSubmit4.Enabled = True
        txtAORawMinValue1.Enabled = True
        txtAORawMinValue1.Focus()
    End Sub

    ''' <summary>
    ''' Mid-point Freeze. It unlocks txtAORawMidValue1 and enables btnSubmit5.
    ''' </summary>
    Private Sub btnFreezeCount5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFreezeCount5.Click
        btnFreezeCount5.Enabled = False
        btnSubmit5.Enabled = True
        txtAORawMidValue1.Enabled = True
        txtAORawMidValue1.Focus()
    End Sub

    ''' <summary>
    ''' Max-point Freeze. It unlocks txtAORawMaxValue1 and enables btnSubmit6.
    ''' </summary>
    Private Sub btnFreezeCount6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFreezeCount6.Click
        btnFreezeCount6.Enabled = False
        btnSubmit6.Enabled = True
        txtAORawMaxValue1.Enabled = True
        txtAORawMaxValue1.Focus()
    End Sub

    ''' <summary>
    ''' Max-point submit. It writes the max target and raw count as the third pair of the output's
    ''' block, then saves to flash.
    ''' </summary>
    Private Sub btnSubmit6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit6.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        If Not IsNumeric(txtAORawMaxValue1.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmit6.Enabled = False
        btnFreezeCount6.Enabled = False
        txtAORawMaxValue1.Enabled = False
        btnStartCAL6.Enabled = True
        btnNext.Focus()
        gRealValStruc.RealVal(0) = CSng(txtAOMaxValue1.Text)
        gRealValStruc.RealVal(1) = CSng(txtAORawMaxValue1.Text)

        Select Case mCalibrateType
            Case 6    'calibrate current output A submit max button
                ' 3163 is 3155 + 8, the last pair of output A's six-value block, which covers the
                ' indices 4 and 5 that Next1 reads into sngOld. B and C use 3193 and 3223.
                If Not MDINGN.ModbusWrite(3163, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

            Case 7      'calibrate current output B submit max button
                If Not MDINGN.ModbusWrite(3193, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Case 8      'calibrate current output C submit max button
                If Not MDINGN.ModbusWrite(3223, 2, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
        End Select

        Me.Cursor = Cursors.WaitCursor
        Call MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


End Class
