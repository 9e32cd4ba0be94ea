' Pushes the detector setup entered on the form to the device through a series of ModbusWrite
' calls, then commits it with WriteFlash, all behind an engineering password check. Before each
' call, the shared gIntValStruc or gRealValStruc buffer is filled from index 0 with as many values
' as that call's count argument, so the buffer must be loaded immediately before the write that
' sends it. A failed write beeps and abandons the rest, which leaves earlier groups already sent
' but never flashed. The refresh button hands its work to ReadOnce.
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Threading

Partial Public Class frmDetector1
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        ' A runtime error in any statement, such as turning text into a number, stops the handler
        ' before anything more is written; it beeps and restores the cursor.
        On Error GoTo ErrSubmit
        ' Without the engineering password, nothing is written and the cursor is never changed.
        If Not MDINGN.CheckEngPassword Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' The dynamic-tracking index and time constant go out together as two consecutive integer
        ' registers starting at 2141, matching the count of 2.
        gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
        gIntValStruc.IntVal(1) = txtDynamicTC.Text
        If Not MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        ' Slot 2 is always sent as zero, so the seven-value block stays contiguous and the wire
        ' type and calibration settings land in slots 3 and 4.
        gIntValStruc.IntVal(2) = 0
        gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
        gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
        gIntValStruc.IntVal(5) = txtLastTC.Text
        gIntValStruc.IntVal(6) = txtCALSTDTime.Text

        If Not MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        ' The two high-voltage maxima travel in the real buffer, so gRealtype is passed instead of
        ' gInttype.
        gRealValStruc.RealVal(0) = Me.txtHVValue0.Text '---HV0 最大高压值
        gRealValStruc.RealVal(1) = Me.txtHVValue1.Text '---HV1 最大高压值
        If Not MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        '-----------------------setting Density TC and  Flow TC
        gIntValStruc.IntVal(0) = Me.txtDensityTC.Text '---密度滤波参数
        gIntValStruc.IntVal(1) = Me.txtFlowTC.Text    '---流量滤波参数
        If Not MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)


        '-----------------------setting Thresholds
        gIntValStruc.IntVal(0) = txtMinThresholdHold.Text '---X光最小脉冲数
        gIntValStruc.IntVal(1) = txtMaxThresholdHold.Text '---X光最大脉冲数
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex '---1：动态阈值设置 0：X光阈值设置

        If Not MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        ' Single-value writes load only slot 0, and leftover values in higher slots are not sent
        ' because the count is 1.
        gRealValStruc.RealVal(0) = Me.txtDynamicThreshold.Text '---动态阈值设置值
        If Not MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gRealValStruc.RealVal(0) = Me.txtSafeguardThreshold.Text '---安全阈值设置值
        If Not MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)


        '------------------设置探测器长度
        gIntValStruc.IntVal(0) = cbxDetectorLengthUnit.SelectedIndex '---探测器长度单位
        If Not MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        gRealValStruc.RealVal(0) = txtDetectorLength.Text '---探测器长度
        If Not MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' This is reached only when every write above returned True, and its result is not
        ' checked, so the cursor is reset either way.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
ErrSubmit:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike submit, the refresh is not guarded by a password check.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadOnce()
    End Sub
End Class
