' Declares a partial Windows Forms form class holding two ChartDirector chart viewers, a timer, a
' tab control with ten detector pages, run and freeze radio buttons, sample-period and
' alarm-threshold spinners, combo boxes for inputs and units, and many text boxes and labels. Each
' control is a Friend WithEvents field, so members of this class can attach handlers with Handles
' clauses and read or update the controls directly. After the controls come a fixed sample size of
' 240, twenty Double fields and three private fields, each holding its type's default until code
' assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents WinChartViewer1 As ChartDirector.WinChartViewer
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update these controls
    ''' directly, but a slow handler freezes the whole form until it returns.
    ''' </summary>
    Friend WithEvents chartUpdateTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Only one of the tpDetector pages is shown at a time, yet controls on hidden pages still
    ''' exist and can be updated while another page is selected.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tpDetector1 As System.Windows.Forms.TabPage
    Friend WithEvents tpDetector2 As System.Windows.Forms.TabPage
    Friend WithEvents WinChartViewer2 As ChartDirector.WinChartViewer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically, so runPB2 and
    ''' freezePB2 exclude each other only if they sit in the same container.
    ''' </summary>
    Friend WithEvents runPB2 As System.Windows.Forms.RadioButton
    Friend WithEvents valueA2 As System.Windows.Forms.Label
    Friend WithEvents freezePB2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so it needs an explicit conversion to a Double or Integer;
    ''' setting Value in code outside Minimum to Maximum throws ArgumentOutOfRangeException.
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
    ''' nudDetector follows the same Decimal Value and Minimum-to-Maximum rules as the sample-period
    ''' and alarm-threshold spinners.
    ''' </summary>
    Friend WithEvents nudDetector As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while nothing is chosen, so
    ''' code that reads any of these input or unit boxes must handle that case.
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
    Friend WithEvents btnCancelDet As System.Windows.Forms.Button
    Friend WithEvents btnRefreshDet As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label95 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so these manual entries must be parsed before use, and an
    ''' empty or non-numeric entry makes a strict numeric parse fail.
    ''' </summary>
    Friend WithEvents txtManualDensity As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtManualMass As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtManualFlow As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtManualPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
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
    ''' <summary>
    ''' The length and its unit are kept in separate controls, so a number taken from
    ''' txtDetectorLength can only be interpreted together with the selection in
    ''' cbxDetectorLengthUnit.
    ''' </summary>
    Friend WithEvents txtDetectorLength As System.Windows.Forms.TextBox
    Friend WithEvents cbxDetectorLengthUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label

    ''' <summary>
    ''' As a Const, sampleSize is fixed when the code is compiled and cannot change while the form
    ''' runs; anything sized from it holds 240 entries.
    ''' </summary>
    Const sampleSize As Integer = 240

    ''' <summary>
    ''' These ten class-level Doubles each start at 0.0 and keep their values between method calls
    ''' until code reassigns them.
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

    ''' <summary>
    ''' v1 to v10 are ten more Doubles that likewise start at 0.0 and are visible to every member of
    ''' the class.
    ''' </summary>
    Dim v1 As Double
    Dim v2 As Double
    Dim v3 As Double
    Dim v4 As Double
    Dim v5 As Double
    Dim v6 As Double
    Dim v7 As Double
    Dim v8 As Double
    Dim v9 As Double
    Dim v10 As Double

    ''' <summary>
    ''' Until a value is stored, mRTdUnit is Nothing, so calling a String instance method on it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private mRTdUnit As String '这个变量用来保存读到的RTD温度单位
    ''' <summary>
    ''' A Boolean field starts as False, so every new instance of the form begins in that state.
    ''' </summary>
    Private bDetExist As Boolean  '这个变量用来保存是否点击了det detector page2 submit button.False: not submitted yet true submitted
    ''' <summary>
    ''' bInterfacePROType also starts as False, and because it is Private, only members of this
    ''' class can change it.
    ''' </summary>
    Private bInterfacePROType As Boolean

End Class
