' Declares the controls and private state of a Windows Forms window that plots readings in two
' ChartDirector chart viewers. The window has ten detector tab pages, run and freeze radio
' buttons, sample-period and alarm-threshold spinners, and combo boxes and text boxes for inputs,
' units and threshold settings. Each control is declared WithEvents, so event handlers can attach
' to it through Handles clauses, and two timers can drive periodic work. The twenty Double fields
' and one String field are private state kept alongside the controls.
Imports ChartDirector

Imports Microsoft.VisualBasic
Imports System.Data.SqlTypes
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Timers
Imports System.Threading.Thread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents WinChartViewer1 As ChartDirector.WinChartViewer
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick event runs on the UI thread and handlers can
    ''' update the chart viewers directly; the full type name keeps it distinct from
    ''' System.Timers.Timer, whose namespace is imported above.
    ''' </summary>
    Friend WithEvents chartUpdateTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' The ten tpDetector pages are declared here as separate fields rather than as an array, so
    ''' each one is reached by its own name.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tpDetector1 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector2 As System.Windows.Forms.TabPage
    Friend WithEvents WinChartViewer2 As ChartDirector.WinChartViewer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so checking runPB2
    ''' clears freezePB2 and the reverse.
    ''' </summary>
    Friend WithEvents runPB2 As System.Windows.Forms.RadioButton
    Friend WithEvents valueA2 As System.Windows.Forms.Label
    Friend WithEvents freezePB2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held between Minimum and Maximum, so code that combines it
    ''' with the Double fields below must convert it.
    ''' </summary>
    Friend WithEvents samplePeriod2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents alarmThreshold2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tpDetector3 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector4 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector5 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector6 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector7 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector8 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector9 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector10 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents valueA As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents simulatedMachineLabel As System.Windows.Forms.Label
    Friend WithEvents leftPanel As System.Windows.Forms.Panel
    Friend WithEvents separator As System.Windows.Forms.Label
    Friend WithEvents alarmThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents runPB As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents samplePeriod As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' nudDetector is a spinner like samplePeriod and alarmThreshold, so its Value is also a
    ''' bounded Decimal.
    ''' </summary>
    Friend WithEvents nudDetector As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 when nothing is selected, so code that reads these
    ''' selections has to allow for that case.
    ''' </summary>
    Friend WithEvents cbxDensityInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents cbxTempInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbxPressureInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowVolumeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbxFlowTimeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbxMassTimeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbxMassVolumeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbxDynamicTracking As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is a string, so these threshold and count entries must be parsed before use,
    ''' and parsing fails on empty or non-numeric text.
    ''' </summary>
    Friend WithEvents txtDynamicTC As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtDynamicThreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbxXrayThreshold As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtMinThresholdHold As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMaxThresholdHold As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtMinWCount1D As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTCD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Timer1 is a second Windows Forms timer with its own Interval and Enabled state, independent
    ''' of chartUpdateTimer.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' As class fields, data1 through data10 start at 0.0 until they are assigned.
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
    ''' v1 through v10 are also private Doubles that start at 0.0.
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
    ''' A Dim at class level declares a Private field, and as a String it starts as Nothing, not as
    ''' an empty string.
    ''' </summary>
    Dim mRTdUnit As String

End Class
