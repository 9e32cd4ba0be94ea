' Declares the designer-side half of a partial Windows Forms class: the controls of a multi-page
' wizard and the private state that sits beside them. The pages live in a TabControl, with Back,
' Next, Skip, Cancel and Main buttons in the frame around it. The input controls cover temperature
' units and compensation, two coefficient equations, standardization and calibration runs, and
' file save, open, download and upload. Two form timers and two file dialogs are declared for that
' work. The Declarations region holds counters, start and count bytes for five groups of pages,
' text buffers, an INI configuration source, and flags that are all False until set.
Imports System.Data.SqlClient
Imports System.Threading
imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Form
Imports Microsoft.VisualBasic.PowerPacks
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components such as timers and dialogs that are registered with the form;
    ''' like every field here it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field is compiled into a property, so any method that names it in a
    ''' Handles clause is detached from the old control and attached to the new one whenever the
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblWizardInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' The TabControl that holds every TabPage field, including TabPage18, which is declared
    ''' further down among the calibration controls.
    ''' </summary>
    Friend WithEvents tcWizard As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Next, Skip, Back and Cancel are declared together; each can reach the tab control and the
    ''' page fields through this class.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents btnMain As System.Windows.Forms.Button
    ''' <summary>
    ''' lblComplete and btnMain sit next to the last page fields; like every field here they have no
    ''' value until something assigns them.
    ''' </summary>
    Friend WithEvents lblComplete As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxTemperatureUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblTempHoldTC As System.Windows.Forms.Label
    Friend WithEvents cbxTempInputSourceTC As System.Windows.Forms.ComboBox
    Friend WithEvents txtTempHoldTC As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The two equation selectors have matching coefficient text boxes: A to D for the first
    ''' equation and A to C for the second, all holding raw text that must be parsed before it can
    ''' be used as a number.
    ''' </summary>
    Friend WithEvents cboPolyeq2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPolyeq1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtReferenceTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtCoefBeq2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoefCeq2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoefAeq2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefCeq2 As System.Windows.Forms.Label
    Friend WithEvents lblCoefBeq2 As System.Windows.Forms.Label
    Friend WithEvents lblCoefAeq2 As System.Windows.Forms.Label
    Friend WithEvents txtCoefBeq1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefDeq1 As System.Windows.Forms.Label
    Friend WithEvents lblCoefCeq1 As System.Windows.Forms.Label
    Friend WithEvents txtCoefCeq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoefAeq1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCoefBeq1 As System.Windows.Forms.Label
    Friend WithEvents lblCoefAeq1 As System.Windows.Forms.Label
    Friend WithEvents txtCoefDeq1 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtDensitySTD As System.Windows.Forms.TextBox
    Friend WithEvents txtCycleTimeSTD As System.Windows.Forms.TextBox
    Friend WithEvents cboSTDType As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblSTDValue As System.Windows.Forms.Label
    Friend WithEvents btnRefreshSTD As System.Windows.Forms.Button
    Friend WithEvents txtTimeLeftSTD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' cbxApplication2 and cbxDensityUnit are separate ComboBoxes; whatever one of them selects
    ''' reaches the other only through code that copies it.
    ''' </summary>
    Friend WithEvents cbxApplication2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDensityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblDensutyUnit As System.Windows.Forms.Label
    Friend WithEvents lblDensityUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblDensityUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblTemp20mA As System.Windows.Forms.Label
    Friend WithEvents txtTemp20mA As System.Windows.Forms.TextBox
    Friend WithEvents lblTemp4mA As System.Windows.Forms.Label
    Friend WithEvents txtTemp4mA As System.Windows.Forms.TextBox
    Friend WithEvents txtTempCoFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a Tick handler can update these text
    ''' boxes and buttons without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkAutoSTD As System.Windows.Forms.CheckBox
    Friend WithEvents btnAbortSTD As System.Windows.Forms.Button
    Friend WithEvents btnStartSTD As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer2 is a separate timer, so it can be started and stopped independently of Timer1.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnReject As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDetAVGCount As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveFile As System.Windows.Forms.Button
    ''' <summary>
    ''' The open and save dialogs are kept as fields, so settings such as InitialDirectory or
    ''' FileName that are assigned to them stay with the form rather than with one button click.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnOpenFileDownload As System.Windows.Forms.Button
    Friend WithEvents btnDownLoad As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnViewFile As System.Windows.Forms.Button
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    Friend WithEvents chkOffline As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' panDensity and panLevel are separate panels, so each can be shown or hidden as a unit with
    ''' everything inside it.
    ''' </summary>
    Friend WithEvents panDensity As System.Windows.Forms.Panel
    Friend WithEvents panLevel As System.Windows.Forms.Panel
    Friend WithEvents btnSaveAndDownload As System.Windows.Forms.Button
    Friend WithEvents lblLevelUnit As System.Windows.Forms.Label
    Friend WithEvents cbxCALMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblCALMethod As System.Windows.Forms.Label
    Friend WithEvents txtDensityCAL As System.Windows.Forms.TextBox
    Friend WithEvents lblSampleTime As System.Windows.Forms.Label
    Friend WithEvents txtCycleTimeCAL As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtTemperatureCAL As System.Windows.Forms.TextBox
    Friend WithEvents lblCALTemp As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblCALRef As System.Windows.Forms.Label
    Friend WithEvents txtCALSTDRatioLatest As System.Windows.Forms.TextBox
    Friend WithEvents btnAcceptCAL As System.Windows.Forms.Button
    Friend WithEvents btnRejectCAL As System.Windows.Forms.Button
    Friend WithEvents lblAVGCount As System.Windows.Forms.Label
    Friend WithEvents txtDetAVGCountCAL As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoCAL As System.Windows.Forms.CheckBox
    Friend WithEvents btnAbortCAL As System.Windows.Forms.Button
    Friend WithEvents btnStartCAL As System.Windows.Forms.Button
    Friend WithEvents btnFreshCal As System.Windows.Forms.Button
    Friend WithEvents txtTimeLeftCAL As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents panPoly As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCALSTDRatioP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCALDensityP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtCountP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared as a TextBox despite its label-style name, so its content is reached through
    ''' TextBox members such as Text and ReadOnly.
    ''' </summary>
    Friend WithEvents lblStatus As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCALTime1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCALDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCALTime2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCALDate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' gbBruteForce groups two mode combo boxes with three text boxes: point count, maximum length
    ''' and maximum density error.
    ''' </summary>
    Friend WithEvents gbBruteForce As System.Windows.Forms.GroupBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents cbxBFSCALMode As System.Windows.Forms.ComboBox
    Friend WithEvents cbxBFPartMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumberBFP As System.Windows.Forms.TextBox
    Friend WithEvents txtBFMAXSCalLen As System.Windows.Forms.TextBox
    Friend WithEvents txtBFMaxDenError As System.Windows.Forms.TextBox
    Friend WithEvents lblDensityUnit As System.Windows.Forms.Label
    Friend WithEvents lblWizCALDenUnit As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtDensitySlope As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTab19CAL1Unit As System.Windows.Forms.Label
    Friend WithEvents lblTab19CAL2Unit As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox

#Region "Declarations"

    ''' <summary>
    ''' A Byte holds 0 to 255; with Visual Basic's default integer overflow checks, adding past 255
    ''' throws OverflowException instead of wrapping to 0.
    ''' </summary>
    Private mTabpageCount As Byte
    Private mStartpage As Byte
    ''' <summary>
    ''' These four strings start as Nothing, not as empty strings; the &amp; operator treats Nothing
    ''' as empty, but a member call such as .Length on one throws NullReferenceException until it is
    ''' assigned.
    ''' </summary>
    Private mStr As String
    Private mStrDet As String
    Private mStrApp As String
    Private mStrAll As String

    ''' <summary>
    ''' Each of the five groups below has a FirstPage and a Count byte; all of them are 0 until
    ''' assigned, so a group read before setup reports a start of 0 and a count of 0.
    ''' </summary>
    Private mDensitySetupFirstPage As Byte
    Private mDensitySetupCount As Byte

    ''' <summary>
    ''' The count field here is spelled mTemCompSetupCount, without the p that the matching
    ''' mTempCompFirstPage has, so code that uses the pair must name each one exactly as declared.
    ''' </summary>
    Private mTempCompFirstPage As Byte
    Private mTemCompSetupCount As Byte

    Private mGaugeCalibrationFirstPage As Byte
    Private mGaugeCalibrationCount As Byte

    Private mStandardizationFirstPage As Byte
    Private mStandardizationCount As Byte

    Private mMeasurementSetupFirstPage As Byte
    Private mMeasurementSetupCount As Byte

    ''' <summary>
    ''' A class-level Dim is Private; this Nini configuration source stays Nothing until it is
    ''' loaded from a file, so reads through it before then throw.
    ''' </summary>
    Dim source As Nini.Config.IniConfigSource

    ''' <summary>
    ''' Starts as Nothing; the name of a selected file can be kept here so a later step on the same
    ''' form can reuse it.
    ''' </summary>
    Private mFileName As String

    ''' <summary>
    ''' Both flags begin as False, so unless code sets them the form runs with mWizardOffline off
    ''' and errMsg clear.
    ''' </summary>
    Private mWizardOffline As Boolean
    Private errMsg As Boolean


    Private D1 As Boolean
    Private D2 As Boolean
    Private D3 As Boolean
    Private D4 As Boolean

    ''' <summary>
    ''' A class-level Dim gives a Private Integer that starts at 0 and, with default overflow
    ''' checks, throws past 2,147,483,647 instead of wrapping.
    ''' </summary>
    Dim mTryOut As Integer


#End Region

End Class
