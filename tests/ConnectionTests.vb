' PC Setup's connection jobs against the gauge stand-in.
Public Class ConnectionTests

    Private Const Regs As String = "I @201 3" & vbLf & "H @2031 0" & vbLf & "H @4457 f32 1234.5" & vbLf & "I @157 3 600"

    <Fact>
    Public Sub ConnectOverTcpReadsTheGaugeAndOpensTheApplication()
        Using g As New Gauge(Regs)
            ConnectTcp(g)
            Assert.True(gCommPortOpen)
            Assert.Equal("Port Open: 127.000.000.001:" & g.Port, Main.slblPort.Text)
            Assert.IsType(Of frmAPP1)(Main.ActiveMdiChild)
            Disconnect()
            Assert.False(gCommPortOpen)
        End Using
    End Sub

End Class
