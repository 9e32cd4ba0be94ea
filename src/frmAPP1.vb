' Declares the controls of a designer-generated Windows Form as Friend WithEvents fields, plus two
' private Boolean flags, with Option Explicit requiring every variable to be declared before use.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, and WithEvents means
    ''' that assigning a new instance to a field moves any Handles-bound event handlers to that new
    ''' instance.
    ''' </summary>
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtTotalFileredCount As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEU4 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtUnitPPulse4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalValue4 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtThresholdLimit4 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents cbxTotalOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTotal4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents cbxTotalSource4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCAL2Unit As System.Windows.Forms.Label
    Friend WithEvents lblCAL1Unit As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Both flags start as False, the default for a Boolean field, and stay False until some code
    ''' sets them.
    ''' </summary>
    Private AutoFlag As Boolean
    Private FreahFlag As Boolean

End Class
