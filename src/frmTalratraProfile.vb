<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle and child
        ' controls if disposing the component list throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' such as the component container must not be touched; only the base class cleans up
            ' then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbxLayer As System.Windows.Forms.ComboBox
    Friend WithEvents txtMinLayer2 As System.Windows.Forms.TextBox
    Friend WithEvents chkLogRagData As System.Windows.Forms.CheckBox
    Friend WithEvents gb3rdLayer As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtMaxLayer3 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtMinLayer3 As System.Windows.Forms.TextBox
    Friend WithEvents gb2ndLayer As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMaxLayer2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnAdditionalLayer As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chkLogHistogram As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Boolean fields start False, so until code sets them the form runs as if these flags were
    ''' cleared.
    ''' </summary>
    Private mDrawing As Boolean
    ''' <summary>
    ''' One As clause types every name in the list, so all five are Single and start at 0.
    ''' </summary>
    Private xx, yy, rr, Xc, Yc As Single
    Dim sngRadius As Single
    Private bolStop As Boolean
    Private mRefresh As Boolean

    Private sngPixelRatio As Single
    Private percent As Single
    Private mOldProfileCount As Integer

    ''' <summary>
    ''' A class-level Dim is Private, the same as the explicitly Private fields around it.
    ''' </summary>
    Dim mLogdata As Boolean

    ''' <summary>
    ''' All four bin indexes are Integer and start at 0 until code sets them, so a bin range read
    ''' before then is empty.
    ''' </summary>
    Private mTopDeadBin, mBottomDeadBin, mActualBin, mStartBin As Integer

    ' The number of historic data samples in the data series. The real implementation of the
    ' data series does not directly store the samples as arrays as in this example.
    ' Typically, the samples are stored in a database or retrieved from data acquisition
    ' hardware. In those cases, the data access mechanism needs to be identified. In this
    ' demo, we assume the historic data samples are stores in arrays, and the number of
    ' historic data samples will not exceed 240.
    Const sampleSize As Integer = 240

    ' The historic data samples

    ' The timestamps for the data series

    ' The most recent values in the data series.
    Dim data1, data2, data3, data4, data5, data6, data7, data8, data9 As Double
    ''' <summary>
    ''' data10 is declared apart from the list above but is likewise a Double that starts at 0.
    ''' </summary>
    Dim data10 As Double

    ' The next data sample time
End Class
