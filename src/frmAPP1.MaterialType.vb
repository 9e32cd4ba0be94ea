' Handles the look and input logic for part of the frmAPP1 form. The constructor switches four tab
' controls to owner drawing, which is what makes their DrawItem handlers run. Each handler paints
' one tab header at a time and uses the selected index to pick the fill and text colours. Choosing
' a material type rewrites labels, enables or disables the density, attenuation and polynomial
' inputs, and rebuilds the list of primary choices, resetting it to Density. The other handlers
' copy a unit choice into a label, call ReadOnce on request, or stop Timer3 and clear gRefresh
' before the form disposes itself.
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints one tab header of TabControl2; Windows Forms raises this once per tab, so e.Index
    ''' picks which page's text is drawn. The selected tab is filled with its own page BackColor and
    ''' labelled dark blue, so it blends into the page below it. Every other tab gets a WhiteSmoke
    ''' fill and black text.
    ''' </summary>
    Private Sub TabControl2_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tabBrush As Brush

        Dim tab As TabPage = TabControl2.TabPages(e.Index) 'get tab in order to draw it
        Dim sf As StringFormat = New StringFormat 'this object allows you to set # of text rows  
        Dim strTitle As String

        ' Moves the text rectangle down 2 pixels and cuts 2 from its height, so the bottom edge
        ' stays in place. For example, a tab at Y 0 with height 20 gives text bounds from Y 2 to
        ' 20, nudging the title off the top edge.
        Dim paddedBounds As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        ' Only horizontal centring is set; vertical alignment keeps its default, so the title sits
        ' at the top of the padded rectangle.
        sf.Alignment = StringAlignment.Center
        strTitle = tab.Text

        If TabControl2.SelectedIndex = e.Index Then
            tabBrush = New SolidBrush(tab.BackColor) 'if the selected tabs backcolor...
            ' Keeps a handle on the fill brush, because tabBrush is reassigned to the text brush
            ' on the next lines; without this handle the fill brush could not be disposed.
            Dim fillBrush As Brush = tabBrush
            g.FillRectangle(tabBrush, e.Bounds) 'fill RECT w/ brush               
            tabBrush = New SolidBrush(Color.DarkBlue) 'set brush to forecolor  
            g.DrawString(strTitle, TabControl2.Font, tabBrush, paddedBounds, sf)  'draw string
            fillBrush.Dispose()
        Else
            tabBrush = New SolidBrush(Color.WhiteSmoke) 'if not selected set color to whitesmoke
            g.FillRectangle(tabBrush, e.Bounds)  'fill RECT w/ brush
            ' The fill brush is released here, before tabBrush is reused for the text colour; the
            ' shared Dispose after End If frees that second brush.
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black) 'set brush to forecolor
            g.DrawString(strTitle, TabControl2.Font, tabBrush, paddedBounds, sf) 'draw string
        End If
        ' Frees whichever text brush the branch left in tabBrush; each branch creates two brushes
        ' and disposes both.
        tabBrush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Draws like the TabControl2 handler, except the selected tab is filled with Color.Transparent
    ''' instead of the page BackColor. A fully transparent fill leaves the pixels already under the
    ''' header unchanged, so only the dark blue title is painted for the selected tab.
    ''' </summary>
    Private Sub TabControl3_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tabBrush As Brush

        Dim tab As TabPage = TabControl3.TabPages(e.Index) 'get tab in order to draw it
        Dim sf As StringFormat = New StringFormat 'this object allows you to set # of text rows  
        Dim strTitle As String

        Dim paddedBounds As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        strTitle = tab.Text

        If TabControl3.SelectedIndex = e.Index Then
            tabBrush = New SolidBrush(Color.Transparent) 'if selected fill transparent
            Dim fillBrush As Brush = tabBrush
            g.FillRectangle(tabBrush, e.Bounds) 'fill RECT w/ brush               
            tabBrush = New SolidBrush(Color.DarkBlue) 'set brush to forecolor  
            g.DrawString(strTitle, TabControl3.Font, tabBrush, paddedBounds, sf)  'draw string
            fillBrush.Dispose()
        Else
            tabBrush = New SolidBrush(Color.WhiteSmoke) 'if not selected set color to whitesmoke
            g.FillRectangle(tabBrush, e.Bounds)  'fill RECT w/ brush
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black) 'set brush to forecolor
            g.DrawString(strTitle, TabControl3.Font, tabBrush, paddedBounds, sf) 'draw string
        End If
        tabBrush.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Behaves the same as the TabControl3 handler but is bound to TabControl1 and its Font; a
    ''' change to tab styling has to be made in each of the four handlers separately.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tabBrush As Brush

        Dim tab As TabPage = TabControl1.TabPages(e.Index) 'get tab in order to draw it
        Dim sf As StringFormat = New StringFormat 'this object allows you to set # of text rows  
        Dim strTitle As String

        Dim paddedBounds As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        strTitle = tab.Text

        If TabControl1.SelectedIndex = e.Index Then
            tabBrush = New SolidBrush(Color.Transparent) 'if selected fill transparent
            Dim fillBrush As Brush = tabBrush
            g.FillRectangle(tabBrush, e.Bounds) 'fill RECT w/ brush               
            tabBrush = New SolidBrush(Color.DarkBlue) 'set brush to forecolor  
            g.DrawString(strTitle, TabControl1.Font, tabBrush, paddedBounds, sf)  'draw string
            fillBrush.Dispose()
        Else
            tabBrush = New SolidBrush(Color.WhiteSmoke) 'if not selected set color to whitesmoke
            g.FillRectangle(tabBrush, e.Bounds)  'fill RECT w/ brush
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black) 'set brush to forecolor
            g.DrawString(strTitle, TabControl1.Font, tabBrush, paddedBounds, sf) 'draw string
        End If
        tabBrush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Matches the TabControl2 handler, filling the selected header with the page's own BackColor,
    ''' here for TabControl4.
    ''' </summary>
    Private Sub TabControl4_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tabBrush As Brush

        Dim tab As TabPage = TabControl4.TabPages(e.Index) 'get tab in order to draw it
        Dim sf As StringFormat = New StringFormat 'this object allows you to set # of text rows  
        Dim strTitle As String

        Dim paddedBounds As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        strTitle = tab.Text

        If TabControl4.SelectedIndex = e.Index Then
            tabBrush = New SolidBrush(tab.BackColor) 'if the selected tabs backcolor...
            Dim fillBrush As Brush = tabBrush
            g.FillRectangle(tabBrush, e.Bounds) 'fill RECT w/ brush               
            tabBrush = New SolidBrush(Color.DarkBlue) 'set brush to forecolor  
            g.DrawString(strTitle, TabControl4.Font, tabBrush, paddedBounds, sf)  'draw string
            fillBrush.Dispose()
        Else
            tabBrush = New SolidBrush(Color.WhiteSmoke) 'if not selected set color to whitesmoke
            g.FillRectangle(tabBrush, e.Bounds)  'fill RECT w/ brush
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black) 'set brush to forecolor
            g.DrawString(strTitle, TabControl4.Font, tabBrush, paddedBounds, sf) 'draw string
        End If
        tabBrush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the chosen unit text straight into the pipe ID unit label, so that label always shows
    ''' whatever text the combo box currently holds.
    ''' </summary>
    Private Sub cbxStructureUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxStructureUnit.SelectedIndexChanged
        lblPipeIDUnit.Text = cbxStructureUnit.Text
    End Sub

    Private Sub cbxMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialType.SelectedIndexChanged

        ' Cases match on the displayed text; any value other than the four listed leaves every
        ' control as it was.
        Select Case cbxMaterialType.Text

            ' Two-component mode: both density and attenuation inputs are enabled and labelled
            ' carrier and solid, while the solution type and the polynomial A to D fields stay
            ' disabled.
            Case "Slurry"
                cbxSolType.Enabled = False
                lblSolType.Enabled = False
                lblSolPolyA.Enabled = False
                lblSolPolyB.Enabled = False
                lblSolPolyC.Enabled = False
                lblSolPolyD.Enabled = False
                txtSolPolyA.Enabled = False
                txtSolPolyB.Enabled = False
                txtSolPolyC.Enabled = False
                txtSolPolyD.Enabled = False
                ' Every one of the four cases disables the temperature input source, so none of
                ' these material types turns it back on.
                lblTempInputSource.Enabled = False
                cbxTempInputSource.Enabled = False
                lblCarrierGravity.Enabled = True
                txtCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Text = "Carrier Density g/cc"
                lblSolidGravity.Text = "Solid Density g/cc"
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True
                ' The list is cleared before it is refilled, so switching material types never
                ' piles up entries. In each pair the solid-side option comes before the
                ' carrier-side one, the same order the other two-component cases use.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solids content/vol")
                cbxPrimary.Items.Add("Carrier content/vol")
                cbxPrimary.Items.Add("Solids/carrier")
                cbxPrimary.Items.Add("% by weight solids")
                cbxPrimary.Items.Add("% by weight carrier")
                cbxPrimary.Items.Add("% by volume solids")
                cbxPrimary.Items.Add("% by volume carrier")
                ' Setting Text to an item that was just added makes Density the visible default
                ' after every type change, discarding any earlier primary choice.
                cbxPrimary.Text = "Density"

            ' The only case that enables the solution type selector and the four polynomial
            ' coefficient fields; the carrier and solid inputs are relabelled solvent and solute.
            Case "Solution"
                cbxSolType.Enabled = True
                lblSolType.Enabled = True
                lblSolPolyA.Enabled = True
                lblSolPolyB.Enabled = True
                lblSolPolyC.Enabled = True
                lblSolPolyD.Enabled = True
                txtSolPolyA.Enabled = True
                txtSolPolyB.Enabled = True
                txtSolPolyC.Enabled = True
                txtSolPolyD.Enabled = True
                lblTempInputSource.Enabled = False
                cbxTempInputSource.Enabled = False
                lblCarrierGravity.Enabled = True
                txtCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Text = "Solvent Density g/cc"
                lblSolidGravity.Text = "Solute Density g/cc"
                lblCarrierMAC.Text = "Solvent Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solute Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solute content/vol")
                cbxPrimary.Items.Add("Solvent content/vol")
                cbxPrimary.Items.Add("Solute/Solvent")
                cbxPrimary.Items.Add("% by weight Solute")
                cbxPrimary.Items.Add("% by weight Solvent")
                cbxPrimary.Items.Add("% by volume Solute")
                cbxPrimary.Items.Add("% by volume Solvent")
                ' Solution also offers Bulk Density, which Slurry and Emulsion do not.
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

            ' One component only: the solid density and attenuation inputs are disabled, yet their
            ' labels are still reset to the solid wording, so they read correctly if another type
            ' later enables them again.
            Case "Single Phase"
                cbxSolType.Enabled = False
                lblSolType.Enabled = False
                lblSolPolyA.Enabled = False
                lblSolPolyB.Enabled = False
                lblSolPolyC.Enabled = False
                lblSolPolyD.Enabled = False
                txtSolPolyA.Enabled = False
                txtSolPolyB.Enabled = False
                txtSolPolyC.Enabled = False
                txtSolPolyD.Enabled = False
                lblTempInputSource.Enabled = False
                cbxTempInputSource.Enabled = False
                lblCarrierGravity.Enabled = True
                txtCarrierGravity.Enabled = True
                lblCarrierGravity.Text = "Carrier Density g/cc"
                lblSolidGravity.Text = "Solid Density g/cc"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
                lblSolidGravity.Enabled = False
                txtSolidGravity.Enabled = False
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = False
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = False
                ' With a single component, only Density and Bulk Density remain as primary
                ' choices.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

            ' Same layout as Slurry, with the carrier slot renamed Fluid1 and the solid slot
            ' renamed Fluid2; the primary list again puts the second component first in each pair.
            Case "Emulsion"
                cbxSolType.Enabled = False
                lblSolType.Enabled = False
                lblSolPolyA.Enabled = False
                lblSolPolyB.Enabled = False
                lblSolPolyC.Enabled = False
                lblSolPolyD.Enabled = False
                txtSolPolyA.Enabled = False
                txtSolPolyB.Enabled = False
                txtSolPolyC.Enabled = False
                txtSolPolyD.Enabled = False
                lblTempInputSource.Enabled = False
                cbxTempInputSource.Enabled = False
                lblCarrierGravity.Enabled = True
                txtCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Text = "Fluid1 Density g/cc"
                lblSolidGravity.Text = "Fluid2 Density g/cc"
                lblCarrierMAC.Text = "Fluid1 Attenuation(cm2/g)"
                lblSolidMAC.Text = "Fluid2 Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Fluid 2 Content/vol")
                cbxPrimary.Items.Add("Fluid 1 Content /vol")
                cbxPrimary.Items.Add("Fluid2/Fluid1")
                cbxPrimary.Items.Add("% by weight Fluid 2")
                cbxPrimary.Items.Add("% by weight Fluid 1")
                cbxPrimary.Items.Add("% by volume Fluid 2")
                cbxPrimary.Items.Add("% by volume Fluid 1")
                cbxPrimary.Text = "Density"

        End Select
    End Sub

    ''' <summary>
    ''' InitializeComponent has to run first so the tab controls exist. Switching them to
    ''' OwnerDrawFixed afterwards is what makes Windows Forms raise the DrawItem events handled
    ''' above; without it the default headers would be drawn instead.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl3.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    Private Sub btnSubmitTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTime.Click

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Timer3 is stopped before the form is disposed so no further Tick can run against it, and
        ' gRefresh is cleared in the same step.
        Timer3.Enabled = False
        gRefresh = False
        ' Disposing the form also disposes its child controls and closes it.
        Me.Dispose()
    End Sub

    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ' ReadOnce does all the work; the button keeps no state of its own.
        ReadOnce()
    End Sub

End Class
