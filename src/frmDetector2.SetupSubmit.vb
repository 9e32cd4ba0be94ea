Imports System.Threading

Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the page to the device as seven block writes in a fixed order. The first failed write
    ''' beeps and ends the save, and the flash save runs only when every write succeeds.
    ''' </summary>
    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        On Error GoTo SubmitError
        ' Nothing is sent unless the engineer password check passes.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Thread.Sleep(100)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        Me.Cursor = Cursors.WaitCursor
        ' The shared buffers are refilled from index 0 before each write and reused by the next
        ' block, so fill each block right before its own write.
        GlobalVar.gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex   'Dynamic Tracking
        GlobalVar.gIntValStruc.IntVal(1) = txtDynamicTC.Text                  'Dynamic Time const

        ' The second argument matches the number of buffer slots filled just above (2 here).
        ' Change both together when adding a field.
        If MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        GlobalVar.gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex                   'HV0 setting
        GlobalVar.gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex                   'HV1 setting
        ' Slot 2 must still be filled because the seven values go out as one contiguous block.
        ' Keeping it here holds the RTD and Cal/STD slots at indices 3 and 4.
        GlobalVar.gIntValStruc.IntVal(2) = 0                                      'Temperate Block/Pressure block (not allow to change) 
        GlobalVar.gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex           'RTD Wire type
        GlobalVar.gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex         'Cal/STD control
        GlobalVar.gIntValStruc.IntVal(5) = txtLastTC.Text                         'Last time const ratio
        GlobalVar.gIntValStruc.IntVal(6) = txtCALSTDTime.Text                     'Cal/STD time

        ' Writes the seven values in IntVal(0..6) starting at 2371.
        If MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        GlobalVar.gRealValStruc.RealVal(0) = txtHVValue0.Text                         'HV value 0
        GlobalVar.gRealValStruc.RealVal(1) = txtHVValue1.Text                         'HV value 1

        ' Real-valued blocks use gRealValStruc with data type 0 (f32), while integer blocks use
        ' gIntValStruc with 2 (i16).
        If MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        GlobalVar.gIntValStruc.IntVal(0) = txtDensityTC.Text                      'Density Time const
        GlobalVar.gIntValStruc.IntVal(1) = txtFlowTC.Text                         'Flow Time const

        If MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        GlobalVar.gIntValStruc.IntVal(0) = txtMinThresholdHold.Text               'min threshold
        GlobalVar.gIntValStruc.IntVal(1) = txtMaxThresholdHold.Text               'max threshold
        GlobalVar.gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex         'Xray Threshold

        If MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        ' Only RealVal(0) is set, which matches the count of 1 in the write below.
        GlobalVar.gRealValStruc.RealVal(0) = txtDynamicThreshold.Text             'dymaic threshold

        If MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)   'avoid conflict per RS485 protocol, data unrefreshed indicates communication time out sign
        GlobalVar.gRealValStruc.RealVal(0) = txtSafeguardThreshold.Text           'safeguard threshold

        If MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' This point is reached only after all seven writes have returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reloads the page from the device, which replaces any values that were edited but not
    ''' submitted.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ' read all settings on page
        ReadOnce()
    End Sub

End Class
