' Owner-draws the tab headers of four tab controls and reshapes the material-property inputs to
' suit the chosen material type. The constructor switches every tab control to OwnerDrawFixed,
' which is what makes the four DrawItem handlers run; each handler paints one tab's background and
' centres its title, dark blue when selected and black on WhiteSmoke otherwise. Picking a material
' type enables or disables the solution-type, polynomial, density and attenuation inputs, relabels
' them, and refills the primary-measurement list, resetting it to "Density". Cancel stops Timer3,
' clears gRefresh and disposes the form, while the refresh button calls ReadOnce.
Imports System.Drawing
Imports Nini.Config
Imports System.Math
Imports System.Data.SqlTypes
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per tab on each repaint, with e.Index naming the tab; a selected tab is filled
    ''' with its own page's BackColor so the header matches the page body below it.
    ''' </summary>
    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim page As TabPage = TabControl2.TabPages(e.Index)
        Dim g As Graphics = e.Graphics
        Dim textFont As Font
        textFont = TabControl2.Font
        Dim tabTextArea As RectangleF

        Dim sf As StringFormat = New StringFormat
        Dim brush As Brush
        brush = Nothing
        ' The text area starts 2 pixels lower and is 2 pixels shorter, so its bottom edge stays
        ' put; bounds (10, 0, 80, 20) give a text area of (10, 2, 80, 18).
        tabTextArea = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        ' Only horizontal centring is set, so the title sits at the top of the shifted area, not
        ' vertically centred.
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String
        strTitle = page.Text
        ' The selection is re-read on every draw, so changing tabs repaints the old and new
        ' headers with swapped colours.
        If TabControl2.SelectedIndex = e.Index Then
            brush = New SolidBrush(page.BackColor)
            g.FillRectangle(brush, e.Bounds)
            ' The fill brush is disposed before the variable is reused for the text brush; the
            ' second brush is released after the If, whichever branch ran.
            brush.Dispose()
            brush = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        Else
            brush = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.Black)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        End If
        brush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Same drawing as the other handlers, except that a selected tab is filled with
    ''' Color.Transparent, which under the default source-over compositing leaves the pixels already
    ''' there unchanged.
    ''' </summary>
    Private Sub TabControl3_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem
        Dim page As TabPage = TabControl3.TabPages(e.Index)
        Dim g As Graphics = e.Graphics
        Dim textFont As Font
        textFont = TabControl3.Font
        Dim tabTextArea As RectangleF

        Dim sf As StringFormat = New StringFormat
        Dim brush As Brush
        brush = Nothing
        tabTextArea = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String
        strTitle = page.Text
        If TabControl3.SelectedIndex = e.Index Then
            brush = New SolidBrush(Color.Transparent)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        Else
            brush = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.Black)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        End If
        brush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Identical to the TabControl3 handler: the selected tab gets a transparent fill, and the
    ''' others get WhiteSmoke with black text.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim page As TabPage = TabControl1.TabPages(e.Index)
        Dim g As Graphics = e.Graphics
        Dim textFont As Font
        textFont = TabControl1.Font
        Dim tabTextArea As RectangleF

        Dim sf As StringFormat = New StringFormat
        Dim brush As Brush
        brush = Nothing
        tabTextArea = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String
        strTitle = page.Text
        If TabControl1.SelectedIndex = e.Index Then
            brush = New SolidBrush(Color.Transparent)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        Else
            brush = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.Black)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        End If
        brush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Identical to the TabControl2 handler: a selected tab takes its page's BackColor, so the
    ''' header blends into the page.
    ''' </summary>
    Private Sub TabControl4_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem
        Dim page As TabPage = TabControl4.TabPages(e.Index)
        Dim g As Graphics = e.Graphics
        Dim textFont As Font
        textFont = TabControl4.Font
        Dim tabTextArea As RectangleF

        Dim sf As StringFormat = New StringFormat
        Dim brush As Brush
        brush = Nothing
        tabTextArea = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String
        strTitle = page.Text
        If TabControl4.SelectedIndex = e.Index Then
            brush = New SolidBrush(page.BackColor)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        Else
            brush = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(brush, e.Bounds)
            brush.Dispose()
            brush = New SolidBrush(Color.Black)
            g.DrawString(strTitle, textFont, brush, tabTextArea, sf)
        End If
        brush.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the chosen structure unit into the pipe ID unit label, so the two always show the
    ''' same text.
    ''' </summary>
    Private Sub cbxStructureUnit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxStructureUnit.SelectedIndexChanged
        lblPipeIDUnit.Text = cbxStructureUnit.Text
    End Sub

    ''' <summary>
    ''' Matches the exact combo text; text that fits no case, such as a typed value, leaves every
    ''' control as it was.
    ''' </summary>
    Private Sub cbxMaterialType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxMaterialType.SelectedIndexChanged
        Dim DATA As String
        DATA = cbxMaterialType.Text
        Select Case DATA

            ' Slurry keeps the solution type and polynomial inputs off, and turns on both the
            ' density pair and the attenuation pair.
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
                lblTempInputSource.Enabled = False
                cbxTempInputSource.Enabled = False

                lblCarrierGravity.Enabled = True
                txtCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True
                txtSolidGravity.Enabled = True
                ' The Gravity-named fields are labelled as densities in g/cc, and the MAC-named
                ' fields as attenuation in cm2/g.
                lblCarrierGravity.Text = "Carrier Density g/cc"
                lblSolidGravity.Text = "Solid Density g/cc"

                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True

                ' The list is cleared before it is refilled, so choosing a type again never
                ' duplicates entries.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solids content/vol")
                cbxPrimary.Items.Add("Carrier content/vol")
                cbxPrimary.Items.Add("Solids/carrier")
                cbxPrimary.Items.Add("% by weight solids")
                cbxPrimary.Items.Add("% by weight carrier")
                cbxPrimary.Items.Add("% by volume solids")
                cbxPrimary.Items.Add("% by volume carrier")
                ' Set after the list is filled, so the selection lands on the first entry,
                ' "Density".
                cbxPrimary.Text = "Density"


            ' Solution is the only case that enables the solution type and the four polynomial
            ' coefficient inputs.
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
                ' The temperature input source stays disabled in every material case here.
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
                ' Only Solution and Single Phase offer "Bulk Density"; this list ends up with nine
                ' entries against eight for Slurry and Emulsion.
                cbxPrimary.Items.Add("Bulk Density")

                cbxPrimary.Text = "Density"


            ' Single Phase leaves only the carrier density and carrier attenuation enabled, and
            ' cuts the primary list to two entries.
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
                ' The solid labels are still reset to their Slurry wording even though their
                ' fields are disabled, so their text does not keep the Solution or Emulsion
                ' wording.
                lblSolidGravity.Text = "Solid Density g/cc"

                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
                lblSolidGravity.Enabled = False
                txtSolidGravity.Enabled = False
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = False
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = False

                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"
            ' Emulsion enables both pairs and renames them Fluid1 and Fluid2, with Fluid2 in the
            ' solid slot.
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
                ' Fluid 2 takes the place that solids hold in the Slurry list, so each entry keeps
                ' the same position for both types.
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
    ''' DrawMode has to be set after InitializeComponent, because the tab controls are created
    ''' there; without OwnerDrawFixed the DrawItem handlers above never run.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl3.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed


    End Sub

    Private Sub btnSubmitTime_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitTime.Click

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Timer3 is stopped first so it raises no more ticks once the form is disposed.
        Timer3.Enabled = False
        gRefresh = False
        ' Dispose closes the form and releases its controls, so the form cannot be shown again
        ' afterwards.
        Me.Dispose()
    End Sub

    Private Sub btnRefreshD_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshD.Click
        ' Runs ReadOnce whenever the button is clicked, separately from the timer.
        ReadOnce()
    End Sub

End Class
