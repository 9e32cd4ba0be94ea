' Custom-paints the tabs of four tab controls and reconfigures the material-property inputs
' whenever the user picks a material type. The constructor switches TabControl1 to TabControl4 to
' owner-draw mode, which is what makes the four DrawItem handlers run; each handler paints a
' single tab and marks the selected one with dark-blue text. Choosing a material type enables or
' disables the density, attenuation and polynomial inputs, relabels them for that material's two
' components, and refills cbxPrimary with measurement choices, defaulting it to "Density". Cancel
' stops Timer3, clears GlobalVar.gRefresh and disposes the form, while the refresh button calls
' ReadOnce.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints one tab of TabControl2 per call. The selected tab is filled with its own page's
    ''' BackColor so it blends into the page, with dark-blue text. Every other tab gets a WhiteSmoke
    ''' fill and black text.
    ''' </summary>
    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics
        Dim bg As Brush
        Dim r As RectangleF
        Dim sf As New StringFormat
        Dim s As String
        ' e.Index identifies the tab being painted, because the control raises DrawItem once for
        ' each tab.
        Dim Tab As TabPage = TabControl2.TabPages(e.Index)
        ' The text box is moved down 2 pixels and made 2 pixels shorter, so its bottom edge stays
        ' put; tab bounds (0,0,80,20) give a text rectangle of (0,2,80,18). Only horizontal
        ' centering is set, so the text sits at the top of this rectangle.
        r = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        s = Tab.Text
        If TabControl2.SelectedIndex = e.Index Then
            bg = New SolidBrush(Tab.BackColor)
            g.FillRectangle(bg, e.Bounds)
            ' The fill brush is disposed before bg is reassigned to the text brush; once the
            ' variable is overwritten, that brush could no longer be released.
            bg.Dispose()
            bg = New SolidBrush(Color.DarkBlue)
            g.DrawString(s, TabControl2.Font, bg, r, sf)
        Else
            bg = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.Black)
            g.DrawString(s, TabControl2.Font, bg, r, sf)
        End If
        ' Releases the text brush from whichever branch ran, and the StringFormat below is
        ' released the same way.
        bg.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Same painting as TabControl2, except that the selected tab is filled with a fully
    ''' transparent brush. Under the default blending this leaves the pixels already drawn there
    ''' unchanged, so the selected tab shows the control's own background instead of the page
    ''' colour.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim bg As Brush
        Dim r As RectangleF
        Dim sf As New StringFormat
        Dim s As String
        Dim Tab As TabPage = TabControl1.TabPages(e.Index)
        r = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        s = Tab.Text
        If TabControl1.SelectedIndex = e.Index Then
            bg = New SolidBrush(Color.Transparent)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.DarkBlue)
            g.DrawString(s, TabControl1.Font, bg, r, sf)
        Else
            bg = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.Black)
            g.DrawString(s, TabControl1.Font, bg, r, sf)
        End If
        bg.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Identical to the TabControl1 handler, including the transparent fill for the selected tab.
    ''' </summary>
    Private Sub TabControl3_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem
        Dim g As Graphics = e.Graphics
        Dim bg As Brush
        Dim r As RectangleF
        Dim sf As New StringFormat
        Dim s As String
        Dim Tab As TabPage = TabControl3.TabPages(e.Index)
        r = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        s = Tab.Text
        If TabControl3.SelectedIndex = e.Index Then
            bg = New SolidBrush(Color.Transparent)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.DarkBlue)
            g.DrawString(s, TabControl3.Font, bg, r, sf)
        Else
            bg = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.Black)
            g.DrawString(s, TabControl3.Font, bg, r, sf)
        End If
        bg.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Identical to the TabControl2 handler, filling the selected tab with its page's BackColor.
    ''' </summary>
    Private Sub TabControl4_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem
        Dim g As Graphics = e.Graphics
        Dim bg As Brush
        Dim r As RectangleF
        Dim sf As New StringFormat
        Dim s As String
        Dim Tab As TabPage = TabControl4.TabPages(e.Index)
        r = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        s = Tab.Text
        If TabControl4.SelectedIndex = e.Index Then
            bg = New SolidBrush(Tab.BackColor)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.DarkBlue)
            g.DrawString(s, TabControl4.Font, bg, r, sf)
        Else
            bg = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(bg, e.Bounds)
            bg.Dispose()
            bg = New SolidBrush(Color.Black)
            g.DrawString(s, TabControl4.Font, bg, r, sf)
        End If
        bg.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the chosen unit text into the pipe ID unit label, so that label follows the current
    ''' unit selection.
    ''' </summary>
    Private Sub cbxStructureUnit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxStructureUnit.SelectedIndexChanged
        lblPipeIDUnit.Text = cbxStructureUnit.Text


    End Sub

    ''' <summary>
    ''' Switches on the exact display text of the material type; any other text matches no Case and
    ''' leaves every control as it was. Each of the four branches sets the Enabled state of the same
    ''' full set of controls, so the result does not depend on the previous selection. The
    ''' temperature-source controls end up disabled in every branch.
    ''' </summary>
    Private Sub cbxMaterialType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxMaterialType.SelectedIndexChanged
        Select Case cbxMaterialType.Text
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
                ' The carrier and solid boxes are reused for each material's two components, and
                ' only their labels change. The same text boxes hold solvent and solute for
                ' Solution, and Fluid1 and Fluid2 for Emulsion.
                lblCarrierGravity.Text = "Carrier Density g/cc"
                lblSolidGravity.Text = "Solid Density g/cc"
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True
                ' Clearing first keeps the list from piling up duplicate entries when the material
                ' type is changed more than once.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solids content/vol")
                cbxPrimary.Items.Add("Carrier content/vol")
                cbxPrimary.Items.Add("Solids/carrier")
                cbxPrimary.Items.Add("% by weight solids")
                cbxPrimary.Items.Add("% by weight carrier")
                cbxPrimary.Items.Add("% by volume solids")
                cbxPrimary.Items.Add("% by volume carrier")

                ' Setting Text to "Density" selects the first entry, which every branch lists
                ' first.
                cbxPrimary.Text = "Density"

            ' Solution is the only type that enables the solution-type combo and the four
            ' polynomial coefficient boxes A to D.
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
                ' Only Solution and Single Phase offer Bulk Density, giving Solution nine choices
                ' against eight for Slurry and Emulsion.
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

            ' Single Phase has one component, so only the carrier density and attenuation inputs
            ' stay enabled. The solid labels are still reset to their slurry wording while
            ' disabled, and the primary list shrinks to Density and Bulk Density.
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
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"
            ' Fluid1 uses the carrier boxes and Fluid2 the solid boxes. The list puts Fluid 2
            ' entries before Fluid 1, matching the slurry order in which solids, the second box,
            ' come first.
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

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Owner-draw mode, set here and on the neighbouring lines, makes each tab control raise
        ' DrawItem for every tab; without it the four handlers above never run. Fixed mode gives
        ' all tabs of a control the same size.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl3.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub
    Private Sub btnSubmitTime_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitTime.Click

    End Sub
    ''' <summary>
    ''' Stops Timer3 first so that its ticks stop firing, then clears the shared GlobalVar.gRefresh
    ''' flag before the form is disposed.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Timer3.Enabled = False
        GlobalVar.gRefresh = False
        ' Disposing the form closes it and releases its controls, so no code should use those
        ' controls after this call.
        Call Me.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the user run ReadOnce on demand, outside of any timer.
    ''' </summary>
    Private Sub btnRefreshD_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub
End Class
