' Three button handlers each send a point number (1, 2 or 3) to the device over Modbus so that it
' deletes that point. Each one pauses the shared gRefresh flag and requires the engineering
' password through MDINGN.CheckEngPassword. It then puts the number in the shared
' gIntValStruc.IntVal(0) buffer and calls MDINGN.ModbusWrite, which gets no value argument and so
' must read its data from that buffer.
Imports System.Threading
Imports System.Runtime.CompilerServices
Imports ChartDirector
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ZENBEZO.UnitClass
Imports Nini.Config


Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    Private Sub btnDeleteB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB3.Click
        ' With On Error Resume Next, runtime errors here are not raised to the caller, and
        ' execution continues at the following statement.
        On Error Resume Next

        ' A rejected password puts gRefresh back as it was; every other exit leaves it False.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        System.Threading.Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword Then gRefresh = tempRefresh : Exit Sub 'only PI above can access

        System.Threading.Thread.Sleep(100)

        Thread.Sleep(10)
        ' IntVal(0) must be set before ModbusWrite, which writes one register at address 2208
        ' using function code 16 (Modbus Write Multiple Registers).
        gIntValStruc.IntVal(0) = 3
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            ' A failed write gives only a beep and shows no message box.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The message is built from IntVal(0) as it stands after the write.
        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    Private Sub btnDeleteB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB2.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        System.Threading.Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword Then gRefresh = tempRefresh : Exit Sub 'only PI above can access

        System.Threading.Thread.Sleep(100)

        Thread.Sleep(10)
        ' This handler follows the same sequence as btnDeleteB3_Click, but sends point number 2.
        gIntValStruc.IntVal(0) = 2
        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub

    Private Sub btnDeleteB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteB1.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False

        System.Threading.Thread.Sleep(100)

        If Not MDINGN.CheckEngPassword Then gRefresh = tempRefresh : Exit Sub 'only PI above can access

        System.Threading.Thread.Sleep(100)

        Thread.Sleep(10)
        ' This sends point number 1 and otherwise matches the other two handlers.
        gIntValStruc.IntVal(0) = 1

        If Not MDINGN.ModbusWrite(2208, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        MsgBox("Delete Point " & gIntValStruc.IntVal(0) & " successful!!!")
    End Sub
End Class
