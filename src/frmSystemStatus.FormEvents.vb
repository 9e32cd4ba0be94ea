' Paints the tab headers itself and switches the status window between single reads and
' timer-driven auto refresh through ReadOnce. Selecting a tab recolors that page's text boxes and
' combo boxes. If the comm port is open, it also drops auto refresh, hands timing back to
' MDINGN.RunTopTimer and reads once. Checking chkAuto1 runs Timer1, whose ticks call ReadOnce, and
' sets gRefresh. Each handler that changes the timers leaves exactly one of Timer1 and RunTopTimer
' enabled.
Partial Public Class frmSystemStatus
    Inherits System.Windows.Forms.Form

#Region "window events on UI"
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles txtDataCount.TextChanged

    End Sub

#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' OwnerDrawFixed makes TabControl1 raise DrawItem for each tab, so TabControl1_DrawItem
        ' paints every header.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim page As TabPage = TabControl1.TabPages(e.Index)
        Dim br As Brush
        Dim g As Graphics = e.Graphics
        ' The text box is moved down 2 pixels and made 2 shorter: a tab at Y=0 with height 20 gets
        ' text in Y 2 to 20.
        Dim rect As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        Dim t As String = page.Text

        If TabControl1.SelectedIndex = e.Index Then
            'this tab is selected:
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(t, TabControl1.Font, br, rect, sf)
        Else
            'this tab is not selected:
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(page.ForeColor)
            g.DrawString(t, TabControl1.Font, br, rect, sf)
        End If
        ' Each branch leaves br holding its second brush (the text colour), so one Dispose here
        ' covers both paths.
        br.Dispose()
        sf.Dispose()
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim currentControl As Control
        ' Only direct children of the page are recolored; controls inside nested containers keep
        ' their colours.
        For Each currentControl In TabControl1.SelectedTab.Controls
            If TypeOf currentControl Is TextBox Then
                currentControl.ForeColor = Color.Green
                currentControl.BackColor = currentControl.BackColor
                currentControl.Refresh()
            End If
            If TypeOf currentControl Is ComboBox Then
                currentControl.ForeColor = Color.Green
                currentControl.BackColor = currentControl.BackColor
                currentControl.Refresh()
            End If
        Next
        If gCommPortOpen Then
            gRefresh = False
            ' Setting Checked in code does not raise Click, so the main window's timer is turned
            ' back on here.
            chkAuto1.Checked = False
            Timer1.Enabled = False
            MDINGN.RunTopTimer.Enabled = True
            ' Pending messages are handled and a 50 ms pause passes before the read.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            Call ReadOnce()

        End If
    End Sub

#Region "timer"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub
    Private Sub AutoRefresh()
        Dim errorCounts As Integer = 0
        ' Errors from ReadOnce are ignored here, so a failed read does not stop the timer.
        On Error Resume Next
        Call ReadOnce()
    End Sub

    Private Sub chkAuto1_Click(sender As Object, e As EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked Then
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            ' When gErrDesc holds text, auto mode is undone at once, but ReadOnce below still runs
            ' once.
            If Not String.IsNullOrEmpty(gErrDesc) Then
                gRefresh = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
                chkAuto1.Checked = False
            End If
            Call ReadOnce()
        Else
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True

        End If
    End Sub
#End Region
End Class
