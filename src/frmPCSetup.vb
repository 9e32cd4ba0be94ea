' Holds the designer-managed part of a Windows Forms window: the control fields, the component
' container and a Dispose override that releases them. Dispose frees the container only when
' called with disposing True, then hands off to the base form.
Imports ZALTEVIACalciomaticLib
Imports ZALTEVIAPeripheralLib
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.IO.Ports
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPCSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's cleanup run even if disposing the container throws.
        Try
            ' With disposing False, managed components are left alone; a Nothing container means
            ' nothing was added to it.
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
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents cbxVelocityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDensityUnitOther As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPressUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTempUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMassTimeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxFlowTimeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMassVolumeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxFlowVolumeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxFlowInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPressureInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDensityInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTempInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDensityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPrimary As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents mtxtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' The buffer starts as Nothing, so any read before it is assigned must check for that.
    ''' </summary>
    Private comBuffer As Byte()
    ''' <summary>
    ''' Also starts as Nothing; invoking it before assignment raises NullReferenceException.
    ''' </summary>
    Private UpdateFormDelegate1 As UpdateFormDelegate
End Class
