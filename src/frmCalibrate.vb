' Holds the disposal logic, control fields and private state of a calibration form, as one part of
' a partial class. The controls come in matched sets for minimum, midpoint and maximum: a value
' text box and a raw-value text box, each with start, freeze and submit buttons. Accept, reject
' and abort buttons and four detector radio buttons sit beside them. Byte fields hold the selected
' calibration type and point, Boolean flags hold progress, and an enum and four constants give
' fixed codes.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports System
Imports ZENBEZO.frmMain
Imports ZENBEZO.g_CalibrateClass
Imports ZENBEZO.clsGeneralConfig
Imports ZENBEZO.g_DeviceClass
Imports ZENBEZO.clsDeviceEdit
Imports ZENBEZO.clsPWE
Imports ZENBEZO.clsVoltageSource

Imports System.Threading
Imports System.ComponentModel
Imports ZENBEZO.clsSynchronize
Imports ZENBEZO.clsMiscellaneous


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalibrate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its resources even if disposing the
        ' component container throws.
        Try
            ' The container is only touched on an explicit Dispose call; when disposing is False,
            ' managed objects are left alone, and a form that created no components has Nothing
            ' here.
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
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents txtAOMinValue1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAORawMinValue1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSubmit5 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnFreezeCount5 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnStartCAL5 As System.Windows.Forms.Button
    Friend WithEvents txtAOMidValue1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAORawMidValue1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnSubmit6 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFreezeCount6 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnStartCAL6 As System.Windows.Forms.Button
    Friend WithEvents txtAOMaxValue1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAORawMaxValue1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnReject As System.Windows.Forms.Button
    Friend WithEvents btnAbortCAL As System.Windows.Forms.Button
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents rbDet4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDet3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDet2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDet1 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Byte fields start at 0 and hold 0 to 255, which covers every enum value (0 to 9).
    ''' </summary>
    Private mCalibratePoint As Byte
    Private mCalibrateType As Byte
    Private mCALPoint As Byte
    Private mTabpage As Byte
    Private mstrtemp As String
    Private mCalFlag As Boolean
    Private mDetectFlag As Boolean

    ' Values of mCalibrateType set by the type radio buttons: 0-3 the main board inputs (mA #1/#2,
    ' Vdc #1/#2), 4 detector current, 5 RTD, 6-8 current outputs A/B/C.
    Private Enum enmCalibrateType
        ''' <summary>
        ''' The members have explicit numbers, so reordering them does not change their numeric
        ''' values.
        ''' </summary>
        AIType401 = 0
        AIType461 = 1
        AIType462 = 2
        AIType462V = 3
        DORSD1 = 4
        STEPPER = 5
        AOIREF = 6
        AOCREF = 7
        AOTRANS0 = 8
        AOTRANS1 = 9
    End Enum
    ' Raw-value registers (input registers, real) of main board inputs mA #1, mA #2, Vdc #1, Vdc #2.
    Private Const ADC1 As Integer = 3005
    ''' <summary>
    ''' The addresses step by 6 from 3005, so the nth input is 3005 + 6 × (n − 1); for the fourth
    ''' that is 3005 + 18 = 3023.
    ''' </summary>
    Private Const ADC2 As Integer = 3011
    Private Const ADC3 As Integer = 3017
    Private Const ADC4 As Integer = 3023

End Class
