' Keeps the channel D unit selectors in step with the chosen input type: each change of the
' input-type index refills the engineering-unit list and picks a default, and only the
' volume-style case keeps the flow time-unit selector active. The two click handlers at the end
' have empty bodies.
Option Strict On

Imports System.Math
Imports Nini.Config
Imports System.IO.Ports

Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both selectors are re-enabled and the time unit reset before the branch, so each case starts
    ''' from the same state; an index outside 0 to 5, such as -1 when nothing is selected, leaves
    ''' both enabled with the previous unit list kept.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"
        Select Case cboInputTypeD.SelectedIndex

            ' Index 0 disables both selectors and shows "Not Used", but the unit list keeps
            ' whatever items an earlier selection added.
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            ' The units offered here are temperatures, defaulting to °F.
            Case 1
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                cboEUD.Text = "°F"
                cbxFlowTimeUnitD.Enabled = False
            Case 2 'VMEU
                cboEUD.Items.Clear()
                cboEUD.Items.Add("PSI_G")
                cboEUD.Items.Add("KPA_G")
                cboEUD.Items.Add("BAR_G")
                cboEUD.Items.Add("PASCAL_G")
                cboEUD.Text = "PSI_G"
                cbxFlowTimeUnitD.Enabled = False
            ' This is the only case that leaves the time-unit selector enabled. It replaces the
            ' "Not Used" set above with "Minutes" after refilling that list with seven units.
            Case 3 'VFEU
                cboEUD.Items.Clear()
                cboEUD.Items.Add("US Gallon")
                cboEUD.Items.Add("UK Gallon")
                cboEUD.Items.Add("Cubic cm")
                cboEUD.Items.Add("Cubic metre")
                cboEUD.Items.Add("Cubic inch")
                cboEUD.Items.Add("Cubic feet")
                cboEUD.Items.Add("Cubic yard")
                cboEUD.Items.Add("Custom Units")
                cboEUD.Text = "US Gallon"
                cbxFlowTimeUnitD.Items.Clear()
                cbxFlowTimeUnitD.Items.Add("seconds")
                cbxFlowTimeUnitD.Items.Add("Minutes")
                cbxFlowTimeUnitD.Items.Add("Hours")
                cbxFlowTimeUnitD.Items.Add("Days")
                cbxFlowTimeUnitD.Items.Add("Weeks")
                cbxFlowTimeUnitD.Items.Add("Months")
                cbxFlowTimeUnitD.Items.Add("Year")
                cbxFlowTimeUnitD.Text = "Minutes"
            ' These sixteen density units default to g/cc; the time unit is disabled again.
            Case 4 'DEU
                cboEUD.Items.Clear()
                cboEUD.Items.Add("g/cc")
                cboEUD.Items.Add("lb/US gal")
                cboEUD.Items.Add("lb/UK gal")
                cboEUD.Items.Add("lb/cu ft")
                cboEUD.Items.Add("ston/cu yd")
                cboEUD.Items.Add("lton/cu yd")
                cboEUD.Items.Add("g/l")
                cboEUD.Items.Add("oz/cu in")
                cboEUD.Items.Add("lb/cu in")
                cboEUD.Items.Add("g/cu in")
                cboEUD.Items.Add("lb/cu yd")
                cboEUD.Items.Add("kg/cu m")
                cboEUD.Items.Add("deg API")
                cboEUD.Items.Add("degBaum lt")
                cboEUD.Items.Add("degBaum hv")
                cboEUD.Items.Add("degree Twaddle")
                cboEUD.Text = "g/cc"
                cbxFlowTimeUnitD.Enabled = False
            Case 5 'VELO
                ' Velocity fills the list with ft/s shown first; either unit can be chosen
                ' here.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' The body is empty, so clicking this tab page does nothing here.
    ''' </summary>
    Private Sub TabPage17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage17.Click


    End Sub

    ''' <summary>
    ''' The body is empty, so this button's click has no effect in this handler.
    ''' </summary>
    Private Sub btnSubmitHVC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click


    End Sub

End Class
