Imports ChartDirector
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetector1
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMinWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTCD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This timer is also a UI-thread Windows Forms Timer. Its Tick handler shares the message loop
    ''' with the other three timers and with user input.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbxDetectorLengthUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtDetectorLength As System.Windows.Forms.TextBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label

    ' The number of samples in each data set
    Private Const sampleSize As Integer = 240
    ' The data arrays that store the values to plot

    ' The time stamps
    ''' <summary>
    ''' Double fields start at 0, so reading data1 through data10 before the first update gives zero
    ''' rather than an error. That zero cannot be told apart from a genuine zero reading.
    ''' </summary>
    Private data1 As Double
    Private data2 As Double
    Private data3 As Double
    Private data4 As Double
    Private data5 As Double
    Private data6 As Double
    Private data7 As Double
    Private data8 As Double
    Private data9 As Double
    Private data10 As Double
    ''' <summary>
    ''' v1 through v10 follow the same rule as data1 through data10: each reads 0 until it is first
    ''' written.
    ''' </summary>
    Private v1 As Double
    Private v2 As Double
    Private v3 As Double
    Private v4 As Double
    Private v5 As Double
    Private v6 As Double
    Private v7 As Double
    Private v8 As Double
    Private v9 As Double
    Private v10 As Double

    ''' <summary>
    ''' This field starts as Nothing, so calling a String method on it before assignment throws. The
    ''' Visual Basic = and &amp; operators treat Nothing as an empty string instead.
    ''' </summary>
    Private mRTdUnit As String

End Class
