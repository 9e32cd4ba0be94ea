Imports System.IO.Ports
Imports NGNPLC

Imports ChartDirector
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents txtMinWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTCD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is the fourth UI-thread timer on the form, with its own Enabled flag and Interval,
    ''' independent of the other three.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ' The number of samples to display in the data rate chart
    Const sampleSize As Integer = 240

    ' The time stamps for the data series

    ' The latest data values
    Dim data1 As Double
    ''' <summary>
    ''' These, like data1 above, start at 0. A value that was never assigned cannot be told apart
    ''' from a real reading of zero.
    ''' </summary>
    Dim data2 As Double
    Dim data3 As Double
    Dim data4 As Double
    Dim data5 As Double
    Dim data6 As Double
    Dim data7 As Double
    Dim data8 As Double
    Dim data9 As Double
    Dim data10 As Double

    ''' <summary>
    ''' A single As at the end of a comma list gives every name that type, so v1 to v10 are all
    ''' Private Doubles and all start at 0.
    ''' </summary>
    Private v1, v2, v3, v4, v5, v6, v7, v8, v9, v10 As Double

    ' Random number generator

    ''' <summary>
    ''' Starts as Nothing. VB's = operator treats Nothing and an empty string as equal, but calling
    ''' a String method on it before assignment throws NullReferenceException.
    ''' </summary>
    Private mRTdUnit As String

End Class
