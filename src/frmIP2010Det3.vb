' Declares the fields of a Windows Forms form: designer-style text boxes and labels, a fixed
' sample size, two groups of ten Double values, a unit string and two flags. With Option Strict
' Off, the whole file allows late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports ChartDirector
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIP2010Det3
    Inherits System.Windows.Forms.Form


#Region "Windows Form Designer generated code"
    'Required by the Windows Form Designer

    Friend WithEvents txtStableHVStep1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each control is declared WithEvents, so Handles clauses elsewhere in the class can bind to
    ''' its events, and assigning a new control to the field moves those handlers to it. Friend lets
    ''' code in the same assembly reach each control.
    ''' </summary>
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents txtLastTempD As System.Windows.Forms.TextBox
    Friend WithEvents txtHVControlTC As System.Windows.Forms.TextBox
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents txtRTDTempD As System.Windows.Forms.TextBox
    Friend WithEvents lblHV0Control As System.Windows.Forms.Label
    Friend WithEvents txtHV0AutoControl As System.Windows.Forms.TextBox
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents lblHV1Control As System.Windows.Forms.Label
    Friend WithEvents txtCPUTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtHV1AutoControl As System.Windows.Forms.TextBox
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents txtTopCountStable As System.Windows.Forms.TextBox
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents txtTopCount As System.Windows.Forms.TextBox
    Friend WithEvents txtDataCount As System.Windows.Forms.TextBox
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents txtWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents txtLastHV0StepD As System.Windows.Forms.TextBox
    Friend WithEvents txtIBPTempStable As System.Windows.Forms.TextBox
    Friend WithEvents txtLasHVControl1D As System.Windows.Forms.TextBox
    Friend WithEvents txtCenterCount As System.Windows.Forms.TextBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents txtBaseCount As System.Windows.Forms.TextBox
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents txtIBPTemp As System.Windows.Forms.TextBox
    Friend WithEvents lblHVMonitor0 As System.Windows.Forms.Label
    Friend WithEvents txtHVMonitor0 As System.Windows.Forms.TextBox
    Friend WithEvents txtHVMonitor1 As System.Windows.Forms.TextBox
    Friend WithEvents lblHVMonitor1 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' As a Const, sampleSize is fixed when the code is compiled, is implicitly Shared, and cannot
    ''' be assigned at run time.
    ''' </summary>
    Const sampleSize As Integer = 240
    ''' <summary>
    ''' Dim at class level makes these Private. The one trailing As Double applies to every name in
    ''' the list, so all ten start at 0.
    ''' </summary>
    Dim data1, data2, data3, data4, data5, data6, data7, data8, data9, data10 As Double
    Dim v1, v2, v3, v4, v5, v6, v7, v8, v9, v10 As Double
    ''' <summary>
    ''' Until it is assigned, mRTdUnit holds Nothing rather than an empty string.
    ''' </summary>
    Dim mRTdUnit As String
    ''' <summary>
    ''' Both flags start as False until they are set.
    ''' </summary>
    Dim bDetExist, bInterfacePROType As Boolean

End Class
