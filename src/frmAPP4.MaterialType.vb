' Custom-paints the tab headers of four tab controls, rewires the material input panel whenever
' the material type changes, and handles the cancel and refresh buttons. The constructor switches
' all four tab controls to owner drawing, which is what makes their DrawItem handlers run at all.
' Choosing a material type enables, disables and relabels one shared set of density, attenuation
' and polynomial controls. It then refills cbxPrimary with the measurement choices for that type,
' preset to "Density". Cancel stops Timer3, clears the shared gRefresh flag and disposes the form,
' while the refresh button calls ReadOnce directly.
Imports ZALTEVIALib.DBUtil

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints one header of TabControl2. The selected tab is filled with its own page's BackColor
    ''' and gets dark blue text, so it blends into the page below. Every other tab is filled
    ''' WhiteSmoke and gets black text. Each brush is disposed as soon as its fill or text is drawn,
    ''' and a new one is created for the next step.
    ''' </summary>
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl2.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        ' The text box starts 2 pixels lower and is 2 pixels shorter, so its bottom edge stays on
        ' the tab's bottom edge. For bounds Y=0 and Height=20, the text box is Y=2 and Height=18.
        ' Only horizontal alignment is set, so the text sits at the top of that box.
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        ' The tab being drawn counts as selected only when its index equals the control's
        ' SelectedIndex. A newly selected tab is drawn again when the control repaints.
        If TabControl2.SelectedIndex = e.Index Then
            br = New SolidBrush(tp.BackColor)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, TabControl2.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)
            g.DrawString(strTitle, TabControl2.Font, br, r, sf)
        End If
        ' This disposes the text brush left by whichever branch ran, since each fill brush was
        ' already disposed inside the branch.
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Paints TabControl3 the same way as TabControl2, except for the selected tab. Its fill uses
    ''' Color.Transparent, which has zero alpha, so the fill leaves the existing background visible
    ''' instead of matching the page colour.
    ''' </summary>
    Private Sub TabControl3_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl3.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl3.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, TabControl3.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)
            g.DrawString(strTitle, TabControl3.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Paints TabControl1 headers, identical in behaviour to TabControl3: a transparent fill for
    ''' the selected tab and WhiteSmoke for the others.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl1.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl1.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Paints TabControl4 headers, identical in behaviour to TabControl2: the selected tab is
    ''' filled with its page's BackColor.
    ''' </summary>
    Private Sub TabControl4_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem

        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl4.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl4.SelectedIndex = e.Index Then
            br = New SolidBrush(tp.BackColor)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.DarkBlue)
            g.DrawString(strTitle, TabControl4.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)
            g.DrawString(strTitle, TabControl4.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()

    End Sub


    ''' <summary>
    ''' Copies the chosen unit's display text into lblPipeIDUnit, so that label always shows the
    ''' unit currently picked in cbxStructureUnit.
    ''' </summary>
    Private Sub cbxStructureUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxStructureUnit.SelectedIndexChanged

        lblPipeIDUnit.Text = cbxStructureUnit.Text
    End Sub

    ''' <summary>
    ''' Branches on the combo's text rather than its index. Text matching none of the four names
    ''' leaves every control in whatever state the last match set. Each case sets the enabled state
    ''' of the shared controls, so switching types never carries over a previous type's settings.
    ''' The temperature input source stays disabled in all four cases.
    ''' </summary>
    Private Sub cbxMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialType.SelectedIndexChanged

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

                ' The carrier and solid controls are reused across types and only their captions
                ' change. What a value typed into them means therefore depends on the material
                ' type selected at the time.
                lblCarrierGravity.Text = "Carrier Density g/cc"
                lblSolidGravity.Text = "Solid Density g/cc"
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"

                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True

                ' The list is cleared before refilling, so switching types never leaves entries
                ' from the previous type in the list.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solids content/vol")
                cbxPrimary.Items.Add("Carrier content/vol")
                cbxPrimary.Items.Add("Solids/carrier")
                cbxPrimary.Items.Add("% by weight solids")
                cbxPrimary.Items.Add("% by weight carrier")
                cbxPrimary.Items.Add("% by volume solids")
                cbxPrimary.Items.Add("% by volume carrier")
                ' Every list built here starts with "Density", so this preset matches the first
                ' item whatever type was chosen.
                cbxPrimary.Text = "Density"

            ' Solution is the only case that enables the solution type selector and the four
            ' polynomial coefficient fields A to D.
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
                ' Among the multi-component types, Solution alone also offers "Bulk Density".
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

            ' Single Phase keeps only the carrier density and carrier attenuation inputs active.
            ' The solid captions are still reset here, but their fields are disabled.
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

                ' Single Phase offers just two measurement choices because the disabled solid side
                ' leaves no composition to choose.
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

            ' Emulsion maps carrier to Fluid1 and solid to Fluid2 in the captions. Its list
            ' follows the same order as Slurry, naming the solid-side fluid, Fluid 2, before Fluid
            ' 1.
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
    ''' The tab controls only exist once InitializeComponent has run, so DrawMode must be set after
    ''' that call. Without OwnerDrawFixed, the DrawItem handlers above would never be called and the
    ''' default headers would appear.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl3.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed

    End Sub

    Private Sub btnSubmitTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTime.Click
    End Sub

    ''' <summary>
    ''' Timer3 is disabled and gRefresh cleared before the form is disposed, so that state is reset
    ''' before the form and its controls are released.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Timer3.Enabled = False
        gRefresh = False
        Me.Dispose()
    End Sub



    ''' <summary>
    ''' Calls ReadOnce on demand, independent of Timer3's state.
    ''' </summary>
    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

End Class
