Imports System
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms

Imports System.Threading
Imports ChartDirector


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents txtMinWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTCD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Forms Timer keeps ticking while Enabled even when the form is hidden or minimized, so work
    ''' done in its Tick handler continues until the timer is stopped.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbxDetectorLengthUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtDetectorLength As System.Windows.Forms.TextBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents lblHV1Diag As System.Windows.Forms.Label
    Friend WithEvents lblHV1Status As System.Windows.Forms.Label
    Friend WithEvents txtLastStabCnt As System.Windows.Forms.TextBox
    Friend WithEvents lblLastStabCnt As System.Windows.Forms.Label
    Friend WithEvents txtLastATailCnt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastAWinCnt1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLastATailCnt1 As System.Windows.Forms.Label
    Friend WithEvents lblLastAWinCnt1 As System.Windows.Forms.Label
    Friend WithEvents txtLastATailCnt0 As System.Windows.Forms.TextBox
    Friend WithEvents lblLastATailCnt0 As System.Windows.Forms.Label
    Friend WithEvents txtLastAWinCnt0 As System.Windows.Forms.TextBox
    Friend WithEvents lblLastAWinCnt0 As System.Windows.Forms.Label
    Friend WithEvents txtLasHV1Ctrl As System.Windows.Forms.TextBox
    Friend WithEvents lblLasHV1Ctrl As System.Windows.Forms.Label
    Friend WithEvents txtAGCHVStabThres As System.Windows.Forms.TextBox
    Friend WithEvents lblAGCHVStabThres As System.Windows.Forms.Label
    Friend WithEvents txtAGCExtraWinCnt As System.Windows.Forms.TextBox
    Friend WithEvents lblAGCExtraWinCnt As System.Windows.Forms.Label
    Friend WithEvents txtAGCLowEvtLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblAGCLowEvtLimit As System.Windows.Forms.Label
    Friend WithEvents txtAGCFastHVThres As System.Windows.Forms.TextBox
    Friend WithEvents lblAGCFastHVThres As System.Windows.Forms.Label
    Friend WithEvents txtAGCTime As System.Windows.Forms.TextBox
    Friend WithEvents lblAGCTime As System.Windows.Forms.Label
    Friend WithEvents txtAccTC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAccWC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAccTC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLasHVControl2D As System.Windows.Forms.TextBox
    Friend WithEvents txtAccWC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label

    ' From ChartDirector
    Private Const sampleSize As Integer = 240

    ' The data arrays 


    'From ChartDirector

    'Current value for Mag
    Private data1, data2, data3 As Double

    ''' <summary>
    ''' In VB.NET, As Double applies to every name in the list, so data1 to data10 are all Double
    ''' and start at 0.0. A stored 0 cannot tell a real zero from a value never written.
    ''' </summary>
    Private data4, data5, data6 As Double

    Private data7, data8, data9 As Double

    Private data10 As Double


    'Current value for Direction
    Private v1, v2, v3 As Double

    ''' <summary>
    ''' The same list rule makes v1 to v10 all Double, starting at 0.0.
    ''' </summary>
    Private v4, v5, v6 As Double

    Private v7, v8, v9 As Double

    Private v10 As Double

    ' For generating randmon numbers (for simulation)
    ''' <summary>
    ''' This holds Nothing until assigned. VB's = operator treats Nothing as equal to "", but
    ''' calling a member such as Length or Trim on it throws NullReferenceException. VB names are
    ''' case-insensitive, so mRTdUnit and mRTDUnit are the same identifier.
    ''' </summary>
    Private mRTdUnit As String

    ''' <summary>
    ''' This defaults to False, so any check made before it is assigned behaves as if it were False.
    ''' </summary>
    Private bDetExist As Boolean

    ''' <summary>
    ''' Also False until assigned.
    ''' </summary>
    Private bInterfacePROType As Boolean

    ' The value at the next data collection time.

End Class
