' Reads and shows input values on tabbed pages, polling them with Timer1 while any auto-refresh
' box is checked. Each poll and each button press calls RefreshOne. While polling runs,
' MDINGN.RunTopTimer is switched off and the shared flag gRefresh is set True. Each path that
' stops Timer1 (changing tab, clearing every box, cancelling) sets gRefresh False and turns
' RunTopTimer back on. The tab headers are drawn by hand because the constructor sets owner-draw
' mode, and closing the form clears MDINGN.lblinfo.
Partial Public Class frmAI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub


    ''' <summary>
    ''' Changing tab stops polling: auto boxes 1–4 are cleared and periodic work goes back to
    ''' RunTopTimer.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        chkAuto1.Checked = False
        chkAuto2.Checked = False
        chkAuto3.Checked = False
        chkAuto4.Checked = False

        Timer1.Enabled = False
        gRefresh = False
        MDINGN.RunTopTimer.Enabled = True

    End Sub

    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim tabpage As TabPage = TabControl1.TabPages(e.Index)
        Dim tabbackcolor As Brush
        Dim g As Graphics = e.Graphics
        ' The text box is moved down 2 pixels and made 2 pixels shorter, so the caption sits lower
        ' while keeping the tab's bottom edge.
        Dim rect As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim titleLabelString As String

        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center

        titleLabelString = tabpage.Text

        ' The selected tab's caption is drawn in blue, and the other captions use their page's
        ' ForeColor.
        If TabControl1.SelectedIndex = e.Index Then

            tabbackcolor = New SolidBrush(Color.Transparent)
            g.FillRectangle(tabbackcolor, e.Bounds)
            tabbackcolor.Dispose()
            tabbackcolor = New SolidBrush(Color.Blue)
            g.DrawString(titleLabelString, TabControl1.Font, tabbackcolor, rect, sf)

        Else

            tabbackcolor = New SolidBrush(Color.Transparent)
            g.FillRectangle(tabbackcolor, e.Bounds)
            tabbackcolor.Dispose()
            tabbackcolor = New SolidBrush(tabpage.ForeColor)
            g.DrawString(titleLabelString, TabControl1.Font, tabbackcolor, rect, sf)

        End If
        ' This disposes the text brush from whichever branch ran, since each branch already
        ' disposed its fill brush.
        tabbackcolor.Dispose()
        sf.Dispose()

    End Sub

    Private Sub HideTabPage(ByVal tp As TabPage)
        ' The Contains check means a page that is already removed is left alone, so repeated calls
        ' do nothing.
        If TabControl1.TabPages.Contains(tp) Then TabControl1.TabPages.Remove(tp)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel4.Click, btnCancel3.Click, btnCancel2.Click, btnCancel1.Click
        gRefresh = False
        MDINGN.RunTopTimer.Enabled = True
        ' Disposing raises frmAI_Disposed, which clears lblinfo and gRefresh again.
        Me.Dispose()

    End Sub

    Private Sub frmAI_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim pt As New Point
        pt.X = 0
        ' The top edge is placed above the origin by lblinfo's height plus 5, so a height of 20
        ' gives Y = -25.
        pt.Y = -(MDINGN.lblinfo.Height) - 5
        Me.Location = pt


    End Sub

    Private Sub frmAI_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.lblinfo.Text = ""
        gRefresh = False
        MDINGN.Refresh()
    End Sub

    Private Sub frmAI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideTabPage(TabPage5)
        HideTabPage(TabPage6)

        gApp = 1
        MDINGN.lblinfo.Text = "Current/Vdc Input"

        ' The first read happens only when gCommPortOpen is True.
        If gCommPortOpen Then RefreshOne() 'read current AI status

    End Sub

    Private Sub btnRefreshAI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click, btnRefreshAID.Click, btnRefreshAI4.Click, btnRefreshAI3.Click, btnRefreshAI2.Click, btnRefreshAI1.Click
        RefreshOne()

    End Sub

    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto6.Click, chkAuto5.Click, chkAuto4.Click, chkAuto3.Click, chkAuto2.Click, chkAuto1.Click
        ' Any runtime error in this handler is skipped and execution continues with the next line.
        On Error Resume Next
        If chkAuto1.Checked Or chkAuto2.Checked Or chkAuto3.Checked Or chkAuto4.Checked Or chkAuto5.Checked Or chkAuto6.Checked Then
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            ' When gErrDesc holds text, polling is undone at once and all six boxes are cleared,
            ' yet RefreshOne still runs once below.
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
                chkAuto1.Checked = False
                chkAuto2.Checked = False
                chkAuto3.Checked = False
                chkAuto4.Checked = False
                chkAuto5.Checked = False
                chkAuto6.Checked = False
            End If
            RefreshOne()
        Else
            ' With every box clear, polling stops and RunTopTimer takes over again.
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()

    End Sub

    Private Sub AutoRefresh()
        ' A failing RefreshOne during a tick raises no error, so Timer1 keeps firing.
        On Error Resume Next
        RefreshOne()

    End Sub

End Class
