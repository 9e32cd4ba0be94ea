' After an engineering password check, the typed second calibration density is placed in the
' shared real-value buffer and written over Modbus; flash is written only after that succeeds and
' a one-second pause.
Imports System.IO.Ports
Imports System.Threading
Imports System.Math


Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitDG2_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitDG2.Click
        On Error Resume Next

        Dim CalDensity As Single

        ' A failed password check returns before the cursor changes.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Call Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        ' Non-numeric text fails conversion here; the error is skipped and the submit stops with
        ' a beep before anything is written.
        Err.Clear()
        CalDensity = txtCALDensity2.Text

        ' ModbusWrite receives no value argument, so slot 0 must be set first.
        GlobalVar.gRealValStruc.RealVal(0) = CalDensity

        ' A conversion error or a rejected write both beep and return, skipping the flash write.
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(54085, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)  ' Error sound
            Cursor = Cursors.Default
            Exit Sub
        Else
            Cursor = Cursors.Default
        End If

        Call Thread.Sleep(1000)

        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    Private Sub cbxReconstructionMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxReconstructionMethod.SelectedIndexChanged

    End Sub
End Class
