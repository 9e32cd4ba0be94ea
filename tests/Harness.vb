Imports System.Net.Sockets
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The gauge stand-in (stubs/Gauge) started by a test on a free loopback port, with a register file the test writes.
Public Class Gauge
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly proc As Process

    Public Sub New(ByVal regs As String, Optional ByVal extraArgs As String = "")
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, regs)
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Gauge.exe")
        proc = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --regs ""{1}"" --port {2} {3}", exe, file, Port, extraArgs)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        proc.BeginOutputReadLine()
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit()
    End Sub
End Class

' Drives the program as its user does: MDINGN and the forms' default instances, the PC Setup window's Connect.
Public Module Program

    ''' <summary>The texts of the message boxes that came up while the last Answering call ran.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>The MDI child the main window showed when it came up.</summary>
    Public StartChild As Form

    Public ReadOnly Property Main As MDINGN
        Get
            Dim m As MDINGN = MyProject.Forms.MDINGN
            If Not m.Visible Then
                m.Show()
                Application.DoEvents()
                StartChild = m.ActiveMdiChild
            End If
            Return m
        End Get
    End Property

    ''' <summary>Opens PC Setup, points it at the stand-in over TCP/IP and ticks Connect.</summary>
    Public Sub ConnectTcp(ByVal g As Gauge)
        Disconnect()
        Main.tbPCComm.PerformClick()
        Dim pc As frmPCSetup = MyProject.Forms.frmPCSetup
        pc.cboPCPort.SelectedIndex = pc.cboPCPort.Items.IndexOf("TCP/IP")
        pc.mtxtIPAddress.Text = "127.000.000.001"
        pc.txtIPPort.Text = g.Port.ToString()
        pc.txtTimeout.Text = "2"
        Answering(Sub() Click(pc.ckPort))
    End Sub

    ''' <summary>Clicks a control as the mouse does (a check box toggles, then its Click handlers run).</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Closes the link the way PC Setup's Disconnect does, if one is open.</summary>
    Public Sub Disconnect()
        If Not gCommPortOpen Then Return
        Main.tbPCComm.PerformClick()
        ' PC Setup comes back with the saved list position of the port, which moves as serial ports come and go;
        ' its Disconnect closes a TCP link only while the box reads "TCP/IP": show the open link's port.
        MyProject.Forms.frmPCSetup.cboPCPort.Text = gPort
        MyProject.Forms.frmPCSetup.btnDisconnect.PerformClick()
    End Sub

    ''' <summary>Runs what a user does; every message box it raises is read into Messages and closed, and
    ''' every input box is answered with the next of inputs.</summary>
    Public Sub Answering(ByVal act As Action, ByVal ParamArray inputs() As String)
        Messages.Clear()
        Dim queue As New Queue(Of String)(inputs)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       Messages.Add(CStr(fi.GetValue(f)))
                                       f.Close()
                                   ElseIf f.Modal AndAlso f.Controls.OfType(Of TextBox)().Any() AndAlso f.AcceptButton IsNot Nothing Then
                                       f.Controls.OfType(Of TextBox)().First().Text = If(queue.Count > 0, queue.Dequeue(), "")
                                       f.AcceptButton.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Reads registers back from the stand-in through the program's own ModbusRead (block 1).</summary>
    Public Function ReadBack(ByVal index As Integer, ByVal count As Integer, ByVal fn As Byte, ByVal type As Byte) As Boolean
        gApp = 1
        Return Main.ModbusRead(index, count, fn, type, 0)
    End Function

End Module
