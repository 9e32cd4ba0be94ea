Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblWizardInfo = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.tcWizard = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.panD3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbxDensityUnit = New System.Windows.Forms.ComboBox
        Me.lblStructureUnit = New System.Windows.Forms.Label
        Me.lblDensutyUnit = New System.Windows.Forms.Label
        Me.cbxPrimary = New System.Windows.Forms.ComboBox
        Me.txtPipeID = New System.Windows.Forms.TextBox
        Me.cbxStructureUnit = New System.Windows.Forms.ComboBox
        Me.lblPipeID = New System.Windows.Forms.Label
        Me.lblSolType = New System.Windows.Forms.Label
        Me.cbxSolType = New System.Windows.Forms.ComboBox
        Me.panL1 = New System.Windows.Forms.Panel
        Me.cbxLevelUnit = New System.Windows.Forms.ComboBox
        Me.lblMaxSpanUnit = New System.Windows.Forms.Label
        Me.lblMinSpanUnit = New System.Windows.Forms.Label
        Me.txtMaxSpan = New System.Windows.Forms.TextBox
        Me.Label328 = New System.Windows.Forms.Label
        Me.txtMinSpan = New System.Windows.Forms.TextBox
        Me.Label327 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.lblTempInputSource = New System.Windows.Forms.Label
        Me.gbTalratraPro2 = New System.Windows.Forms.GroupBox
        Me.cbxCorrectionMethod = New System.Windows.Forms.ComboBox
        Me.lblTouchPosition = New System.Windows.Forms.Label
        Me.txtTouchPosition = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtTouchAngle = New System.Windows.Forms.TextBox
        Me.lblVesselWallThickness = New System.Windows.Forms.Label
        Me.txtVesselOuterDiameter = New System.Windows.Forms.TextBox
        Me.lblVesselOuterDiameter = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtVesselWallThickness = New System.Windows.Forms.TextBox
        Me.lblInsulationThickness = New System.Windows.Forms.Label
        Me.txtInsulationThickness = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label95 = New System.Windows.Forms.Label
        Me.cbxType4 = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.cbxType3 = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.cbxType2 = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.cbxType1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbldet4 = New System.Windows.Forms.Label
        Me.lbldet3 = New System.Windows.Forms.Label
        Me.lbldet2 = New System.Windows.Forms.Label
        Me.lbldet1 = New System.Windows.Forms.Label
        Me.rbApp5 = New System.Windows.Forms.RadioButton
        Me.rbApp4 = New System.Windows.Forms.RadioButton
        Me.rbApp3 = New System.Windows.Forms.RadioButton
        Me.rbApp2 = New System.Windows.Forms.RadioButton
        Me.rbApp1 = New System.Windows.Forms.RadioButton
        Me.cbxApplication5 = New System.Windows.Forms.ComboBox
        Me.cbxApplication4 = New System.Windows.Forms.ComboBox
        Me.cbxApplication3 = New System.Windows.Forms.ComboBox
        Me.cbxApplication2 = New System.Windows.Forms.ComboBox
        Me.rbDet5 = New System.Windows.Forms.RadioButton
        Me.rbDet4 = New System.Windows.Forms.RadioButton
        Me.rbDet3 = New System.Windows.Forms.RadioButton
        Me.rbDet2 = New System.Windows.Forms.RadioButton
        Me.cbxApplication1 = New System.Windows.Forms.ComboBox
        Me.rbDet1 = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnSaveAndDownload = New System.Windows.Forms.Button
        Me.btnSaveFile = New System.Windows.Forms.Button
        Me.lblComplete = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnUpload = New System.Windows.Forms.Button
        Me.btnViewFile = New System.Windows.Forms.Button
        Me.btnDownLoad = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.btnOpenFileDownload = New System.Windows.Forms.Button
        Me.rbStandardization = New System.Windows.Forms.RadioButton
        Me.rbGaugeCalibration = New System.Windows.Forms.RadioButton
        Me.rbTempCompensation = New System.Windows.Forms.RadioButton
        Me.rbDensitySetup = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.gbLD = New System.Windows.Forms.GroupBox
        Me.cbxisotope = New System.Windows.Forms.ComboBox
        Me.lblSourceHead = New System.Windows.Forms.Label
        Me.lblMaterialType = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbxMaterialType = New System.Windows.Forms.ComboBox
        Me.cbxSourceHead = New System.Windows.Forms.ComboBox
        Me.gbTalratraPro3 = New System.Windows.Forms.GroupBox
        Me.cbxDetectorLengthUnit = New System.Windows.Forms.ComboBox
        Me.cbxDensityUnitNP = New System.Windows.Forms.ComboBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtSampleTime = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.cbxBinSize = New System.Windows.Forms.ComboBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.cbxSourceType = New System.Windows.Forms.ComboBox
        Me.cbxNumberofDetector = New System.Windows.Forms.ComboBox
        Me.cbxDetectorLength = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.panD1 = New System.Windows.Forms.Panel
        Me.lblCarrierGravity = New System.Windows.Forms.Label
        Me.txtSolidGravity = New System.Windows.Forms.TextBox
        Me.lblSolidMAC = New System.Windows.Forms.Label
        Me.txtCarrierGravity = New System.Windows.Forms.TextBox
        Me.lblCarrierMAC = New System.Windows.Forms.Label
        Me.lblSolidGravity = New System.Windows.Forms.Label
        Me.txtCarrierMAC = New System.Windows.Forms.TextBox
        Me.txtSolidMAC = New System.Windows.Forms.TextBox
        Me.gbLevel = New System.Windows.Forms.GroupBox
        Me.panDetAll = New System.Windows.Forms.Panel
        Me.cbxDetectorLengthUnit3 = New System.Windows.Forms.ComboBox
        Me.Label318 = New System.Windows.Forms.Label
        Me.txtDetectorLength2 = New System.Windows.Forms.TextBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.Label333 = New System.Windows.Forms.Label
        Me.txtDetectorLength3 = New System.Windows.Forms.TextBox
        Me.Label331 = New System.Windows.Forms.Label
        Me.cbxDetectorLengthUnit2 = New System.Windows.Forms.ComboBox
        Me.panDetOne = New System.Windows.Forms.Panel
        Me.lblDetLengthUnit = New System.Windows.Forms.Label
        Me.txtDetectorLength1 = New System.Windows.Forms.TextBox
        Me.lblDetLength = New System.Windows.Forms.Label
        Me.cbxDetectorLengthUnit1 = New System.Windows.Forms.ComboBox
        Me.cbxCascadeLevel = New System.Windows.Forms.ComboBox
        Me.lblCascade = New System.Windows.Forms.Label
        Me.panTalratraProD1 = New System.Windows.Forms.Panel
        Me.gbBruteForce = New System.Windows.Forms.GroupBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.cbxBFSCALMode = New System.Windows.Forms.ComboBox
        Me.cbxBFPartMode = New System.Windows.Forms.ComboBox
        Me.txtNumberBFP = New System.Windows.Forms.TextBox
        Me.txtBFMAXSCalLen = New System.Windows.Forms.TextBox
        Me.txtBFMaxDenError = New System.Windows.Forms.TextBox
        Me.lblStartPosition = New System.Windows.Forms.Label
        Me.txtStartPosition = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.txtBinNumberNP = New System.Windows.Forms.TextBox
        Me.lblBinSize = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtBinSize = New System.Windows.Forms.TextBox
        Me.cbxReconstructionMethod = New System.Windows.Forms.ComboBox
        Me.lblDetectorLength = New System.Windows.Forms.Label
        Me.txtDetectorLength = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.cbxOriention = New System.Windows.Forms.ComboBox
        Me.lblSourceElevation = New System.Windows.Forms.Label
        Me.txtSourceElevation = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.gbPolyData = New System.Windows.Forms.GroupBox
        Me.cbxProjectPolyOrder = New System.Windows.Forms.ComboBox
        Me.txtDetectorCoeffa9 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa8 = New System.Windows.Forms.TextBox
        Me.txtProjectPolyOrder = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa4 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa0 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa2 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa6 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa3 = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa7 = New System.Windows.Forms.TextBox
        Me.txtDetectorCoeffa1 = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtDetectorCoeffa5 = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.gbTalratraPro4 = New System.Windows.Forms.GroupBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtResistanceRatio0 = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtAMPSumThreshold0 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtAMPHighThreshold0 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtAMPLowThreshold0 = New System.Windows.Forms.TextBox
        Me.panL2 = New System.Windows.Forms.Panel
        Me.cbxVaporComp = New System.Windows.Forms.ComboBox
        Me.Label329 = New System.Windows.Forms.Label
        Me.panD2 = New System.Windows.Forms.Panel
        Me.lblSolPolyA = New System.Windows.Forms.Label
        Me.txtSolPolyB = New System.Windows.Forms.TextBox
        Me.txtSolPolyD = New System.Windows.Forms.TextBox
        Me.lblSolPolyD = New System.Windows.Forms.Label
        Me.lblSolPolyB = New System.Windows.Forms.Label
        Me.lblSolPolyC = New System.Windows.Forms.Label
        Me.txtSolPolyA = New System.Windows.Forms.TextBox
        Me.txtSolPolyC = New System.Windows.Forms.TextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.panOilfield = New System.Windows.Forms.Panel
        Me.cbxOilfieldUnit = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.panLevel = New System.Windows.Forms.Panel
        Me.cbxLevelType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.panDensity = New System.Windows.Forms.Panel
        Me.cbxDensityType = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.lblTemp20mA = New System.Windows.Forms.Label
        Me.txtTemp20mA = New System.Windows.Forms.TextBox
        Me.lblTemp4mA = New System.Windows.Forms.Label
        Me.txtTemp4mA = New System.Windows.Forms.TextBox
        Me.cbxTemperatureUnit = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblTempHoldTC = New System.Windows.Forms.Label
        Me.cbxTempInputSourceTC = New System.Windows.Forms.ComboBox
        Me.txtTempHoldTC = New System.Windows.Forms.TextBox
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.cbxUseTempComp = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtTempCoFactor = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboPolyeq2 = New System.Windows.Forms.ComboBox
        Me.cboPolyeq1 = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtReferenceTemp = New System.Windows.Forms.TextBox
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.txtCoefBeq2 = New System.Windows.Forms.TextBox
        Me.txtCoefCeq2 = New System.Windows.Forms.TextBox
        Me.txtCoefAeq2 = New System.Windows.Forms.TextBox
        Me.lblCoefCeq2 = New System.Windows.Forms.Label
        Me.lblCoefBeq2 = New System.Windows.Forms.Label
        Me.lblCoefAeq2 = New System.Windows.Forms.Label
        Me.txtCoefBeq1 = New System.Windows.Forms.TextBox
        Me.lblCoefDeq1 = New System.Windows.Forms.Label
        Me.lblCoefCeq1 = New System.Windows.Forms.Label
        Me.txtCoefCeq1 = New System.Windows.Forms.TextBox
        Me.txtCoefAeq1 = New System.Windows.Forms.TextBox
        Me.lblCoefBeq1 = New System.Windows.Forms.Label
        Me.lblCoefAeq1 = New System.Windows.Forms.Label
        Me.txtCoefDeq1 = New System.Windows.Forms.TextBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.cbxCALMethod = New System.Windows.Forms.ComboBox
        Me.lblCALMethod = New System.Windows.Forms.Label
        Me.lblSampleTime = New System.Windows.Forms.Label
        Me.txtCycleTimeCAL = New System.Windows.Forms.TextBox
        Me.txtDensityCAL = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.lblCALValue = New System.Windows.Forms.Label
        Me.lblWizCALDenUnit = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtTimeLeftCAL = New System.Windows.Forms.TextBox
        Me.btnFreshCal = New System.Windows.Forms.Button
        Me.lblSampleTimeNP = New System.Windows.Forms.Label
        Me.btnStartCAL = New System.Windows.Forms.Button
        Me.txtCycleTimeCALNP = New System.Windows.Forms.TextBox
        Me.btnAbortCAL = New System.Windows.Forms.Button
        Me.chkAutoCAL = New System.Windows.Forms.CheckBox
        Me.cbxCALPoint = New System.Windows.Forms.ComboBox
        Me.txtCALDensity = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.lblAutoAbortCAL = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblCALDT = New System.Windows.Forms.Label
        Me.txtLastCALDT = New System.Windows.Forms.TextBox
        Me.lblCALRef = New System.Windows.Forms.Label
        Me.txtCALSTDRatioLatest = New System.Windows.Forms.TextBox
        Me.btnAcceptCAL = New System.Windows.Forms.Button
        Me.btnRejectCAL = New System.Windows.Forms.Button
        Me.txtTemperatureCAL = New System.Windows.Forms.TextBox
        Me.lblAVGCount = New System.Windows.Forms.Label
        Me.txtDetAVGCountCAL = New System.Windows.Forms.TextBox
        Me.lblCALTemp = New System.Windows.Forms.Label
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.panPoly = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtDensitySlope = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.lblTab19CAL1Unit = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtCountP1 = New System.Windows.Forms.TextBox
        Me.txtCALDensityP1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCALSTDRatioP1 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblTab19CAL2Unit = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtCALSTDRatioP2 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtCALDensityP2 = New System.Windows.Forms.TextBox
        Me.txtCountP2 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.btnRefreshPOL = New System.Windows.Forms.Button
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.panTalratraPro1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtCALTime1 = New System.Windows.Forms.TextBox
        Me.txtCALDate1 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.btnRefreshDG1 = New System.Windows.Forms.Button
        Me.txtTotalCount1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCALDensity1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.PanBreakTable1 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtCountB5 = New System.Windows.Forms.TextBox
        Me.txtCALB5 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB5 = New System.Windows.Forms.TextBox
        Me.txtCountB4 = New System.Windows.Forms.TextBox
        Me.txtCALB4 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB4 = New System.Windows.Forms.TextBox
        Me.txtCountB3 = New System.Windows.Forms.TextBox
        Me.txtCALB3 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB3 = New System.Windows.Forms.TextBox
        Me.txtCountB2 = New System.Windows.Forms.TextBox
        Me.txtCALB2 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB2 = New System.Windows.Forms.TextBox
        Me.txtCountB1 = New System.Windows.Forms.TextBox
        Me.txtCALB1 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB1 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btnRefreshB1 = New System.Windows.Forms.Button
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.panTalratraPro2 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtCALTime2 = New System.Windows.Forms.TextBox
        Me.txtCALDate2 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.btnRefreshDG2 = New System.Windows.Forms.Button
        Me.txtTotalCount2 = New System.Windows.Forms.TextBox
        Me.txtCALDensity2 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.PanBreakTable2 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtCountB10 = New System.Windows.Forms.TextBox
        Me.txtCALB10 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB10 = New System.Windows.Forms.TextBox
        Me.txtCountB9 = New System.Windows.Forms.TextBox
        Me.txtCALB9 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB9 = New System.Windows.Forms.TextBox
        Me.txtCountB8 = New System.Windows.Forms.TextBox
        Me.txtCALB8 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB8 = New System.Windows.Forms.TextBox
        Me.txtCountB7 = New System.Windows.Forms.TextBox
        Me.txtCALB7 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB7 = New System.Windows.Forms.TextBox
        Me.txtCountB6 = New System.Windows.Forms.TextBox
        Me.txtCALB6 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB6 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.btnRefreshB2 = New System.Windows.Forms.Button
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.lblDensityUnit = New System.Windows.Forms.Label
        Me.lblLevelUnit = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDensitySTD = New System.Windows.Forms.TextBox
        Me.txtCycleTimeSTD = New System.Windows.Forms.TextBox
        Me.cboSTDType = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblSTDValue = New System.Windows.Forms.Label
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.lblAutoAbortSTD = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtLastSTDCount = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtLastSTDDT = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAccept = New System.Windows.Forms.Button
        Me.btnReject = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDetAVGCount = New System.Windows.Forms.TextBox
        Me.chkAutoSTD = New System.Windows.Forms.CheckBox
        Me.btnAbortSTD = New System.Windows.Forms.Button
        Me.btnStartSTD = New System.Windows.Forms.Button
        Me.btnRefreshSTD = New System.Windows.Forms.Button
        Me.txtTimeLeftSTD = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.gbM1 = New System.Windows.Forms.GroupBox
        Me.lblElevationBasedType1 = New System.Windows.Forms.Label
        Me.txtDBCPElevation1 = New System.Windows.Forms.TextBox
        Me.cbxElevationBasedType1 = New System.Windows.Forms.ComboBox
        Me.cbxMeasurementType1 = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblEBCPDensity1 = New System.Windows.Forms.Label
        Me.txtDecimalPlace1 = New System.Windows.Forms.NumericUpDown
        Me.txtEBCPDensity1 = New System.Windows.Forms.TextBox
        Me.lblDBCPElevation1 = New System.Windows.Forms.Label
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblElevationBasedType2 = New System.Windows.Forms.Label
        Me.txtDBCPElevation2 = New System.Windows.Forms.TextBox
        Me.cbxElevationBasedType2 = New System.Windows.Forms.ComboBox
        Me.cbxMeasurementType2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.lblEBCPDensity2 = New System.Windows.Forms.Label
        Me.txtDecimalPlace2 = New System.Windows.Forms.NumericUpDown
        Me.txtEBCPDensity2 = New System.Windows.Forms.TextBox
        Me.lblDBCPElevation2 = New System.Windows.Forms.Label
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblElevationBasedType3 = New System.Windows.Forms.Label
        Me.txtDBCPElevation3 = New System.Windows.Forms.TextBox
        Me.cbxElevationBasedType3 = New System.Windows.Forms.ComboBox
        Me.cbxMeasurementType3 = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblEBCPDensity3 = New System.Windows.Forms.Label
        Me.txtDecimalPlace3 = New System.Windows.Forms.NumericUpDown
        Me.txtEBCPDensity3 = New System.Windows.Forms.TextBox
        Me.lblDBCPElevation3 = New System.Windows.Forms.Label
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblElevationBasedType4 = New System.Windows.Forms.Label
        Me.txtDBCPElevation4 = New System.Windows.Forms.TextBox
        Me.cbxElevationBasedType4 = New System.Windows.Forms.ComboBox
        Me.cbxMeasurementType4 = New System.Windows.Forms.ComboBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.lblEBCPDensity4 = New System.Windows.Forms.Label
        Me.txtDecimalPlace4 = New System.Windows.Forms.NumericUpDown
        Me.txtEBCPDensity4 = New System.Windows.Forms.TextBox
        Me.lblDBCPElevation4 = New System.Windows.Forms.Label
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.lblUnit2A1 = New System.Windows.Forms.Label
        Me.lblUnit1A1 = New System.Windows.Forms.Label
        Me.txtMaxRagLayerDensityNP = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtMinRagLayerDensityNP = New System.Windows.Forms.TextBox
        Me.cbxApplication10 = New System.Windows.Forms.ComboBox
        Me.cbxApplication9 = New System.Windows.Forms.ComboBox
        Me.cbxApplication8 = New System.Windows.Forms.ComboBox
        Me.cbxApplication7 = New System.Windows.Forms.ComboBox
        Me.cbxApplication6 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.rbDet10 = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.rbDet9 = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.rbDet8 = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.rbDet7 = New System.Windows.Forms.RadioButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.rbDet6 = New System.Windows.Forms.RadioButton
        Me.txtBetaValue = New System.Windows.Forms.TextBox
        Me.txtLinerThickness = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtCorrectionFactor = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.cbxMea1OutputSelection = New System.Windows.Forms.ComboBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.lblDensityUnit1 = New System.Windows.Forms.Label
        Me.lblDensityUnit2 = New System.Windows.Forms.Label
        Me.txtM1Read4 = New System.Windows.Forms.TextBox
        Me.txtM1Read20 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtMaxRagLayerDensity = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtMinRagLayerDensity = New System.Windows.Forms.TextBox
        Me.txtBinNumberD = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.cbxTempInputSource = New System.Windows.Forms.ComboBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnSkip = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnMain = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.chkOffline = New System.Windows.Forms.CheckBox
        Me.cbxMassTimeUnit = New System.Windows.Forms.ComboBox
        Me.cbxFlowTimeUnit = New System.Windows.Forms.ComboBox
        Me.cbxMassVolumeUnit = New System.Windows.Forms.ComboBox
        Me.cbxFlowVolumeUnit = New System.Windows.Forms.ComboBox
        Me.txtDetectorLength4 = New System.Windows.Forms.TextBox
        Me.cbxDetectorLengthUnit4 = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtBinNumber = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcWizard.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.panD3.SuspendLayout()
        Me.panL1.SuspendLayout()
        Me.gbTalratraPro2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gbLD.SuspendLayout()
        Me.gbTalratraPro3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.panD1.SuspendLayout()
        Me.gbLevel.SuspendLayout()
        Me.panDetAll.SuspendLayout()
        Me.panDetOne.SuspendLayout()
        Me.panTalratraProD1.SuspendLayout()
        Me.gbBruteForce.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.gbPolyData.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.gbTalratraPro4.SuspendLayout()
        Me.panL2.SuspendLayout()
        Me.panD2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.panOilfield.SuspendLayout()
        Me.panLevel.SuspendLayout()
        Me.panDensity.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.panPoly.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.panTalratraPro1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBreakTable1.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.panTalratraPro2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBreakTable2.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.gbM1.SuspendLayout()
        CType(Me.txtDecimalPlace1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage32.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtDecimalPlace2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage33.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtDecimalPlace3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage34.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtDecimalPlace4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage35.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblWizardInfo)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(656, 86)
        Me.Panel1.TabIndex = 0
        'lblWizardInfo
        Me.lblWizardInfo.AutoSize = True
        Me.lblWizardInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWizardInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblWizardInfo.Location = New System.Drawing.Point(3, 18)
        Me.lblWizardInfo.Name = "lblWizardInfo"
        Me.lblWizardInfo.Size = New System.Drawing.Size(493, 44)
        Me.lblWizardInfo.TabIndex = 1
        Me.lblWizardInfo.Text = "MS2011 Easy Setup Wizard"
        'PictureBox1
        Me.PictureBox1.Image = CType(Global.ZENBEZO.My.Resources.Resources.wizard, System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(552, 6)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(83, 78)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        'PictureBox2
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Location = New System.Drawing.Point(573, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(83, 86)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        'tcWizard
        Me.tcWizard.Controls.Add(Me.TabPage1)
        Me.tcWizard.Controls.Add(Me.TabPage2)
        Me.tcWizard.Controls.Add(Me.TabPage3)
        Me.tcWizard.Controls.Add(Me.TabPage4)
        Me.tcWizard.Controls.Add(Me.TabPage5)
        Me.tcWizard.Controls.Add(Me.TabPage6)
        Me.tcWizard.Controls.Add(Me.TabPage7)
        Me.tcWizard.Controls.Add(Me.TabPage8)
        Me.tcWizard.Controls.Add(Me.TabPage9)
        Me.tcWizard.Controls.Add(Me.TabPage10)
        Me.tcWizard.Controls.Add(Me.TabPage11)
        Me.tcWizard.Controls.Add(Me.TabPage12)
        Me.tcWizard.Controls.Add(Me.TabPage13)
        Me.tcWizard.Controls.Add(Me.TabPage14)
        Me.tcWizard.Controls.Add(Me.TabPage15)
        Me.tcWizard.Controls.Add(Me.TabPage16)
        Me.tcWizard.Controls.Add(Me.TabPage17)
        Me.tcWizard.Controls.Add(Me.TabPage18)
        Me.tcWizard.Controls.Add(Me.TabPage19)
        Me.tcWizard.Controls.Add(Me.TabPage20)
        Me.tcWizard.Controls.Add(Me.TabPage21)
        Me.tcWizard.Controls.Add(Me.TabPage22)
        Me.tcWizard.Controls.Add(Me.TabPage23)
        Me.tcWizard.Controls.Add(Me.TabPage24)
        Me.tcWizard.Controls.Add(Me.TabPage25)
        Me.tcWizard.Controls.Add(Me.TabPage26)
        Me.tcWizard.Controls.Add(Me.TabPage27)
        Me.tcWizard.Controls.Add(Me.TabPage28)
        Me.tcWizard.Controls.Add(Me.TabPage29)
        Me.tcWizard.Controls.Add(Me.TabPage30)
        Me.tcWizard.Controls.Add(Me.TabPage31)
        Me.tcWizard.Controls.Add(Me.TabPage32)
        Me.tcWizard.Controls.Add(Me.TabPage33)
        Me.tcWizard.Controls.Add(Me.TabPage34)
        Me.tcWizard.Controls.Add(Me.TabPage35)
        Me.tcWizard.Location = New System.Drawing.Point(0, 94)
        Me.tcWizard.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tcWizard.Name = "tcWizard"
        Me.tcWizard.SelectedIndex = 0
        Me.tcWizard.Size = New System.Drawing.Size(644, 234)
        Me.tcWizard.TabIndex = 0
        Me.tcWizard.TabStop = False
        'TabPage6
        Me.TabPage6.Controls.Add(Me.panD3)
        Me.TabPage6.Controls.Add(Me.panL1)
        Me.TabPage6.Controls.Add(Me.lblTempInputSource)
        Me.TabPage6.Controls.Add(Me.gbTalratraPro2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(631, 205)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        'panD3
        Me.panD3.Controls.Add(Me.Label1)
        Me.panD3.Controls.Add(Me.cbxDensityUnit)
        Me.panD3.Controls.Add(Me.lblStructureUnit)
        Me.panD3.Controls.Add(Me.lblDensutyUnit)
        Me.panD3.Controls.Add(Me.cbxPrimary)
        Me.panD3.Controls.Add(Me.txtPipeID)
        Me.panD3.Controls.Add(Me.cbxStructureUnit)
        Me.panD3.Controls.Add(Me.lblPipeID)
        Me.panD3.Controls.Add(Me.lblSolType)
        Me.panD3.Controls.Add(Me.cbxSolType)
        Me.panD3.Location = New System.Drawing.Point(7, 11)
        Me.panD3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panD3.Name = "panD3"
        Me.panD3.Size = New System.Drawing.Size(366, 179)
        Me.panD3.TabIndex = 85
        'Label1
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 28)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Primary measurement"
        'cbxDensityUnit
        Me.cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit.ItemHeight = 16
        Me.cbxDensityUnit.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv", "Degree Twaddle"})
        Me.cbxDensityUnit.Location = New System.Drawing.Point(192, 146)
        Me.cbxDensityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit.Name = "cbxDensityUnit"
        Me.cbxDensityUnit.Size = New System.Drawing.Size(154, 24)
        Me.cbxDensityUnit.TabIndex = 1
        Me.cbxDensityUnit.Text = "g/cc"
        'lblStructureUnit
        Me.lblStructureUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStructureUnit.Location = New System.Drawing.Point(11, 38)
        Me.lblStructureUnit.Name = "lblStructureUnit"
        Me.lblStructureUnit.Size = New System.Drawing.Size(153, 27)
        Me.lblStructureUnit.TabIndex = 76
        Me.lblStructureUnit.Text = "Pipe Unit"
        'lblDensutyUnit
        Me.lblDensutyUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDensutyUnit.Location = New System.Drawing.Point(12, 146)
        Me.lblDensutyUnit.Name = "lblDensutyUnit"
        Me.lblDensutyUnit.Size = New System.Drawing.Size(114, 27)
        Me.lblDensutyUnit.TabIndex = 84
        Me.lblDensutyUnit.Text = "Density Unit"
        'cbxPrimary
        Me.cbxPrimary.ItemHeight = 16
        Me.cbxPrimary.Location = New System.Drawing.Point(192, 10)
        Me.cbxPrimary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPrimary.Name = "cbxPrimary"
        Me.cbxPrimary.Size = New System.Drawing.Size(154, 24)
        Me.cbxPrimary.TabIndex = 0
        Me.cbxPrimary.Text = "Density"
        'txtPipeID
        Me.txtPipeID.Location = New System.Drawing.Point(192, 73)
        Me.txtPipeID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPipeID.Name = "txtPipeID"
        Me.txtPipeID.Size = New System.Drawing.Size(154, 22)
        Me.txtPipeID.TabIndex = 3
        Me.txtPipeID.Text = "0.0"
        Me.txtPipeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbxStructureUnit
        Me.cbxStructureUnit.ItemHeight = 16
        Me.cbxStructureUnit.Items.AddRange(New Object() {"cm", "mm", "in", "ft", "yd", "m"})
        Me.cbxStructureUnit.Location = New System.Drawing.Point(192, 44)
        Me.cbxStructureUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxStructureUnit.Name = "cbxStructureUnit"
        Me.cbxStructureUnit.Size = New System.Drawing.Size(154, 24)
        Me.cbxStructureUnit.TabIndex = 2
        Me.cbxStructureUnit.Text = "in"
        'lblPipeID
        Me.lblPipeID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPipeID.Location = New System.Drawing.Point(11, 70)
        Me.lblPipeID.Name = "lblPipeID"
        Me.lblPipeID.Size = New System.Drawing.Size(153, 27)
        Me.lblPipeID.TabIndex = 82
        Me.lblPipeID.Text = "Pipe Inside Diameter"
        'lblSolType
        Me.lblSolType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolType.Location = New System.Drawing.Point(11, 108)
        Me.lblSolType.Name = "lblSolType"
        Me.lblSolType.Size = New System.Drawing.Size(153, 27)
        Me.lblSolType.TabIndex = 80
        Me.lblSolType.Text = "Solution Type"
        'cbxSolType
        Me.cbxSolType.ItemHeight = 16
        Me.cbxSolType.Items.AddRange(New Object() {"Suc 0-100%", "D-Fruc 0-60%", "D-Gluc 0-10%", "NaCl 0-50%", "NaOH 0-50%", "KCl 0-24%", "KOH 0-52%", "HCl 0-40%", "H3PO3 0-40%", "A-Lac 0-18%", "H-Lac 0-18%", "User defined"})
        Me.cbxSolType.Location = New System.Drawing.Point(192, 110)
        Me.cbxSolType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSolType.Name = "cbxSolType"
        Me.cbxSolType.Size = New System.Drawing.Size(154, 24)
        Me.cbxSolType.TabIndex = 4
        Me.cbxSolType.Text = "NaCl 0-50%"
        'panL1
        Me.panL1.Controls.Add(Me.cbxLevelUnit)
        Me.panL1.Controls.Add(Me.lblMaxSpanUnit)
        Me.panL1.Controls.Add(Me.lblMinSpanUnit)
        Me.panL1.Controls.Add(Me.txtMaxSpan)
        Me.panL1.Controls.Add(Me.Label328)
        Me.panL1.Controls.Add(Me.txtMinSpan)
        Me.panL1.Controls.Add(Me.Label327)
        Me.panL1.Controls.Add(Me.Label326)
        Me.panL1.Location = New System.Drawing.Point(21, 6)
        Me.panL1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panL1.Name = "panL1"
        Me.panL1.Size = New System.Drawing.Size(434, 173)
        Me.panL1.TabIndex = 86
        'cbxLevelUnit
        Me.cbxLevelUnit.FormattingEnabled = True
        Me.cbxLevelUnit.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit.Location = New System.Drawing.Point(252, 36)
        Me.cbxLevelUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit.Name = "cbxLevelUnit"
        Me.cbxLevelUnit.Size = New System.Drawing.Size(105, 24)
        Me.cbxLevelUnit.TabIndex = 58
        Me.cbxLevelUnit.Text = "%"
        'lblMaxSpanUnit
        Me.lblMaxSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaxSpanUnit.Location = New System.Drawing.Point(360, 66)
        Me.lblMaxSpanUnit.Name = "lblMaxSpanUnit"
        Me.lblMaxSpanUnit.Size = New System.Drawing.Size(58, 18)
        Me.lblMaxSpanUnit.TabIndex = 57
        Me.lblMaxSpanUnit.Text = "%"
        'lblMinSpanUnit
        Me.lblMinSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMinSpanUnit.Location = New System.Drawing.Point(362, 98)
        Me.lblMinSpanUnit.Name = "lblMinSpanUnit"
        Me.lblMinSpanUnit.Size = New System.Drawing.Size(60, 21)
        Me.lblMinSpanUnit.TabIndex = 56
        Me.lblMinSpanUnit.Text = "%"
        'txtMaxSpan
        Me.txtMaxSpan.Location = New System.Drawing.Point(252, 95)
        Me.txtMaxSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan.Name = "txtMaxSpan"
        Me.txtMaxSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMaxSpan.TabIndex = 54
        Me.txtMaxSpan.Text = "0"
        Me.txtMaxSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label328
        Me.Label328.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label328.Location = New System.Drawing.Point(22, 95)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(176, 28)
        Me.Label328.TabIndex = 55
        Me.Label328.Text = "Maximum Span"
        'txtMinSpan
        Me.txtMinSpan.Location = New System.Drawing.Point(252, 66)
        Me.txtMinSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan.Name = "txtMinSpan"
        Me.txtMinSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMinSpan.TabIndex = 52
        Me.txtMinSpan.Text = "0"
        Me.txtMinSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label327
        Me.Label327.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label327.Location = New System.Drawing.Point(22, 64)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(176, 28)
        Me.Label327.TabIndex = 53
        Me.Label327.Text = "Minimum Span"
        'Label326
        Me.Label326.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label326.Location = New System.Drawing.Point(22, 35)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(176, 28)
        Me.Label326.TabIndex = 51
        Me.Label326.Text = "Level Unit"
        'lblTempInputSource
        Me.lblTempInputSource.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTempInputSource.Location = New System.Drawing.Point(372, 168)
        Me.lblTempInputSource.Name = "lblTempInputSource"
        Me.lblTempInputSource.Size = New System.Drawing.Size(153, 27)
        Me.lblTempInputSource.TabIndex = 79
        Me.lblTempInputSource.Text = "Temp. Input Source"
        Me.lblTempInputSource.Visible = False
        'gbTalratraPro2
        Me.gbTalratraPro2.BackColor = System.Drawing.Color.Transparent
        Me.gbTalratraPro2.Controls.Add(Me.cbxCorrectionMethod)
        Me.gbTalratraPro2.Controls.Add(Me.lblTouchPosition)
        Me.gbTalratraPro2.Controls.Add(Me.txtTouchPosition)
        Me.gbTalratraPro2.Controls.Add(Me.Label82)
        Me.gbTalratraPro2.Controls.Add(Me.txtTouchAngle)
        Me.gbTalratraPro2.Controls.Add(Me.lblVesselWallThickness)
        Me.gbTalratraPro2.Controls.Add(Me.txtVesselOuterDiameter)
        Me.gbTalratraPro2.Controls.Add(Me.lblVesselOuterDiameter)
        Me.gbTalratraPro2.Controls.Add(Me.Label67)
        Me.gbTalratraPro2.Controls.Add(Me.txtVesselWallThickness)
        Me.gbTalratraPro2.Controls.Add(Me.lblInsulationThickness)
        Me.gbTalratraPro2.Controls.Add(Me.txtInsulationThickness)
        Me.gbTalratraPro2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbTalratraPro2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbTalratraPro2.Location = New System.Drawing.Point(43, 6)
        Me.gbTalratraPro2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro2.Name = "gbTalratraPro2"
        Me.gbTalratraPro2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro2.Size = New System.Drawing.Size(526, 192)
        Me.gbTalratraPro2.TabIndex = 537
        Me.gbTalratraPro2.TabStop = False
        Me.gbTalratraPro2.Visible = False
        'cbxCorrectionMethod
        Me.cbxCorrectionMethod.ItemHeight = 16
        Me.cbxCorrectionMethod.Items.AddRange(New Object() {"Not Used", "Polynomial", "Table"})
        Me.cbxCorrectionMethod.Location = New System.Drawing.Point(299, 162)
        Me.cbxCorrectionMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCorrectionMethod.Name = "cbxCorrectionMethod"
        Me.cbxCorrectionMethod.Size = New System.Drawing.Size(200, 24)
        Me.cbxCorrectionMethod.TabIndex = 6
        Me.cbxCorrectionMethod.Text = "Not Used"
        'lblTouchPosition
        Me.lblTouchPosition.AutoSize = True
        Me.lblTouchPosition.Location = New System.Drawing.Point(14, 112)
        Me.lblTouchPosition.Name = "lblTouchPosition"
        Me.lblTouchPosition.Size = New System.Drawing.Size(160, 17)
        Me.lblTouchPosition.TabIndex = 532
        Me.lblTouchPosition.Text = "Detector Touch Position"
        'txtTouchPosition
        Me.txtTouchPosition.Location = New System.Drawing.Point(299, 112)
        Me.txtTouchPosition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTouchPosition.Name = "txtTouchPosition"
        Me.txtTouchPosition.Size = New System.Drawing.Size(200, 22)
        Me.txtTouchPosition.TabIndex = 4
        Me.txtTouchPosition.Text = "2"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(14, 137)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(184, 17)
        Me.Label82.TabIndex = 531
        Me.Label82.Text = "Detector Touch Angle (deg)"
        'txtTouchAngle
        Me.txtTouchAngle.Location = New System.Drawing.Point(299, 137)
        Me.txtTouchAngle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTouchAngle.Name = "txtTouchAngle"
        Me.txtTouchAngle.Size = New System.Drawing.Size(200, 22)
        Me.txtTouchAngle.TabIndex = 5
        Me.txtTouchAngle.Text = "0"
        'lblVesselWallThickness
        Me.lblVesselWallThickness.AutoSize = True
        Me.lblVesselWallThickness.Location = New System.Drawing.Point(14, 62)
        Me.lblVesselWallThickness.Name = "lblVesselWallThickness"
        Me.lblVesselWallThickness.Size = New System.Drawing.Size(149, 17)
        Me.lblVesselWallThickness.TabIndex = 522
        Me.lblVesselWallThickness.Text = "Vessel Wall Thickness"
        'txtVesselOuterDiameter
        Me.txtVesselOuterDiameter.Location = New System.Drawing.Point(299, 38)
        Me.txtVesselOuterDiameter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtVesselOuterDiameter.Name = "txtVesselOuterDiameter"
        Me.txtVesselOuterDiameter.Size = New System.Drawing.Size(200, 22)
        Me.txtVesselOuterDiameter.TabIndex = 1
        Me.txtVesselOuterDiameter.Text = "22"
        'lblVesselOuterDiameter
        Me.lblVesselOuterDiameter.AutoSize = True
        Me.lblVesselOuterDiameter.Location = New System.Drawing.Point(14, 38)
        Me.lblVesselOuterDiameter.Name = "lblVesselOuterDiameter"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
