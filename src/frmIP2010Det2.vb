Imports ChartDirector
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtStableHVStep1 As System.Windows.Forms.TextBox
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

    ' The length of the data series. We just use a fixed value here. In real applications,
    ' this may be a configuration value read from a database or XML file.
    Const sampleSize As Integer = 240

    ' The data for the sine wave line and variance region around it.
    ''' <summary>
    ''' Double fields start at 0, so a reading that has not arrived yet looks the same as a true
    ''' reading of zero.
    ''' </summary>
    Dim data1 As Double
    Dim data2 As Double
    Dim data3 As Double
    Dim data4 As Double
    Dim data5 As Double
    Dim data6 As Double
    Dim data7 As Double
    Dim data8 As Double
    Dim data9 As Double
    Dim data10 As Double

    '
    ' V1 to V4 are used to transform the random walk to a sine wave to make it less
    ' random and a easier to see what is going on. This is purely for cosmetic
    ' reason and you can set V1 to V4 to 0 to see the pure random walk, which is quite
    ' uneventful to look at.
    '
    Dim v1 As Double
    ''' <summary>
    ''' Like v1, v2 to v10 start at 0 until assigned.
    ''' </summary>
    Dim v2 As Double
    Dim v3 As Double
    Dim v4 As Double
    Dim v5 As Double
    Dim v6 As Double
    Dim v7 As Double
    Dim v8 As Double
    Dim v9 As Double
    Dim v10 As Double

    '
    ' A random number generator for your data simulation
    '

    '
    ' RTd Unit display
    '
    Dim mRTdUnit As String

    '
    ' Detector track
    '
    Dim bDetExist As Boolean

    '
    ' for disable manual channel
    '
    Dim bInterfacePROType As Boolean

    '
    'Next Update Time for Real Time Chart Updata
    '

End Class
