Imports ChartDirector

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents txtMinWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTCD As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ' Data arrays
    Private Const sampleSize As Integer = 240

    ' Latest data values
    Private data1, data2, data3, data4, data5, data6, data7, data8, data9, data10 As Double
    ''' <summary>
    ''' The single As Double applies to every name in the list, on this line and the data1 to data10
    ''' line above. So all twenty fields are Double and start at 0.0. A field never written reads
    ''' the same as a real reading of zero.
    ''' </summary>
    Private v1, v2, v3, v4, v5, v6, v7, v8, v9, v10 As Double

    ' Used to generate random numbers.

    ''' <summary>
    ''' Until assigned this is Nothing. VB's = operator treats Nothing like an empty string, but
    ''' calling a String method on it throws NullReferenceException.
    ''' </summary>
    Private mRTdUnit As String 'runtime selected RTD temperature unit

End Class
