Partial Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.cbxXrayThreshold = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.txtMinThresholdHold = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.txtMaxThresholdHold = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.txtSafeguardThreshold = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblDetectorDeadZone = New System.Windows.Forms.Label
        Me.txtDetectorDeadZone = New System.Windows.Forms.TextBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.cbxBinSize = New System.Windows.Forms.ComboBox
        Me.cbxSourceType = New System.Windows.Forms.ComboBox
        Me.cbxDetectorLength = New System.Windows.Forms.ComboBox
        Me.cbxDetectorType = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.cbxReconstructionMethod = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtStartPosition = New System.Windows.Forms.TextBox
        Me.lblStartPosition = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtTouchAngle = New System.Windows.Forms.TextBox
        Me.cbxDetectorDirection = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtTouchPosition = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.lblTouchPosition = New System.Windows.Forms.Label
        Me.txtHistogramTimeConstant = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.cbxProjectPolyOrder = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa0 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa9 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa8 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa2 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa4 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa3 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa1 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa6 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa5 = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa7 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtProjectPolyOrder = New System.Windows.Forms.TextBox
        Me.cbxDetectorLengthUnit = New System.Windows.Forms.ComboBox
        Me.btnSubmitSetup = New System.Windows.Forms.Button
        Me.btnRefreshSetup = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnSubmitGeneral = New System.Windows.Forms.Button
        Me.btnRefreshGeneral = New System.Windows.Forms.Button
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold7 = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold6 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold5 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txtResistanceRatio7 = New System.Windows.Forms.TextBox
        Me.txtResistanceRatio5 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtResistanceRatio3 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtResistanceRatio6 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtResistanceRatio1 = New System.Windows.Forms.TextBox
        Me.txtAMPSumThreshold4 = New System.Windows.Forms.TextBox
        Me.txtResistanceRatio4 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold3 = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtResistanceRatio2 = New System.Windows.Forms.TextBox
        Me.txtResistanceRatio0 = New System.Windows.Forms.TextBox
        Me.txtAMPSumThreshold2 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold1 = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold0 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold7 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold6 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold5 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold4 = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold3 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold2 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold1 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold0 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold7 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold6 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold5 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold4 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold3 = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold2 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold1 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold0 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cboInCalibrationR = New System.Windows.Forms.ComboBox
        Me.Label192 = New System.Windows.Forms.Label
        Me.cbxRTDWireType = New System.Windows.Forms.ComboBox
        Me.btnCancelR = New System.Windows.Forms.Button
        Me.btnRefreshAIR = New System.Windows.Forms.Button
        Me.btnSubmitAIR = New System.Windows.Forms.Button
        Me.txtStatusR = New System.Windows.Forms.TextBox
        Me.cboEUR = New System.Windows.Forms.ComboBox
        Me.cboInputTypeR = New System.Windows.Forms.ComboBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.cbxCALPointR = New System.Windows.Forms.ComboBox
        Me.txtRawMaxValueR = New System.Windows.Forms.TextBox
        Me.txtRawMidValueR = New System.Windows.Forms.TextBox
        Me.txtRawMinValueR = New System.Windows.Forms.TextBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.txtEUMaxValueR = New System.Windows.Forms.TextBox
        Me.txtEUMidValueR = New System.Windows.Forms.TextBox
        Me.txtEUMinValueR = New System.Windows.Forms.TextBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.txtRawValueR = New System.Windows.Forms.TextBox
        Me.txtManualValueR = New System.Windows.Forms.TextBox
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.txtMaxVoltR = New System.Windows.Forms.TextBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.cbxManualR = New System.Windows.Forms.ComboBox
        Me.Label208 = New System.Windows.Forms.Label
        Me.txtMinVoltR = New System.Windows.Forms.TextBox
        Me.txtLiveValueR = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtSystemStatusSummary = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtSoftwareErr = New System.Windows.Forms.TextBox
        Me.Label223 = New System.Windows.Forms.Label
        Me.txtSysyemErr2 = New System.Windows.Forms.TextBox
        Me.txtCPLDVersion = New System.Windows.Forms.TextBox
        Me.txtSysyemErr1 = New System.Windows.Forms.TextBox
        Me.txtPrempType = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtPowerType = New System.Windows.Forms.TextBox
        Me.txtADCBoardTemp = New System.Windows.Forms.TextBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.txtADCOutputVolt1 = New System.Windows.Forms.TextBox
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtIBPVersion = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.txtADCOutputVolt2 = New System.Windows.Forms.TextBox
        Me.txtCompileDTIBP = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.btnRefreshS = New System.Windows.Forms.Button
        Me.txtRTDTemperature = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.txtTalratraProBoardRev = New System.Windows.Forms.TextBox
        Me.txtADCHVVout = New System.Windows.Forms.TextBox
        Me.Label230 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.txtADCGCVout = New System.Windows.Forms.TextBox
        Me.cbxSystemStatusSummary = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.cbxSysyemErr1 = New System.Windows.Forms.ComboBox
        Me.txtADCHVMON = New System.Windows.Forms.TextBox
        Me.cbxSysyemErr2 = New System.Windows.Forms.ComboBox
        Me.txtADCHVIsense = New System.Windows.Forms.TextBox
        Me.cbxSoftwareErr = New System.Windows.Forms.ComboBox
        Me.txtADCHV5Vref = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtPulsesignalAmpavgs = New System.Windows.Forms.TextBox
        Me.txtADCVref4096V = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtPulsesignalAmpavg = New System.Windows.Forms.TextBox
        Me.txtADC30VMonitorInput = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtADCVref1024V = New System.Windows.Forms.TextBox
        Me.txtADCATP = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtADC5VMonitorInput = New System.Windows.Forms.TextBox
        Me.txtADC12VMonitorInput = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblDetectorLength = New System.Windows.Forms.Label
        Me.lblBinSize = New System.Windows.Forms.Label
        Me.txtBinSize = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.txtBinNumber = New System.Windows.Forms.TextBox
        Me.txtXrayhistogramrelatedflag = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.txtADCCountHVIsense = New System.Windows.Forms.TextBox
        Me.txtADCCount30VMonitorInput = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.txtADCCount12VMonitorInput = New System.Windows.Forms.TextBox
        Me.txtBottomDeadZone = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtDetectorLength = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtTopDeadZone = New System.Windows.Forms.TextBox
        Me.txtADCCountVref1024V = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.txtADCCount5VMonitorInput = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.btnRefreshD = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.txtADCCountVref4096V = New System.Windows.Forms.TextBox
        Me.txtADCCountHVVout = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.txtADCCountGCVout = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.txtADCCountBoardTemp = New System.Windows.Forms.TextBox
        Me.txtDACCountHVThresholdControl = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.txtADCCountHV5Vref = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txtADCCountATP = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.txtADCCountRTD = New System.Windows.Forms.TextBox
        Me.txtDACCount = New System.Windows.Forms.TextBox
        Me.txtPowerMonStatus = New System.Windows.Forms.TextBox
        Me.txtVM_JP_U11Port = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.panTalratraPro = New System.Windows.Forms.Panel
        Me.txtDecimalPlace4 = New System.Windows.Forms.NumericUpDown
        Me.txtDecimalPlace3 = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDecimalPlace2 = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDBCPElevation4 = New System.Windows.Forms.TextBox
        Me.cbxMeasurementType4 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtEBCPDensityLessthan4 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.EBCPDensityEqual4 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtEBCPDensityGreaterthan4 = New System.Windows.Forms.TextBox
        Me.txtEBCPDensityEqualTolerance4 = New System.Windows.Forms.TextBox
        Me.txtDecimalPlace1 = New System.Windows.Forms.NumericUpDown
        Me.Label309 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDBCPElevation3 = New System.Windows.Forms.TextBox
        Me.cbxMeasurementType3 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEBCPDensityLessthan3 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.EBCPDensityEqual3 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEBCPDensityGreaterthan3 = New System.Windows.Forms.TextBox
        Me.txtEBCPDensityEqualTolerance3 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDBCPElevation2 = New System.Windows.Forms.TextBox
        Me.cbxMeasurementType2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEBCPDensityLessthan2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EBCPDensityEqual2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEBCPDensityGreaterthan2 = New System.Windows.Forms.TextBox
        Me.txtEBCPDensityEqualTolerance2 = New System.Windows.Forms.TextBox
        Me.txtMaxRagLayerDensity = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMinRagLayerDensity = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSubmitMeaSetup = New System.Windows.Forms.Button
        Me.btnRefreshMeaSetup = New System.Windows.Forms.Button
        Me.gbM1 = New System.Windows.Forms.GroupBox
        Me.txtDBCPElevation1 = New System.Windows.Forms.TextBox
        Me.cbxMeasurementType1 = New System.Windows.Forms.ComboBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtEBCPDensityLessthan1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.EBCPDensityEqual1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtEBCPDensityGreaterthan1 = New System.Windows.Forms.TextBox
        Me.txtEBCPDensityEqualTolerance1 = New System.Windows.Forms.TextBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.cbxCALSTDControl = New System.Windows.Forms.ComboBox
        Me.Label221 = New System.Windows.Forms.Label
        Me.cbxHV0 = New System.Windows.Forms.ComboBox
        Me.Label219 = New System.Windows.Forms.Label
        Me.txtHVValue0 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtHistogramFlag = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtHistogramCalcResolution = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtGateTimeforHistogram = New System.Windows.Forms.TextBox
        Me.cbxResetControl = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cbxHV1 = New System.Windows.Forms.ComboBox
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.txtHVValue1 = New System.Windows.Forms.TextBox
        Me.cbxNumberofDetector = New System.Windows.Forms.ComboBox
        Me.txtCLENZ = New System.Windows.Forms.TextBox
        Me.txtChannelFlexLoad = New System.Windows.Forms.TextBox
        Me.txtBetaValue = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.panTalratraPro.SuspendLayout()
        CType(Me.txtDecimalPlace4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimalPlace3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimalPlace2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtDecimalPlace1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbM1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(0, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 624)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.txtProjectPolyOrder)
        Me.TabPage1.Controls.Add(Me.cbxDetectorLengthUnit)
        Me.TabPage1.Controls.Add(Me.btnSubmitSetup)
        Me.TabPage1.Controls.Add(Me.btnRefreshSetup)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(960, 588)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Setup "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label102)
        Me.GroupBox5.Controls.Add(Me.cbxXrayThreshold)
        Me.GroupBox5.Controls.Add(Me.Label101)
        Me.GroupBox5.Controls.Add(Me.txtMinThresholdHold)
        Me.GroupBox5.Controls.Add(Me.Label100)
        Me.GroupBox5.Controls.Add(Me.txtMaxThresholdHold)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Controls.Add(Me.txtSafeguardThreshold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(4, 240)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(955, 90)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "X-Ray Safeguard"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(8, 24)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(116, 20)
        Me.Label102.TabIndex = 477
        Me.Label102.Text = "Enable/Disable"
        '
        'cbxXrayThreshold
        '
        Me.cbxXrayThreshold.ItemHeight = 20
        Me.cbxXrayThreshold.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxXrayThreshold.Location = New System.Drawing.Point(288, 24)
        Me.cbxXrayThreshold.Name = "cbxXrayThreshold"
        Me.cbxXrayThreshold.Size = New System.Drawing.Size(224, 28)
        Me.cbxXrayThreshold.TabIndex = 0
        Me.cbxXrayThreshold.Text = "Disable"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(8, 56)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(148, 20)
        Me.Label101.TabIndex = 478
        Me.Label101.Text = "Min Hold Time (sec)"
        '
        'txtMinThresholdHold
        '
        Me.txtMinThresholdHold.Location = New System.Drawing.Point(288, 56)
        Me.txtMinThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMinThresholdHold.Name = "txtMinThresholdHold"
        Me.txtMinThresholdHold.Size = New System.Drawing.Size(224, 26)
        Me.txtMinThresholdHold.TabIndex = 2
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(572, 56)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(152, 20)
        Me.Label100.TabIndex = 479
        Me.Label100.Text = "Max Hold Time (sec)"
        '
        'txtMaxThresholdHold
        '
        Me.txtMaxThresholdHold.Location = New System.Drawing.Point(809, 56)
        Me.txtMaxThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMaxThresholdHold.Name = "txtMaxThresholdHold"
        Me.txtMaxThresholdHold.Size = New System.Drawing.Size(140, 26)
        Me.txtMaxThresholdHold.TabIndex = 3
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(572, 24)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(79, 20)
        Me.Label99.TabIndex = 480
        Me.Label99.Text = "Threshold"
        '
        'txtSafeguardThreshold
        '
        Me.txtSafeguardThreshold.Location = New System.Drawing.Point(809, 24)
        Me.txtSafeguardThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSafeguardThreshold.Name = "txtSafeguardThreshold"
        Me.txtSafeguardThreshold.Size = New System.Drawing.Size(140, 26)
        Me.txtSafeguardThreshold.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblDetectorDeadZone)
        Me.GroupBox4.Controls.Add(Me.txtDetectorDeadZone)
        Me.GroupBox4.Controls.Add(Me.Label321)
        Me.GroupBox4.Controls.Add(Me.cbxBinSize)
        Me.GroupBox4.Controls.Add(Me.cbxSourceType)
        Me.GroupBox4.Controls.Add(Me.cbxDetectorLength)
        Me.GroupBox4.Controls.Add(Me.cbxDetectorType)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.cbxReconstructionMethod)
        Me.GroupBox4.Controls.Add(Me.Label71)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.txtStartPosition)
        Me.GroupBox4.Controls.Add(Me.lblStartPosition)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.txtTouchAngle)
        Me.GroupBox4.Controls.Add(Me.cbxDetectorDirection)
        Me.GroupBox4.Controls.Add(Me.Label72)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.txtTouchPosition)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.lblTouchPosition)
        Me.GroupBox4.Controls.Add(Me.txtHistogramTimeConstant)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(4, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(955, 226)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "General Setup"
        '
        'lblDetectorDeadZone
        '
        Me.lblDetectorDeadZone.AutoSize = True
        Me.lblDetectorDeadZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDetectorDeadZone.Location = New System.Drawing.Point(8, 184)
        Me.lblDetectorDeadZone.Name = "lblDetectorDeadZone"
        Me.lblDetectorDeadZone.Size = New System.Drawing.Size(155, 20)
        Me.lblDetectorDeadZone.TabIndex = 473
        Me.lblDetectorDeadZone.Text = "Detector Dead Zone"
        '
        'txtDetectorDeadZone
        '
        Me.txtDetectorDeadZone.Location = New System.Drawing.Point(288, 182)
        Me.txtDetectorDeadZone.Name = "txtDetectorDeadZone"
        Me.txtDetectorDeadZone.Size = New System.Drawing.Size(224, 26)
        Me.txtDetectorDeadZone.TabIndex = 10
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label321.Location = New System.Drawing.Point(8, 24)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(63, 20)
        Me.Label321.TabIndex = 297
        Me.Label321.Text = "Isotope"
        '
        'cbxBinSize
        '
        Me.cbxBinSize.ItemHeight = 20
        Me.cbxBinSize.Items.AddRange(New Object() {"0.50 in", "0.75 in", "1.00 in", "2.00 in", "3.00 in"})
        Me.cbxBinSize.Location = New System.Drawing.Point(808, 117)
        Me.cbxBinSize.Name = "cbxBinSize"
        Me.cbxBinSize.Size = New System.Drawing.Size(140, 28)
        Me.cbxBinSize.TabIndex = 7
        Me.cbxBinSize.Text = "0.50 in"
        '
        'cbxSourceType
        '
        Me.cbxSourceType.FormattingEnabled = True
        Me.cbxSourceType.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxSourceType.Location = New System.Drawing.Point(288, 24)
        Me.cbxSourceType.Name = "cbxSourceType"
        Me.cbxSourceType.Size = New System.Drawing.Size(224, 28)
        Me.cbxSourceType.TabIndex = 0
        Me.cbxSourceType.Text = "Cs137"
        '
        'cbxDetectorLength
        '
        Me.cbxDetectorLength.FormattingEnabled = True
        Me.cbxDetectorLength.Items.AddRange(New Object() {"1 ft", "2 ft", "3 ft", "4 ft", "5 ft", "6 ft", "7 ft", "8 ft"})
        Me.cbxDetectorLength.Location = New System.Drawing.Point(288, 56)
        Me.cbxDetectorLength.Name = "cbxDetectorLength"
        Me.cbxDetectorLength.Size = New System.Drawing.Size(224, 28)
        Me.cbxDetectorLength.TabIndex = 2
        Me.cbxDetectorLength.Text = "4 ft"
        '
        'cbxDetectorType
        '
        Me.cbxDetectorType.ItemHeight = 20
        Me.cbxDetectorType.Items.AddRange(New Object() {"TalratraPRO", "Talratra"})
        Me.cbxDetectorType.Location = New System.Drawing.Point(288, 88)
        Me.cbxDetectorType.Name = "cbxDetectorType"
        Me.cbxDetectorType.Size = New System.Drawing.Size(224, 28)
        Me.cbxDetectorType.TabIndex = 4
        Me.cbxDetectorType.Text = "TalratraPRO"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(8, 88)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(109, 20)
        Me.Label73.TabIndex = 458
        Me.Label73.Text = "Detector Type"
        '
        'cbxReconstructionMethod
        '
        Me.cbxReconstructionMethod.ItemHeight = 20
        Me.cbxReconstructionMethod.Items.AddRange(New Object() {"Piecewise Linear(PWLF)", "Brute Force(BF)"})
        Me.cbxReconstructionMethod.Location = New System.Drawing.Point(288, 120)
        Me.cbxReconstructionMethod.Name = "cbxReconstructionMethod"
        Me.cbxReconstructionMethod.Size = New System.Drawing.Size(224, 28)
        Me.cbxReconstructionMethod.TabIndex = 6
        Me.cbxReconstructionMethod.Text = "Piecewise Linear (PWLF)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(8, 120)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(175, 20)
        Me.Label71.TabIndex = 462
        Me.Label71.Text = "Reconstruction Method"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(8, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(125, 20)
        Me.Label64.TabIndex = 326
        Me.Label64.Text = "Detector Length"
        '
        'txtStartPosition
        '
        Me.txtStartPosition.Location = New System.Drawing.Point(808, 24)
        Me.txtStartPosition.Name = "txtStartPosition"
        Me.txtStartPosition.Size = New System.Drawing.Size(140, 26)
        Me.txtStartPosition.TabIndex = 1
        Me.txtStartPosition.Text = "2"
        '
        'lblStartPosition
        '
        Me.lblStartPosition.AutoSize = True
        Me.lblStartPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartPosition.Location = New System.Drawing.Point(572, 24)
        Me.lblStartPosition.Name = "lblStartPosition"
        Me.lblStartPosition.Size = New System.Drawing.Size(170, 20)
        Me.lblStartPosition.TabIndex = 329
        Me.lblStartPosition.Text = "Detector Start Position"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(572, 120)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(128, 20)
        Me.Label62.TabIndex = 325
        Me.Label62.Text = "Profile Point Size"
        '
        'txtTouchAngle
        '
        Me.txtTouchAngle.Location = New System.Drawing.Point(808, 55)
        Me.txtTouchAngle.Name = "txtTouchAngle"
        Me.txtTouchAngle.Size = New System.Drawing.Size(140, 26)
        Me.txtTouchAngle.TabIndex = 3
        Me.txtTouchAngle.Text = "0"
        '
        'cbxDetectorDirection
        '
        Me.cbxDetectorDirection.ItemHeight = 20
        Me.cbxDetectorDirection.Items.AddRange(New Object() {"Up", "Down"})
        Me.cbxDetectorDirection.Location = New System.Drawing.Point(808, 150)
        Me.cbxDetectorDirection.Name = "cbxDetectorDirection"
        Me.cbxDetectorDirection.Size = New System.Drawing.Size(140, 28)
        Me.cbxDetectorDirection.TabIndex = 9
        Me.cbxDetectorDirection.Text = "Up"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(572, 152)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(138, 20)
        Me.Label72.TabIndex = 460
        Me.Label72.Text = "Detector Direction"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(572, 56)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(205, 20)
        Me.Label61.TabIndex = 331
        Me.Label61.Text = "Detector Touch Angle (deg)"
        '
        'txtTouchPosition
        '
        Me.txtTouchPosition.Location = New System.Drawing.Point(808, 86)
        Me.txtTouchPosition.Name = "txtTouchPosition"
        Me.txtTouchPosition.Size = New System.Drawing.Size(140, 26)
        Me.txtTouchPosition.TabIndex = 5
        Me.txtTouchPosition.Text = "2"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(8, 152)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(208, 20)
        Me.Label66.TabIndex = 471
        Me.Label66.Text = "Histogram Time Period (sec)"
        '
        'lblTouchPosition
        '
        Me.lblTouchPosition.AutoSize = True
        Me.lblTouchPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTouchPosition.Location = New System.Drawing.Point(572, 88)
        Me.lblTouchPosition.Name = "lblTouchPosition"
        Me.lblTouchPosition.Size = New System.Drawing.Size(179, 20)
        Me.lblTouchPosition.TabIndex = 334
        Me.lblTouchPosition.Text = "Detector Touch Position"
        '
        'txtHistogramTimeConstant
        '
        Me.txtHistogramTimeConstant.Location = New System.Drawing.Point(288, 152)
        Me.txtHistogramTimeConstant.Name = "txtHistogramTimeConstant"
        Me.txtHistogramTimeConstant.Size = New System.Drawing.Size(224, 26)
        Me.txtHistogramTimeConstant.TabIndex = 8
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(816, 5499)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(140, 26)
        Me.TextBox4.TabIndex = 493
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.cbxProjectPolyOrder)
        Me.GroupBox7.Controls.Add(Me.Label68)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa0)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa9)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa8)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa2)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa4)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa3)
        Me.GroupBox7.Controls.Add(Me.Label126)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label120)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa1)
        Me.GroupBox7.Controls.Add(Me.Label70)
        Me.GroupBox7.Controls.Add(Me.Label121)
        Me.GroupBox7.Controls.Add(Me.Label118)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa6)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa5)
        Me.GroupBox7.Controls.Add(Me.Label122)
        Me.GroupBox7.Controls.Add(Me.Label116)
        Me.GroupBox7.Controls.Add(Me.txtDetectorCoeffa7)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 336)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(955, 200)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Polynomial Coefficients"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(8, 24)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(49, 20)
        Me.Label103.TabIndex = 458
        Me.Label103.Text = "Order"
        '
        'cbxProjectPolyOrder
        '
        Me.cbxProjectPolyOrder.ItemHeight = 20
        Me.cbxProjectPolyOrder.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbxProjectPolyOrder.Location = New System.Drawing.Point(90, 25)
        Me.cbxProjectPolyOrder.Name = "cbxProjectPolyOrder"
        Me.cbxProjectPolyOrder.Size = New System.Drawing.Size(140, 28)
        Me.cbxProjectPolyOrder.TabIndex = 0
        Me.cbxProjectPolyOrder.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(6, 64)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(27, 20)
        Me.Label68.TabIndex = 467
        Me.Label68.Text = "a0"
        '
        'txtDetectorCoeffa0
        '
        Me.txtDetectorCoeffa0.Location = New System.Drawing.Point(88, 64)
        Me.txtDetectorCoeffa0.Name = "txtDetectorCoeffa0"
        Me.txtDetectorCoeffa0.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa0.TabIndex = 1
        '
        'txtDetectorCoeffa9
        '
        Me.txtDetectorCoeffa9.Location = New System.Drawing.Point(88, 160)
        Me.txtDetectorCoeffa9.Name = "txtDetectorCoeffa9"
        Me.txtDetectorCoeffa9.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa9.TabIndex = 10
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(724, 64)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(27, 20)
        Me.Label67.TabIndex = 469
        Me.Label67.Text = "a2"
        '
        'txtDetectorCoeffa8
        '
        Me.txtDetectorCoeffa8.Location = New System.Drawing.Point(806, 128)
        Me.txtDetectorCoeffa8.Name = "txtDetectorCoeffa8"
        Me.txtDetectorCoeffa8.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa8.TabIndex = 9
        '
        'txtDetectorCoeffa2
        '
        Me.txtDetectorCoeffa2.Location = New System.Drawing.Point(806, 64)
        Me.txtDetectorCoeffa2.Name = "txtDetectorCoeffa2"
        Me.txtDetectorCoeffa2.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa2.TabIndex = 3
        '
        'txtDetectorCoeffa4
        '
        Me.txtDetectorCoeffa4.Location = New System.Drawing.Point(438, 96)
        Me.txtDetectorCoeffa4.Name = "txtDetectorCoeffa4"
        Me.txtDetectorCoeffa4.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa4.TabIndex = 5
        '
        'txtDetectorCoeffa3
        '
        Me.txtDetectorCoeffa3.Location = New System.Drawing.Point(88, 96)
        Me.txtDetectorCoeffa3.Name = "txtDetectorCoeffa3"
        Me.txtDetectorCoeffa3.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa3.TabIndex = 4
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(6, 160)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(27, 20)
        Me.Label126.TabIndex = 497
        Me.Label126.Text = "a9"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(6, 96)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(27, 20)
        Me.Label69.TabIndex = 465
        Me.Label69.Text = "a3"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Location = New System.Drawing.Point(363, 96)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(27, 20)
        Me.Label120.TabIndex = 494
        Me.Label120.Text = "a4"
        '
        'txtDetectorCoeffa1
        '
        Me.txtDetectorCoeffa1.Location = New System.Drawing.Point(438, 64)
        Me.txtDetectorCoeffa1.Name = "txtDetectorCoeffa1"
        Me.txtDetectorCoeffa1.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa1.TabIndex = 2
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(363, 64)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(27, 20)
        Me.Label70.TabIndex = 463
        Me.Label70.Text = "a1"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(724, 128)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(27, 20)
        Me.Label121.TabIndex = 492
        Me.Label121.Text = "a8"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Location = New System.Drawing.Point(724, 96)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(27, 20)
        Me.Label118.TabIndex = 486
        Me.Label118.Text = "a5"
        '
        'txtDetectorCoeffa6
        '
        Me.txtDetectorCoeffa6.Location = New System.Drawing.Point(88, 128)
        Me.txtDetectorCoeffa6.Name = "txtDetectorCoeffa6"
        Me.txtDetectorCoeffa6.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa6.TabIndex = 7
        '
        'txtDetectorCoeffa5
        '
        Me.txtDetectorCoeffa5.Location = New System.Drawing.Point(806, 96)
        Me.txtDetectorCoeffa5.Name = "txtDetectorCoeffa5"
        Me.txtDetectorCoeffa5.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa5.TabIndex = 6
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(6, 128)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(27, 20)
        Me.Label122.TabIndex = 490
        Me.Label122.Text = "a6"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Location = New System.Drawing.Point(363, 128)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(27, 20)
        Me.Label116.TabIndex = 488
        Me.Label116.Text = "a7"
        '
        'txtDetectorCoeffa7
        '
        Me.txtDetectorCoeffa7.Location = New System.Drawing.Point(438, 128)
        Me.txtDetectorCoeffa7.Name = "txtDetectorCoeffa7"
        Me.txtDetectorCoeffa7.Size = New System.Drawing.Size(140, 26)
        Me.txtDetectorCoeffa7.TabIndex = 8
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(24, 544)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "&Cancel"
        '
        'txtProjectPolyOrder
        '
        Me.txtProjectPolyOrder.Location = New System.Drawing.Point(272, 544)
        Me.txtProjectPolyOrder.Name = "txtProjectPolyOrder"
        Me.txtProjectPolyOrder.Size = New System.Drawing.Size(140, 26)
        Me.txtProjectPolyOrder.TabIndex = 13
        Me.txtProjectPolyOrder.Visible = False
        Me.txtProjectPolyOrder.WordWrap = False
        '
        'cbxDetectorLengthUnit
        '
        Me.cbxDetectorLengthUnit.FormattingEnabled = True
        Me.cbxDetectorLengthUnit.Items.AddRange(New Object() {"in", "ft", "mm", "cm", "m"})
        Me.cbxDetectorLengthUnit.Location = New System.Drawing.Point(448, 544)
        Me.cbxDetectorLengthUnit.Name = "cbxDetectorLengthUnit"
        Me.cbxDetectorLengthUnit.Size = New System.Drawing.Size(140, 28)
        Me.cbxDetectorLengthUnit.TabIndex = 328
        Me.cbxDetectorLengthUnit.Text = "ft"
        Me.cbxDetectorLengthUnit.Visible = False
        '
        'btnSubmitSetup
        '
        Me.btnSubmitSetup.Enabled = False
        Me.btnSubmitSetup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitSetup.Location = New System.Drawing.Point(816, 544)
        Me.btnSubmitSetup.Name = "btnSubmitSetup"
        Me.btnSubmitSetup.Size = New System.Drawing.Size(87, 32)
        Me.btnSubmitSetup.TabIndex = 3
        Me.btnSubmitSetup.Text = "&Submit"
        '
        'btnRefreshSetup
        '
        Me.btnRefreshSetup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshSetup.Location = New System.Drawing.Point(624, 544)
        Me.btnRefreshSetup.Name = "btnRefreshSetup"
        Me.btnRefreshSetup.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshSetup.TabIndex = 4
        Me.btnRefreshSetup.Text = "&Refresh"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(960, 588)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "General "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnSubmitGeneral)
        Me.Panel1.Controls.Add(Me.btnRefreshGeneral)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold7)
        Me.Panel1.Controls.Add(Me.Label92)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold6)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold5)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio7)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio5)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio3)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio6)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio1)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold4)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
