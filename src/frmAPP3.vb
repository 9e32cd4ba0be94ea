' Declares a Windows Forms form's controls as fields in a designer-generated partial class, along
' with two Boolean flags. Every control field is WithEvents, so any handler bound with a Handles
' clause stays attached when a new control is assigned to the field.
Imports GUILib.CommonTools
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, not only this form.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnSubmitLastSTD As System.Windows.Forms.Button
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents txtLastSTDCountCAL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCALDensityP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCAL1Unit As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCountP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCALSTDRatioP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDensitySlope As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btnCalSlopeFactor As System.Windows.Forms.Button
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCAL2Unit As System.Windows.Forms.Label
    Friend WithEvents txtCALDensityP2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The P2 boxes mirror the P1 set above, with a density, a count and a CAL/STD ratio box for
    ''' each.
    ''' </summary>
    Friend WithEvents txtCALSTDRatioP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtCountP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Dim at class level declares a private field, and like FreahFlag it starts as False.
    ''' </summary>
    Dim AutoFlag As Boolean
    Private FreahFlag As Boolean
End Class
