' Reads a group of detector settings from a device over Modbus and shows them in combo boxes and
' text boxes, then writes edited values back after an engineer password check and commits them
' with WriteFlash. All transfers go through MDINGN.ModbusRead and MDINGN.ModbusWrite, which
' exchange data through the shared buffers gIntValStruc, gUIntValStruc and gRealValStruc. Because
' every group reuses the same buffer slots, each read is copied into controls at once, and each
' write's slots are filled just before the call. The setup group is refreshed on load, on its
' button and when its tab is selected; the general group is refreshed on its button and tab. A
' failed transfer beeps, restores the cursor and abandons the remaining groups.
Imports Nini.Config
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System.Math
Imports System.ComponentModel
Imports System.Linq
Imports System.Data.OleDb
Imports ZENBEZO.CommonModule

Partial Public Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-reads every setup register group from the device into the setup controls.
    ''' </summary>
    Private Sub btnRefreshSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSetup.Click
        RefreshSetup()
    End Sub
    ''' <summary>
    ''' Reads the setup register groups one after another. Each successful read is copied into its
    ''' controls before the next call, because the next read overwrites the same buffer slots. With
    ''' On Error Resume Next, a failing control assignment is skipped and the rest still runs. For
    ''' example, setting SelectedIndex past the end of a combo box's item list raises an error, and
    ''' that control keeps its previous selection.
    ''' </summary>
    Public Sub RefreshSetup()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Each request in this method is preceded by a 10 ms pause.
        Thread.Sleep(10)
        ' Function code 3 is the Modbus read of holding registers. The four integers starting at
        ' 50011 arrive in IntVal(0..3) in register order. Each one is used directly as a list
        ' position, so a device value of 2 selects the third item.
        If MDINGN.ModbusRead(50011, 4, 3, gInttype, gSwapByte) Then
            cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
            cbxSourceType.SelectedIndex = gIntValStruc.IntVal(2)
            cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            ' On any failed read, the groups after this one are not read and their controls keep
            ' what they showed before. btnSubmitSetup is also not enabled on this path.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' This register is read as unsigned, so it lands in gUIntValStruc and not gIntValStruc.
        ' The submit path uses the same buffer for it.
        If MDINGN.ModbusRead(50114, 1, 3, gUInttype, gSwapByte) Then

            cbxProjectPolyOrder.SelectedIndex = gUIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)

        If MDINGN.ModbusRead(52217, 1, 3, gRealtype, gSwapByte) Then
            ' The real value is turned into text by implicit conversion, so its format follows the
            ' current culture.
            txtHVValue0.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)


        ' The length unit is read before the position group so that the three labels below can
        ' show the unit name.
        If MDINGN.ModbusRead(50105, 1, 3, gInttype, gSwapByte) Then

            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The label uses the displayed item text of the unit combo box, not its index. If the
        ' index set above was rejected, the label shows whatever was selected before.
        lblStartPosition.Text = "Detector Start Position(" & cbxDetectorLengthUnit.Text & ")"
        lblTouchPosition.Text = "Detector Touch Position(" & cbxDetectorLengthUnit.Text & ")"
        lblDetectorDeadZone.Text = "Detector Dead Zone(" & cbxDetectorLengthUnit.Text & ")"

        Thread.Sleep(10)

        ' Three reals come back in register order: start position, touch angle and touch position.
        If MDINGN.ModbusRead(52333, 3, 3, gRealtype, gSwapByte) Then
            txtStartPosition.Text = gRealValStruc.RealVal(0)
            txtTouchAngle.Text = gRealValStruc.RealVal(1)
            txtTouchPosition.Text = gRealValStruc.RealVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50020, 2, 3, gInttype, gSwapByte) Then
            cbxBinSize.SelectedIndex = gIntValStruc.IntVal(0)
            cbxDetectorLength.SelectedIndex = gIntValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        If MDINGN.ModbusRead(50101, 3, 3, gInttype, gSwapByte) Then
            cbxDetectorType.SelectedIndex = gIntValStruc.IntVal(0)
            cbxNumberofDetector.SelectedIndex = gIntValStruc.IntVal(1)
            cbxDetectorDirection.SelectedIndex = gIntValStruc.IntVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then

            cbxReconstructionMethod.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        If MDINGN.ModbusRead(52355, 1, 3, gRealtype, gSwapByte) Then
            txtHistogramTimeConstant.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)


        ' Ten reals map in order to coefficients a0 to a9, so RealVal(k) fills txtDetectorCoeffak.
        If MDINGN.ModbusRead(52377, 10, 3, gRealtype, gSwapByte) Then
            txtDetectorCoeffa0.Text = gRealValStruc.RealVal(0)
            txtDetectorCoeffa1.Text = gRealValStruc.RealVal(1)
            txtDetectorCoeffa2.Text = gRealValStruc.RealVal(2)
            txtDetectorCoeffa3.Text = gRealValStruc.RealVal(3)
            txtDetectorCoeffa4.Text = gRealValStruc.RealVal(4)
            txtDetectorCoeffa5.Text = gRealValStruc.RealVal(5)
            txtDetectorCoeffa6.Text = gRealValStruc.RealVal(6)
            txtDetectorCoeffa7.Text = gRealValStruc.RealVal(7)
            txtDetectorCoeffa8.Text = gRealValStruc.RealVal(8)
            txtDetectorCoeffa9.Text = gRealValStruc.RealVal(9)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' This group mixes kinds: the first two integers are shown as text, and the third is a
        ' combo box index.
        If MDINGN.ModbusRead(50215, 3, 3, gInttype, gSwapByte) Then
            txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
            txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
            cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        If MDINGN.ModbusRead(52501, 1, 3, gRealtype, gSwapByte) Then
            txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(52329, 1, 3, gRealtype, gSwapByte) Then
            txtDetectorDeadZone.Text = gRealValStruc.RealVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' This is the only line here that enables submit, and it is reached only when every read
        ' above succeeded.
        btnSubmitSetup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the same register groups with function code 16, the Modbus write of multiple
    ''' registers. The order differs slightly from the read, since 52217 is written before 50114.
    ''' Any runtime error, such as text that cannot convert to a number, jumps to SubmitError.
    ''' </summary>
    Private Sub btnSubmitSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitSetup.Click
        '在做写操作时，需要验证工程师密码。
        On Error GoTo SubmitError
        ' If the password check returns False, nothing is sent to the device.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor


        ' These slots are filled right before the write because the buffer is shared. Higher slots
        ' may still hold values from an earlier group, but only the count passed to ModbusWrite is
        ' sent.
        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        gIntValStruc.IntVal(2) = cbxSourceType.SelectedIndex
        gIntValStruc.IntVal(3) = cbxCALSTDControl.SelectedIndex
        ' The Then branch is empty because only the failure path needs to act. A failure stops the
        ' remaining writes and skips WriteFlash.
        If MDINGN.ModbusWrite(50011, 4, 16, gInttype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)
        ' Text is converted implicitly into the real slot. Empty or non-numeric text raises a
        ' conversion error, which goes to SubmitError before this group is sent.
        gRealValStruc.RealVal(0) = txtHVValue0.Text
        If MDINGN.ModbusWrite(52217, 1, 16, gRealtype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)

        Me.Cursor = Cursors.WaitCursor

        ' The unsigned buffer is used here to match how 50114 is read in RefreshSetup.
        gUIntValStruc.IntVal(0) = cbxProjectPolyOrder.SelectedIndex
        If MDINGN.ModbusWrite(50114, 1, 16, gUInttype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ' The slot order must match the read in RefreshSetup: start position, touch angle, then
        ' touch position.
        gRealValStruc.RealVal(0) = txtStartPosition.Text
        gRealValStruc.RealVal(1) = txtTouchAngle.Text
        gRealValStruc.RealVal(2) = txtTouchPosition.Text
        If MDINGN.ModbusWrite(52333, 3, 16, gRealtype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        gIntValStruc.IntVal(0) = cbxBinSize.SelectedIndex
        gIntValStruc.IntVal(1) = cbxDetectorLength.SelectedIndex
        If MDINGN.ModbusWrite(50020, 2, 16, gInttype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxDetectorType.SelectedIndex
        gIntValStruc.IntVal(1) = cbxNumberofDetector.SelectedIndex
        gIntValStruc.IntVal(2) = cbxDetectorDirection.SelectedIndex
        If MDINGN.ModbusWrite(50101, 3, 16, gInttype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxReconstructionMethod.SelectedIndex
        If MDINGN.ModbusWrite(50106, 1, 16, gInttype, gSwapByte) = True Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Unlike most groups, this write is not preceded by a pause.
        gRealValStruc.RealVal(0) = txtHistogramTimeConstant.Text
        If MDINGN.ModbusWrite(52355, 1, 16, gRealtype, gSwapByte) = True Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' RealVal(k) takes coefficient ak, so the ten values go out in the same order they were
        ' read.
        gRealValStruc.RealVal(0) = txtDetectorCoeffa0.Text
        gRealValStruc.RealVal(1) = txtDetectorCoeffa1.Text
        gRealValStruc.RealVal(2) = txtDetectorCoeffa2.Text
        gRealValStruc.RealVal(3) = txtDetectorCoeffa3.Text
        gRealValStruc.RealVal(4) = txtDetectorCoeffa4.Text
        gRealValStruc.RealVal(5) = txtDetectorCoeffa5.Text
        gRealValStruc.RealVal(6) = txtDetectorCoeffa6.Text
        gRealValStruc.RealVal(7) = txtDetectorCoeffa7.Text
        gRealValStruc.RealVal(8) = txtDetectorCoeffa8.Text
        gRealValStruc.RealVal(9) = txtDetectorCoeffa9.Text
        If MDINGN.ModbusWrite(52377, 10, 16, gRealtype, gSwapByte) = True Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' The threshold text boxes are converted into integer slots, so "12" becomes 12. Text that
        ' cannot convert jumps to SubmitError.
        gIntValStruc.IntVal(0) = txtMinThresholdHold.Text
        gIntValStruc.IntVal(1) = txtMaxThresholdHold.Text
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
        If MDINGN.ModbusWrite(50215, 3, 16, gInttype, gSwapByte) = True Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Thread.Sleep(50)
        gRealValStruc.RealVal(0) = txtSafeguardThreshold.Text
        If MDINGN.ModbusWrite(52501, 1, 16, gRealtype, gSwapByte) = True Then


        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' This is the last register write. Reaching the flash step below requires that all of the
        ' writes above returned True.
        gRealValStruc.RealVal(0) = txtDetectorDeadZone.Text
        If MDINGN.ModbusWrite(52329, 1, 16, gRealtype, gSwapByte) = True Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        '只有写都完成后，再写flash
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached from any runtime error after the password check. Groups already written stay written on
' the device, and WriteFlash is not called.
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' On every activation the form is restored to normal size and moved to x = 0 and y = -(lblinfo
    ''' height + 5). For example, with lblinfo 20 px tall, the form's top edge sits at y = -25.
    ''' </summary>
    Private Sub frmTalratraDetector_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.WindowState = FormWindowState.Normal
        Dim p As New Point
        p.X = 0
        p.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = p
    End Sub

    ''' <summary>
    ''' Once this form is disposed, MDINGN.Refresh is called.
    ''' </summary>
    Private Sub frmTalratraDetector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        MDINGN.Refresh()
    End Sub
    ''' <summary>
    ''' TabPage6 is removed before the first read, so it can never be selected. RefreshSetup then
    ''' fills the setup controls when the form opens.
    ''' </summary>
    Private Sub frmTalratraDetector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HideTabPage(TabPage6)
        RefreshSetup()
    End Sub
    ''' <summary>
    ''' The Contains check makes repeated calls harmless once the page is gone.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then TabControl1.TabPages.Remove(tp)
    End Sub
    ''' <summary>
    ''' Draws each tab title itself, which the constructor enables through OwnerDrawFixed. The text
    ''' rectangle is moved down 2 px and shortened by 2 px, with the title centred horizontally. The
    ''' selected tab's title is drawn in blue, and the other tabs use their page's ForeColor.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics

        Dim tp As TabPage
        tp = TabControl1.TabPages(e.Index)
        Dim br As Brush
        Dim sf As StringFormat = New StringFormat
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text

        If Me.TabControl1.SelectedIndex = e.Index Then

            ' Filling with a transparent brush leaves the pixels unchanged, so the background is
            ' whatever the control already painted.
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, Me.TabControl1.Font, br, r, sf)
        Else

            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, Me.TabControl1.Font, br, r, sf)
        End If
        ' This disposes the text brush created in either branch. The fill brush was already
        ' disposed before it was replaced.
        br.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' DrawMode must be OwnerDrawFixed for the DrawItem handler above to be raised.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' This is set after InitializeComponent, so it takes precedence over any draw mode
        ' assigned there.
        Me.TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Re-reads the device group for whichever tab becomes selected, so a tab shows current values
    ''' each time it is opened. An error raised out of any of these refresh calls is skipped.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        On Error Resume Next
        If TabControl1.SelectedTab Is TabPage1 Then
            RefreshSetup()
        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            RefreshGeneral()
        ElseIf TabControl1.SelectedTab Is TabPage3 Then
            RefreshAIR()
        ElseIf TabControl1.SelectedTab Is TabPage4 Then
            RefreshS()
        ElseIf TabControl1.SelectedTab Is TabPage5 Then
            RefreshD()
        End If

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub btnRefreshGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGeneral.Click
        RefreshGeneral()
    End Sub
    ''' <summary>
    ''' Same pattern as RefreshSetup: two register groups are read in turn, and btnSubmitGeneral is
    ''' enabled only when both succeed.
    ''' </summary>
    Private Sub RefreshGeneral()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        ' The 24 unsigned values come in three blocks of eight. Slots 0 to 7 are low thresholds, 8
        ' to 15 are high thresholds and 16 to 23 are sum thresholds. For example, IntVal(10) goes
        ' to txtAMPHighThreshold2 because 10 - 8 = 2.
        If MDINGN.ModbusRead(50022, 24, 3, gUInttype, gSwapByte) Then
            txtAMPLowThreshold0.Text = gUIntValStruc.IntVal(0)
            txtAMPLowThreshold1.Text = gUIntValStruc.IntVal(1)
            txtAMPLowThreshold2.Text = gUIntValStruc.IntVal(2)
            txtAMPLowThreshold3.Text = gUIntValStruc.IntVal(3)
            txtAMPLowThreshold4.Text = gUIntValStruc.IntVal(4)
            txtAMPLowThreshold5.Text = gUIntValStruc.IntVal(5)
            txtAMPLowThreshold6.Text = gUIntValStruc.IntVal(6)
            txtAMPLowThreshold7.Text = gUIntValStruc.IntVal(7)
            txtAMPHighThreshold0.Text = gUIntValStruc.IntVal(8)
            txtAMPHighThreshold1.Text = gUIntValStruc.IntVal(9)
            txtAMPHighThreshold2.Text = gUIntValStruc.IntVal(10)
            txtAMPHighThreshold3.Text = gUIntValStruc.IntVal(11)
            txtAMPHighThreshold4.Text = gUIntValStruc.IntVal(12)
            txtAMPHighThreshold5.Text = gUIntValStruc.IntVal(13)
            txtAMPHighThreshold6.Text = gUIntValStruc.IntVal(14)
            txtAMPHighThreshold7.Text = gUIntValStruc.IntVal(15)
            txtAMPSumThreshold0.Text = gUIntValStruc.IntVal(16)
            txtAMPSumThreshold1.Text = gUIntValStruc.IntVal(17)
            txtAMPSumThreshold2.Text = gUIntValStruc.IntVal(18)
            txtAMPSumThreshold3.Text = gUIntValStruc.IntVal(19)
            txtAMPSumThreshold4.Text = gUIntValStruc.IntVal(20)
            txtAMPSumThreshold5.Text = gUIntValStruc.IntVal(21)
            txtAMPSumThreshold6.Text = gUIntValStruc.IntVal(22)
            txtAMPSumThreshold7.Text = gUIntValStruc.IntVal(23)

        Else
            ' If the threshold read fails, the resistance ratios are not read and the general
            ' submit button is left as it was.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Eight reals map in order to resistance ratios 0 to 7.
        If MDINGN.ModbusRead(52201, 8, 3, gRealtype, gSwapByte) Then
            txtResistanceRatio0.Text = gRealValStruc.RealVal(0)
            txtResistanceRatio1.Text = gRealValStruc.RealVal(1)
            txtResistanceRatio2.Text = gRealValStruc.RealVal(2)
            txtResistanceRatio3.Text = gRealValStruc.RealVal(3)
            txtResistanceRatio4.Text = gRealValStruc.RealVal(4)
            txtResistanceRatio5.Text = gRealValStruc.RealVal(5)
            txtResistanceRatio6.Text = gRealValStruc.RealVal(6)
            txtResistanceRatio7.Text = gRealValStruc.RealVal(7)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        btnSubmitGeneral.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
End Class
