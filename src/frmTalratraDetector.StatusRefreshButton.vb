' Extends the Windows Forms window class so that each click on btnRefreshS runs RefreshS with no
' arguments.
Partial Public Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub btnRefreshS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        RefreshS()
    End Sub

End Class
