' Shows a status screen pinned to the top-left of the main window. While open it puts "System
' Status" in the main window's info label and sets gApp to 1; closing clears the label, resets
' gRefresh and re-enables the main window's top timer.
Partial Public Class frmSystemStatus
    Inherits System.Windows.Forms.Form

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gRefresh = False
        MDINGN.RunTopTimer.Enabled = True
        ' Disposing raises the Disposed handler below, which clears the label and repaints the
        ' main window.
        Me.Dispose()
    End Sub

    Private Sub frmSystemStatus_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim pt_new As Point
        pt_new.X = 0
        ' A negative Y lifts the form above the info label: a label 20 pixels tall gives Y = -25.
        pt_new.Y = (-(MDINGN.lblinfo.Height + 5))
        Me.Location = pt_new
    End Sub

    Private Sub frmSystemStatus_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.lblinfo.Text = ""
        gRefresh = False
        MDINGN.Refresh()
    End Sub

    Private Sub frmSystemStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideTabPage(Me.TabPage2)
        HideTabPage(Me.TabPage3)

        gApp = 1

        MDINGN.lblinfo.Text = "System Status"

        If gCommPortOpen = True Then
            ' Reads only when the port is open.
            ReadOnce()
        End If

    End Sub

    Private Sub HideTabPage(ByVal tp As TabPage)

        ' A page already removed is skipped.
        If Me.TabControl1.TabPages.Contains(tp) Then
            Me.TabControl1.TabPages.Remove(tp)   'hide
        End If
    End Sub
    Private Sub btnRefreshAI1_Click(sender As Object, e As EventArgs) Handles btnRefreshAI1.Click
        ReadOnce()
    End Sub


End Class
