' Declares the controls and private working state of a Windows Forms main window, together with
' its Dispose override. The controls are declared WithEvents, so any method of the class with a
' matching Handles clause receives their events. These include a serial port, several timers,
' tool-strip buttons and menu items, status labels and two drawn oval shapes. The private fields
' hold serial settings, transmit and receive byte buffers, counters, hex strings and an INI
' configuration source that methods of the class can share. Dispose frees the non-visual component
' container before the base form releases its own resources.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading
Imports System.Math
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports Nini.Config


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDINGN

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Container for non-visual components such as timers and tooltips; it stays Nothing if none
    ''' were added, and Dispose below is what frees it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblinfo As System.Windows.Forms.Label
    Friend WithEvents treeViewImageList As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' Declaring the port WithEvents lets a Handles clause bind to its events; handlers for
    ''' DataReceived run on a thread-pool thread, not the UI thread.
    ''' </summary>
    Friend WithEvents MySerialPort As Ports.SerialPort
    Friend WithEvents ToolBoxImageList As System.Windows.Forms.ImageList
    Friend WithEvents slblPort As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbWizard As System.Windows.Forms.ToolStripButton
    Friend WithEvents CommTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents slbComStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslblEnable As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panDebug As System.Windows.Forms.Panel
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSplitButton3 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tbCalibrate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TreeViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PowerPacks PrintForm renders the form's client area as an image and prints it.
    ''' </summary>
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents DebugMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbFileConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' OvalShape objects are drawn only when they sit inside a ShapeContainer, so CircleRx and
    ''' CircleTx depend on this container.
    ''' </summary>
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents CircleRx As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents CircleTx As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents tbTest As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtest1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbRunTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents RunTopTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbPasswordMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton4 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents slbPasswordMode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerPasswordMode As System.Windows.Forms.Timer
    Friend WithEvents StatusRX As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusTX As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tbFlash As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripPCSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripFlash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripCalibration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripRestart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsChinese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSpanish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsPortuguese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbGraphic As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbxApplication1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPCPort As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Nini INI-file configuration source; it is Nothing until assigned, so any read before then
    ''' raises a NullReferenceException.
    ''' </summary>
    Private source As IniConfigSource
    ''' <summary>
    ''' Byte arrays start as Nothing and must be allocated (for example with ReDim) before they are
    ''' indexed.
    ''' </summary>
    Private TXByte As Byte()
    Private mTxByte As Byte
    Private StopFlag As Boolean
    Private Rxbuffc As Byte()
    Private mTempBuffer As Byte()
    Private mTempStr As String
    Private I As Long
    Private PauseTime As System.Windows.Forms.Timer
    Private Start As System.Windows.Forms.Timer
    Private mExpLength As Long
    Private mDataLength As Long
    Private mActualRxCount As Long
    Private mActualRecvCRC As String
    Private mRecvNoCRC As String
    Private mCalcRecvCRC As String
    Private mCtr01 As Integer
    Private mRxindex As Integer
    Private mInputBuffCount As Integer
    Private mCommSettings As String
    ''' <summary>
    ''' Object-typed fields are late-bound and start as Nothing, so their runtime type depends on
    ''' whatever value is first assigned to them.
    ''' </summary>
    Private mAddr As Object
    Private mFnCode As Object
    Private mStartIndex As Object
    Private mNumData As Object
    Private mSendCRC As String
    Private mCommPort As Integer
    Private mBaudRate As Long
    Private mParity As String
    Private mDataBits As Integer
    Private mStopBits As Integer
    Private mDummyVar As Object
    Private mRTSDelay As Integer
    Private mRecordNum As Object
    Private mInt01 As Integer
    Private mStatus As Byte
    ''' <summary>
    ''' These four fields have the VariantType enum as their type, so they start at
    ''' VariantType.Empty (0) rather than holding a time or a timer.
    ''' </summary>
    Private mPausetime As VariantType
    Private mStart1 As VariantType
    Private mPausetime1 As VariantType
    Private mStart As VariantType
    Private mSendHexString As String
    Private mErrCode As Integer
    Private mErrDesc As String
    Private mRecvHexString As String
    Private mII As Byte
    ''' <summary>
    ''' The Point defaults to (0,0) and the flag to False until code sets them.
    ''' </summary>
    Private startPoint As System.Drawing.Point
    Private isInResizing As Boolean

    ''' <summary>
    ''' The debugger steps over this method and does not stop in it by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the Dispose call when components is Nothing; on the finalizer path
        ' disposing is False, so managed objects are not touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose must always run, whatever disposing is, so that the window
        ' handle and child controls are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
