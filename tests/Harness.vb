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
        MyProject.Forms.frmPCSetup.btnDisconnect.PerformClick()
    End Sub

    ''' <summary>Runs what a user does; every message box it raises is read into Messages and closed, and
    ''' every input box is answered with the next of inputs.</summary>
    Public Sub Answering(ByVal act As Action, ByVal ParamArray inputs() As String)
        Answering(Nothing, act, inputs)
    End Sub

    ''' <summary>The same, but a message box that has a button of that text ("Yes", "No") is answered with it.</summary>
    Public Sub Answering(ByVal button As String, ByVal act As Action, ByVal ParamArray inputs() As String)
        Messages.Clear()
        Dim queue As New Queue(Of String)(inputs)
        Ticking(Sub(t)
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If f.GetType().Name = "MessageBoxForm" Then
                            Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            Messages.Add(CStr(fi.GetValue(f)))
                            Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = button)
                            If b Is Nothing Then f.Close() Else b.PerformClick()
                        ElseIf f.Modal AndAlso f.Controls.OfType(Of TextBox)().Any() AndAlso f.AcceptButton IsNot Nothing Then
                            f.Controls.OfType(Of TextBox)().First().Text = If(queue.Count > 0, queue.Dequeue(), "")
                            f.AcceptButton.PerformClick()
                        End If
                    Next
                End Sub, Sub()
                             act()
                             Application.DoEvents()
                         End Sub)
    End Sub

    ''' <summary>Runs act while the file dialog it opens is answered with the file name given (typed into the
    ''' dialog's file name box, then its Open/Save button), or cancelled when name is Nothing; message boxes
    ''' are read into Messages and closed as in Answering.</summary>
    Public Sub Choosing(ByVal name As String, ByVal act As Action)
        Ticking(Sub(t)
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not f.Modal OrElse f.AcceptButton Is Nothing OrElse f.CancelButton Is Nothing Then Continue For
                        Dim box As ComboBox = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(b) b.DropDownStyle = ComboBoxStyle.DropDown)
                        If box Is Nothing Then Continue For
                        t.Stop()
                        If name Is Nothing Then
                            f.CancelButton.PerformClick()
                        Else
                            box.Text = name
                            f.AcceptButton.PerformClick()
                        End If
                    Next
                End Sub, Sub() Answering(act))
    End Sub

    ''' <summary>Runs act while tick runs from a timer every 100 ms (tick may stop the timer it is given).</summary>
    Private Sub Ticking(ByVal tick As Action(Of Timer), ByVal act As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub() tick(t)
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Lets the message loop run until done holds or ms have passed; tells whether it holds.</summary>
    Public Function Pump(ByVal done As Func(Of Boolean), ByVal ms As Integer) As Boolean
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until done() OrElse sw.ElapsedMilliseconds > ms
        Application.DoEvents()
        Return done()
    End Function

    ''' <summary>Waits until the "Write to Flash" window a submit opened has written 228 and closed, as a user would.</summary>
    Public Sub Settle()
        Assert.True(Pump(Function() Not Application.OpenForms.OfType(Of frmWriteFlash)().Any(), 15000), "Write to Flash stays open")
    End Sub

    ''' <summary>Does what the user does (as Answering does), then waits while the "Write to Flash" window is up.</summary>
    Public Sub Do_(ByVal act As Action)
        Answering(act)
        Settle()
    End Sub

    ''' <summary>Clicks a tree node of the main window as the mouse does; gives the MDI child then active.</summary>
    Public Function Open(ByVal text As String) As Form
        Dim node As TreeNode = AllNodes(Main.TreeView1.Nodes).First(Function(n) n.Text = text)
        Answering(Sub() Main.TreeView1_NodeMouseClick(Main.TreeView1, New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)))
        Return Main.ActiveMdiChild
    End Function

    Public Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    ''' <summary>Reads registers back from the stand-in through the program's own ModbusRead (block 1, or the block given).</summary>
    Public Function ReadBack(ByVal index As Integer, ByVal count As Integer, ByVal fn As Byte, ByVal type As Byte, Optional ByVal block As Integer = 1) As Boolean
        gApp = block
        Return Main.ModbusRead(index, count, fn, type, 0)
    End Function

    ''' <summary>Holding registers of block 1 read back once the flash window is gone, as integers (type 2, or 6:
    ''' unsigned); gApp is kept.</summary>
    Public Function Ints(ByVal index As Integer, Optional ByVal count As Integer = 1, Optional ByVal type As Byte = 2) As Integer()
        Settle()
        Dim app As Integer = gApp
        Assert.True(ReadBack(index, count, 3, type))
        gApp = app
        Return If(type = 6, gUIntValStruc.IntVal.Take(count).Select(Function(v) CInt(v)), gIntValStruc.IntVal.Take(count)).ToArray()
    End Function

    Public Function Int(ByVal index As Integer, Optional ByVal type As Byte = 2) As Integer
        Return Ints(index, 1, type)(0)
    End Function

    ''' <summary>Holding registers read back as floats, as Ints does.</summary>
    Public Function Reals(ByVal index As Integer, Optional ByVal count As Integer = 1) As Single()
        Settle()
        Dim app As Integer = gApp
        Assert.True(ReadBack(index, count, 3, 0))
        gApp = app
        Return gRealValStruc.RealVal.Take(count).ToArray()
    End Function

    Public Function Real(ByVal index As Integer) As Single
        Return Reals(index)(0)
    End Function

    ''' <summary>Writes holding registers of block 1 through the program's own ModbusWrite, as the gauge's own change would show.</summary>
    Public Sub Poke(ByVal index As Integer, ByVal ParamArray v() As Integer)
        gApp = 1
        v.CopyTo(gIntValStruc.IntVal, 0)
        Assert.True(Main.ModbusWrite(index, v.Length, 16, 2, 0))
    End Sub

    ''' <summary>Register entries (lines, or split by "|") moved to block n: @i becomes @(i + 4000 x (n - 1)).</summary>
    Public Function Block(ByVal n As Integer, ByVal regs As String) As String
        Return Text.RegularExpressions.Regex.Replace(regs, "@(\d+)", Function(m) "@" & (CInt(m.Groups(1).Value) + 4000 * (n - 1))).Replace("|", vbLf)
    End Function

End Module
