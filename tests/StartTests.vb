Imports ZENBEZO.My

' The start: My.Application's main form MDINGN comes up with its tree, its toolbar and the PC Setup child.
Public Class StartTests

    <Fact>
    Public Sub MainFormShowsTreeToolbarAndPCSetup()
        Dim main As MDINGN = Program.Main
        Dim root As TreeNode = main.TreeView1.Nodes(0)
        Dim texts = root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
        Assert.Contains("Communication Setup", texts)
        Assert.Contains("User Text Message", texts)
        Assert.DoesNotContain("Wizard", texts)
        Assert.Equal({"Detector #1", "Detector #2", "Detector #3", "Detector #4"},
                     root.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Detector").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.True(main.ToolStrip.Items.Contains(main.tbPCComm))
        Assert.True(main.IsMdiContainer)
        Assert.IsType(Of frmPCSetup)(StartChild)
    End Sub

End Class
