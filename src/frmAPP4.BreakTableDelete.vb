' Three delete buttons each ask for the engineering password and then make one Modbus write to
' address 2208 with a point number: 3 for B3, 2 for B2 and 1 for B1. Each handler follows the same
' steps: pause gRefresh, check the password, put the point number into gIntValStruc.IntVal(0),
' call ModbusWrite, then either beep or show a confirmation.
Imports System.Math
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    Private Sub btnDeleteB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB3.Click
        ' With On Error Resume Next, any runtime error is passed over and the next statement runs,
        ' so a fault inside a call neither stops the handler nor raises a dialog.
        On Error Resume Next

        Dim j As Integer
        Dim InitPt As Integer

        ' gRefresh is cleared before the password prompt. A failed check puts it back as it was, so
        ' a running calibration is still polled.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)


        If MDINGN.CheckEngPassword() = False Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Thread.Sleep(100)

        Thread.Sleep(10)
        ' The point number goes into the shared gIntValStruc.IntVal(0) before the write, and the
        ' success message reads it back from there.
        gIntValStruc.IntVal(0) = 3
        ' If the write fails, the handler beeps, resets the cursor and returns without a message.
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")



    End Sub

    Private Sub btnDeleteB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB2.Click
        On Error Resume Next
        Dim j As Integer
        Dim InitPt As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If MDINGN.CheckEngPassword() = False Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Thread.Sleep(100)

        Thread.Sleep(10)
        ' Same steps as btnDeleteB3_Click, with point number 2.
        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

    Private Sub btnDeleteB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB1.Click
        On Error Resume Next
        Dim j As Integer
        Dim InitPt As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If MDINGN.CheckEngPassword() = False Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Thread.Sleep(100)

        Thread.Sleep(10)
        ' Same steps again, with point number 1.
        gIntValStruc.IntVal(0) = 1
        If MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")

    End Sub

End Class
