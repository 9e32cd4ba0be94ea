' Designer-generated partial of a Windows form that declares its numbered controls for channels 1
' to 3 (labels, combo boxes for output type, flow time unit and calibration point, and text boxes)
' plus a HART ID box and six per-tab flags. Its Dispose override releases the designer's component
' container before the base form's cleanup.
Option Explicit On

Imports ZALTEVIAStyleLib
Imports System.IO.Ports
Imports System.Diagnostics.FileVersionInfo
Imports Nini.Ini
Imports ZALTEVIALib.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True,
            ' not during finalization; it can be Nothing if no designer component needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handler methods can attach to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents cboOutputType2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboOutputType3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowTimeUnit1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowTimeUnit2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowTimeUnit3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents txtOutputType1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFlowTimeUnit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEU1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFlowTimeUnit2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFlowTimeUnit3 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cbxCALPoint1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents cbxCALPoint2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents cbxCALPoint3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtHARTID As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label


    ''' <summary>
    ''' Class-level Dim fields are Private and start as False, so each flag reads False until it is
    ''' assigned.
    ''' </summary>
    Dim ReadTab1 As Boolean
    Dim ReadTab2 As Boolean
    Dim ReadTab3 As Boolean
    Dim GotTab1 As Boolean
    Dim GotTab2 As Boolean
    Dim GotTab3 As Boolean
End Class
