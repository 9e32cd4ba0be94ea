' Declares the control fields and a few private working values for frmTalratraProApp, one part of
' a partial class that inherits System.Windows.Forms.Form. Every control is a Friend WithEvents
' field, so a Handles clause anywhere in the class binds to whatever instance the field holds, and
' assigning a new instance moves those handlers to it. The controls come in repeated numbered
' sets: alarm groups numbered 1 to 4, bin rows with start bin, end bin, elevation and CAL values,
' and vessel geometry inputs. The private fields after the controls hold their language defaults
' (Nothing, zero, False) until other code assigns them.
Imports System.Windows.Forms.DataVisualization.Charting
Imports ZALTEVIAToolBox
Imports System.Threading
Imports System.Threading.Timer
Imports ChartDirector
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The hold flow and hold density settings each pair a ComboBox with a TextBox; both controls
    ''' of a pair are independent fields, so code that reads one does not see changes to the other
    ''' unless it reads both.
    ''' </summary>
    Friend WithEvents cbxHoldFlow As System.Windows.Forms.ComboBox
    Friend WithEvents txtHoldFlow As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike the other value fields this is a RichTextBox, so its Text property is plain text
    ''' while its formatting lives in separate Rtf and selection properties.
    ''' </summary>
    Friend WithEvents txtMea1Value As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSelectionM1 As System.Windows.Forms.TextBox
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents lblmea1 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents lblUnit1 As System.Windows.Forms.Label
    Friend WithEvents cbxHoldDensity As System.Windows.Forms.ComboBox
    Friend WithEvents txtHoldDensity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TabPage10 and TabPage11 belong to this TabControl; controls on a tab page that is not
    ''' selected still exist and can be read or written from code.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents lblAlmUnit2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Alarm group 2 repeats the field set of group 1: setup, source ID and action combos, set
    ''' point, clear point and action delay text boxes, a status box and a unit label, all told
    ''' apart only by the trailing digit.
    ''' </summary>
    Friend WithEvents cbxSetup2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents txtAlarmStatus2 As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents txtClearPoint2 As System.Windows.Forms.TextBox
    Friend WithEvents txtActionDelay2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSourceID2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSetPoint2 As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents cbxAction2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents lblAlmUnit1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Alarm group 1. Its fields follow the same naming as groups 2 to 4, so code that loops over
    ''' groups must build names or index into arrays of these fields by that trailing digit.
    ''' </summary>
    Friend WithEvents cbxSetup1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents txtAlarmStatus1 As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents txtClearPoint1 As System.Windows.Forms.TextBox
    Friend WithEvents txtActionDelay1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetPoint1 As System.Windows.Forms.TextBox
    Friend WithEvents cbxSourceID1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents cbxAction1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    ''' <summary>
    ''' Alarm group 4, laid out with the same kinds of fields as groups 1 and 2.
    ''' </summary>
    Friend WithEvents cbxSetup4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlmUnit4 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents cbxSourceID4 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAlarmStatus4 As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents txtClearPoint4 As System.Windows.Forms.TextBox
    Friend WithEvents txtActionDelay4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetPoint4 As System.Windows.Forms.TextBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents cbxAction4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    ''' <summary>
    ''' Alarm group 3. Among its value boxes, only the clear point appears among these declarations.
    ''' </summary>
    Friend WithEvents cbxSetup3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlmUnit3 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents txtAlarmStatus3 As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents txtClearPoint3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The hold value boxes are numbered 3 to 5 here; they are separate fields with no shared
    ''' array, so each must be addressed by name.
    ''' </summary>
    Friend WithEvents txtHoldValue5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHoldValue4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHoldValue3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxCorrectionMethod As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cbxDensityUnitH As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancelH As System.Windows.Forms.Button
    ''' <summary>
    ''' Bin size and bin number are entered as text; TextBox.Text is always a String, so any numeric
    ''' use needs parsing that copes with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents txtBinSizeH As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblCollect As System.Windows.Forms.Label
    Friend WithEvents txtBinNumberH As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents btnSubmitH As System.Windows.Forms.Button
    Friend WithEvents btnRefreshH As System.Windows.Forms.Button
    ''' <summary>
    ''' DataGridView3 sits beside the submit, refresh and cancel buttons ending in H, and its cell
    ''' values are Object, so reads from it need conversion before arithmetic.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cbxOriention As System.Windows.Forms.ComboBox
    Friend WithEvents txtLinerThickness As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtInsulationThickness As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtVesselWallThickness As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtVesselOuterDiameter As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtVesselRadius As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtTouchPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtTouchAngle As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtStartPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' The detector length unit combo has its own submit button; changing a ComboBox selection by
    ''' itself raises SelectedIndexChanged but commits nothing else.
    ''' </summary>
    Friend WithEvents cbxDetectorLengthUnitH As System.Windows.Forms.ComboBox
    Friend WithEvents btnSubmitUnit As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cbxApplication1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A CheckBox whose Checked state other code can test, for example inside a timer tick, to
    ''' decide whether to refresh.
    ''' </summary>
    Friend WithEvents chkAutoFreshHG As System.Windows.Forms.CheckBox
    Friend WithEvents txtProgress As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Fully qualified because this file imports System.Threading, where an unqualified Timer would
    ''' name System.Threading.Timer; this Windows Forms timer raises Tick on the UI thread, so its
    ''' handler may touch controls directly.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum, and assigning a value outside that
    ''' range throws ArgumentOutOfRangeException, so any value derived from the Percent field needs
    ''' clamping first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtNumberofProfile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTimeLeftHG As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    ''' <summary>
    ''' Last calibration date and time shown as text; the numbered date and time boxes in GroupBox25
    ''' and GroupBox26 are separate fields.
    ''' </summary>
    Friend WithEvents txtLastCALDT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCALTime1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCALDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCALTime2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCALDate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Mode selectors and limit boxes whose names begin with BF; the limits are text and need
    ''' parsing before use.
    ''' </summary>
    Friend WithEvents cbxBFSCALMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cbxBFPartMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtNumberBFP As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtBFMAXSCalLen As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBFMaxDenError As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Bin rows are numbered, and each row has start bin, end bin, elevation and CAL1/CAL2 self
    ''' boxes; rows 1, 2 and 16 appear among these declarations.
    ''' </summary>
    Friend WithEvents txtCAL1Self2 As System.Windows.Forms.TextBox
    Friend WithEvents txtElevation2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEndBin2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtStartBin2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCAL2Self1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCAL1Self1 As System.Windows.Forms.TextBox
    Friend WithEvents txtElevation1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEndBin1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtStartBin1 As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cancel, submit and refresh buttons for the Self bin rows, each bound to its own Click
    ''' handler through WithEvents.
    ''' </summary>
    Friend WithEvents btnCancelSelf As System.Windows.Forms.Button
    Friend WithEvents btnSubmitSelf As System.Windows.Forms.Button
    Friend WithEvents btnRefreshSelf As System.Windows.Forms.Button
    Friend WithEvents txtCAL2Self16 As System.Windows.Forms.TextBox
    Friend WithEvents txtCAL1Self16 As System.Windows.Forms.TextBox
    Friend WithEvents txtElevation16 As System.Windows.Forms.TextBox
    Friend WithEvents txtEndBin16 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtStartBin16 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Flags start as False and counters as 0; code that relies on a first-pass state depends on
    ''' these defaults being in place before any other code assigns them.
    ''' </summary>
    Private mReadmeasurement As Boolean
    ''' <summary>
    ''' The three Single arrays are Nothing until allocated, so reading Length or an element before
    ''' a ReDim or assignment throws NullReferenceException.
    ''' </summary>
    Private sngHistogram() As Single
    Private sngProfile() As Single
    Private sngElevation() As Single
    ''' <summary>
    ''' Integer counter starting at 0; VB Integer arithmetic is checked by default, so incrementing
    ''' past Integer.MaxValue raises OverflowException rather than wrapping.
    ''' </summary>
    Private mTryOut As Integer
    ''' <summary>
    ''' Single-precision percentage; 0.1 has no exact Single form, so summing steps of 0.1 ten times
    ''' may not give exactly 1, and comparisons against a target should allow for that.
    ''' </summary>
    Private Percent As Single
    ''' <summary>
    ''' Holds an earlier profile count so it can be compared with a later one, for example 5 stored
    ''' and 6 read means one new profile.
    ''' </summary>
    Private mOldProfileCount As Integer
    Private mLogdata As Boolean
    Private mReadOK As Boolean

End Class
