' Owner-draws the tab control's headers: the constructor switches it to owner-drawn mode, then
' DrawItem paints each tab with a transparent fill and its page text centered, blue when selected
' and otherwise in the page's fore color. Two buttons dispose the form or call RefreshOne.
Imports System.Drawing.Imaging

Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.InitializeComponent()
        ' Set after InitializeComponent; without OwnerDrawFixed the DrawItem handler below is
        ' never raised.
        Me.TabControl1.DrawMode = Windows.Forms.TabDrawMode.OwnerDrawFixed
    End Sub

#Region "Routines to rotate the tab pages"
    Private Sub TabControl1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim grfx As Graphics = e.Graphics
        Dim oTabPage As TabPage = Me.TabControl1.TabPages(e.Index)
        Dim oStringFormat As New StringFormat()
        Dim oFontBrush As Brush
        ' Text area is shifted down 2 pixels and shortened by 2, so bounds at Y=0, height 20 give
        ' Y=2, height 18.
        Dim oTabRectangle As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim strTitle As String = oTabPage.Text
        oStringFormat.Alignment = StringAlignment.Center

        If Me.TabControl1.SelectedIndex = e.Index Then
            oFontBrush = New SolidBrush(Color.Transparent)
            grfx.FillRectangle(oFontBrush, e.Bounds)
            oFontBrush.Dispose()

            oFontBrush = New SolidBrush(Color.Blue)
            grfx.DrawString(strTitle, Me.TabControl1.Font, oFontBrush, oTabRectangle, oStringFormat)

        Else
            oFontBrush = New SolidBrush(Color.Transparent)
            grfx.FillRectangle(oFontBrush, e.Bounds)
            oFontBrush.Dispose()

            oFontBrush = New SolidBrush(oTabPage.ForeColor)
            grfx.DrawString(strTitle, Me.TabControl1.Font, oFontBrush, oTabRectangle, oStringFormat)

        End If
        ' Releases whichever text brush either branch created.
        oFontBrush.Dispose()
        oStringFormat.Dispose()
    End Sub

#End Region

#Region "Form Events"
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnRefreshAO_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshAO.Click
        RefreshOne()
    End Sub

#End Region

End Class
