Imports ZENBEZO.My

' The start: My.Application's main form MDINGN comes up with its tree, its toolbar and the PC Setup child.
Public Class StartTests

    <Fact>
    Public Sub MainFormShowsTreeToolbarAndPCSetup()
        Dim main As MDINGN = Program.Main
        ' Node 0 is the tree's root, and the texts checked are only its direct children, so a node
        ' moved one level deeper fails Contains.
        Dim root As TreeNode = main.TreeView1.Nodes(0)
        Dim texts = root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
        Assert.Contains("Communication Setup", texts)
        Assert.Contains("User Text Message", texts)
        ' Wizard is reached from the toolbar (tbWizard below), not from the tree.
        Assert.DoesNotContain("Wizard", texts)
        ' Assert.Equal compares sequences in order, so the detectors must sit under "Detector" as
        ' #1 to #4.
        Assert.Equal({"Detector #1", "Detector #2", "Detector #3", "Detector #4"},
                     root.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Detector").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.True(main.ToolStrip.Items.Contains(main.tbPCComm))
        Assert.True(main.IsMdiContainer)
        ' Assert.IsType demands the exact type, so a subclass of frmPCSetup would fail.
        Assert.IsType(Of frmPCSetup)(StartChild)
    End Sub

    <Fact>
    Public Sub EveryNodeAndToolbarButtonOpensItsWindowWithThePortClosed()
        ' Disconnecting first makes every open below run with the port closed, whatever an earlier
        ' test left.
        Disconnect()
        gApplication(0) = 0
        Dim expected As New Dictionary(Of String, Type) From {
            {"Communication Setup", GetType(frmNGNSetup)}, {"System Control", GetType(frmSystemControl)},
            {"System Status", GetType(frmSystemStatus)}, {"User Text Message", GetType(frmUserText)},
            {"Commands", GetType(frmAction)}, {"Current/Vdc Input", GetType(frmAI)}, {"Digital Input", GetType(frmDI)},
            {"Tachometer Input", GetType(frmPI)}, {"Current Output", GetType(frmAO)}, {"Relay Output", GetType(frmDO)},
            {"Process Alarm Setup", GetType(frmAlarmSetup)}, {"Mode/Fault Alarm Setup", GetType(frmModeSetup)},
            {"Detector", GetType(frmDetector)}, {"Detector #1", GetType(frmDetector1)}, {"Detector #2", GetType(frmDetector2)},
            {"Detector #3", GetType(frmDetector3)}, {"Detector #4", GetType(frmDetector4)}, {"Application", GetType(frmAppAll)},
            {"Application #1", GetType(frmAPP1)}, {"Application #2", GetType(frmAPP2)}, {"Application #3", GetType(frmAPP3)},
            {"Application #4", GetType(frmAPP4)}}
        ' Each key is passed to Open as a node text, and the window returned must be exactly the
        ' mapped type.
        For Each kv In expected
            Assert.IsType(kv.Value, Open(kv.Key))
        Next
        Dim buttons As New Dictionary(Of ToolStripItem, Type) From {
            {Main.tbPCComm, GetType(frmPCSetup)}, {Main.tbWizard, GetType(frmWizard)}, {Main.tbCalibrate, GetType(frmCalibrate)},
            {Main.tbFileConfig, GetType(frmFileConfig)}, {Main.tbTest, GetType(Form1)}, {Main.tbPasswordMode, GetType(frmCheckPWD)}}
        ' Each click's window is read from ActiveMdiChild, so every button must make its new
        ' window the active child.
        For Each kv In buttons
            Answering(Sub() kv.Key.PerformClick())
            Assert.IsType(kv.Value, Main.ActiveMdiChild)
        Next
        Answering(Sub() Main.tbGraphic.PerformClick())
        ' With gApplication(0) set to 0 above, Graphic must leave exactly this one message in
        ' Messages and nothing else.
        Assert.Equal({" For TalratraPro Only"}, Messages)
    End Sub

End Class
