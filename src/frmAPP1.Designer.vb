Partial Class frmAPP1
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpSetup = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabDensitySetup = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnSubmitMaterialType = New System.Windows.Forms.Button
        Me.lblMaterialType = New System.Windows.Forms.Label
        Me.cbxMaterialType = New System.Windows.Forms.ComboBox
        Me.lblSolType = New System.Windows.Forms.Label
        Me.cbxSolType = New System.Windows.Forms.ComboBox
        Me.cbxDensityUnit = New System.Windows.Forms.ComboBox
        Me.cbxisotope = New System.Windows.Forms.ComboBox
        Me.lblSolidMAC = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCarrierMAC = New System.Windows.Forms.Label
        Me.txtCarrierMAC = New System.Windows.Forms.TextBox
        Me.txtSolidMAC = New System.Windows.Forms.TextBox
        Me.lblDensityUnit2 = New System.Windows.Forms.Label
        Me.lblDensityUnit = New System.Windows.Forms.Label
        Me.btnRefreshD = New System.Windows.Forms.Button
        Me.lblPipeIDUnit = New System.Windows.Forms.Label
        Me.txtSolPolyB = New System.Windows.Forms.TextBox
        Me.btnSubmitD = New System.Windows.Forms.Button
        Me.txtPipeID = New System.Windows.Forms.TextBox
        Me.lblCarrierGravity = New System.Windows.Forms.Label
        Me.lblPipeID = New System.Windows.Forms.Label
        Me.txtSolidGravity = New System.Windows.Forms.TextBox
        Me.txtCarrierGravity = New System.Windows.Forms.TextBox
        Me.lblSolidGravity = New System.Windows.Forms.Label
        Me.lblSolPolyD = New System.Windows.Forms.Label
        Me.lblSolPolyC = New System.Windows.Forms.Label
        Me.txtSolPolyC = New System.Windows.Forms.TextBox
        Me.txtSolPolyA = New System.Windows.Forms.TextBox
        Me.cbxStructureUnit = New System.Windows.Forms.ComboBox
        Me.cbxPrimary = New System.Windows.Forms.ComboBox
        Me.lblStructureUnit = New System.Windows.Forms.Label
        Me.lblPrimary = New System.Windows.Forms.Label
        Me.lblSolPolyB = New System.Windows.Forms.Label
        Me.lblSolPolyA = New System.Windows.Forms.Label
        Me.cbxSourceHead = New System.Windows.Forms.ComboBox
        Me.lblSourceHead = New System.Windows.Forms.Label
        Me.txtSolPolyD = New System.Windows.Forms.TextBox
        Me.TabInputConfig = New System.Windows.Forms.TabPage
        Me.Label274 = New System.Windows.Forms.Label
        Me.txtBulkDensityValue = New System.Windows.Forms.TextBox
        Me.cbxBulkSolidsFlowUnit = New System.Windows.Forms.ComboBox
        Me.Label273 = New System.Windows.Forms.Label
        Me.btnRefreshDet1 = New System.Windows.Forms.Button
        Me.btnSubmitDet1 = New System.Windows.Forms.Button
        Me.cbxVelocityUnit = New System.Windows.Forms.ComboBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.cbxDensityUnitOther = New System.Windows.Forms.ComboBox
        Me.Label164 = New System.Windows.Forms.Label
        Me.cbxPressUnit = New System.Windows.Forms.ComboBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.cbxTempUnit = New System.Windows.Forms.ComboBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.txtManualDensity = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.cbxMassTimeUnit = New System.Windows.Forms.ComboBox
        Me.cbxFlowTimeUnit = New System.Windows.Forms.ComboBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.cbxMassVolumeUnit = New System.Windows.Forms.ComboBox
        Me.cbxFlowVolumeUnit = New System.Windows.Forms.ComboBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.cbxFlowInput = New System.Windows.Forms.ComboBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.cbxPressureInput = New System.Windows.Forms.ComboBox
        Me.cbxDensityInput = New System.Windows.Forms.ComboBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.cbxTempInput = New System.Windows.Forms.ComboBox
        Me.TabTempComp = New System.Windows.Forms.TabPage
        Me.cbxUseTempComp = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.cbxTemperatureUnit = New System.Windows.Forms.ComboBox
        Me.lblTemp20mA = New System.Windows.Forms.Label
        Me.btnRefreshTemp = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTemp20mA = New System.Windows.Forms.TextBox
        Me.txtCoefBeq2 = New System.Windows.Forms.TextBox
        Me.lblTemp4mA = New System.Windows.Forms.Label
        Me.txtTemp4mA = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtCoefCeq2 = New System.Windows.Forms.TextBox
        Me.txtCoefAeq2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCoefBeq1 = New System.Windows.Forms.TextBox
        Me.btnSubmitTemp = New System.Windows.Forms.Button
        Me.txtTempCoFactor = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCoefCeq1 = New System.Windows.Forms.TextBox
        Me.txtCoefAeq1 = New System.Windows.Forms.TextBox
        Me.cboPolyeq2 = New System.Windows.Forms.ComboBox
        Me.cboPolyeq1 = New System.Windows.Forms.ComboBox
        Me.cbxMaterialTypeTC = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblTempHoldTC = New System.Windows.Forms.Label
        Me.cbxTempInputSourceTC = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtTempHoldTC = New System.Windows.Forms.TextBox
        Me.txtReferenceTemp = New System.Windows.Forms.TextBox
        Me.txtCoefDeq1 = New System.Windows.Forms.TextBox
        Me.TabTimeConstant = New System.Windows.Forms.TabPage
        Me.btnRefreshTime = New System.Windows.Forms.Button
        Me.btnSubmitTime = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TabAdditionMeas = New System.Windows.Forms.TabPage
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.txtDecimalPlace4 = New System.Windows.Forms.NumericUpDown
        Me.txtDecimalPlace3 = New System.Windows.Forms.NumericUpDown
        Me.txtDecimalPlace2 = New System.Windows.Forms.NumericUpDown
        Me.txtDecimalPlace1 = New System.Windows.Forms.NumericUpDown
        Me.Label312 = New System.Windows.Forms.Label
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label310 = New System.Windows.Forms.Label
        Me.Label309 = New System.Windows.Forms.Label
        Me.btnRefreshAddition = New System.Windows.Forms.Button
        Me.btnSubmitAddition = New System.Windows.Forms.Button
        Me.gbLevel = New System.Windows.Forms.GroupBox
        Me.txtMaxSpan4 = New System.Windows.Forms.TextBox
        Me.Label340 = New System.Windows.Forms.Label
        Me.txtMinSpan4 = New System.Windows.Forms.TextBox
        Me.Label341 = New System.Windows.Forms.Label
        Me.txtMaxSpan3 = New System.Windows.Forms.TextBox
        Me.Label338 = New System.Windows.Forms.Label
        Me.txtMinSpan3 = New System.Windows.Forms.TextBox
        Me.Label339 = New System.Windows.Forms.Label
        Me.txtMaxSpan2 = New System.Windows.Forms.TextBox
        Me.Label334 = New System.Windows.Forms.Label
        Me.txtMinSpan2 = New System.Windows.Forms.TextBox
        Me.Label335 = New System.Windows.Forms.Label
        Me.cbxLevelUnit2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxLevelUnit4 = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.cbxLevelUnit3 = New System.Windows.Forms.ComboBox
        Me.gbDensity = New System.Windows.Forms.GroupBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtM4Unit = New System.Windows.Forms.TextBox
        Me.cbxMeasurement2 = New System.Windows.Forms.ComboBox
        Me.txtM3Unit = New System.Windows.Forms.TextBox
        Me.cbxMaterialTypeAddition = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txtM2Unit = New System.Windows.Forms.TextBox
        Me.cbxMeasurement4 = New System.Windows.Forms.ComboBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.cbxMeasurement3 = New System.Windows.Forms.ComboBox
        Me.TabGeneral = New System.Windows.Forms.TabPage
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtTotalRawCount = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtTotalFileredCount = New System.Windows.Forms.TextBox
        Me.btnRefreshGeneral = New System.Windows.Forms.Button
        Me.btnSubmitGeneral = New System.Windows.Forms.Button
        Me.Label313 = New System.Windows.Forms.Label
        Me.txtDetOverRangeLimit = New System.Windows.Forms.TextBox
        Me.Label314 = New System.Windows.Forms.Label
        Me.txtDetUnderRangeLimit = New System.Windows.Forms.TextBox
        Me.txtSourceAssay = New System.Windows.Forms.MaskedTextBox
        Me.Label315 = New System.Windows.Forms.Label
        Me.txtBKGCounts = New System.Windows.Forms.TextBox
        Me.cbxDetHoldMode = New System.Windows.Forms.ComboBox
        Me.Label316 = New System.Windows.Forms.Label
        Me.txtDetHoldValue = New System.Windows.Forms.TextBox
        Me.Label317 = New System.Windows.Forms.Label
        Me.txtSourceActivity = New System.Windows.Forms.TextBox
        Me.Label319 = New System.Windows.Forms.Label
        Me.Label321 = New System.Windows.Forms.Label
        Me.cbxSourceType = New System.Windows.Forms.ComboBox
        Me.txtSourceTag = New System.Windows.Forms.TextBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.txtSourceSerial = New System.Windows.Forms.TextBox
        Me.Label323 = New System.Windows.Forms.Label
        Me.Label324 = New System.Windows.Forms.Label
        Me.Label325 = New System.Windows.Forms.Label
        Me.txtHalfLife = New System.Windows.Forms.TextBox
        Me.TabLevelSetup = New System.Windows.Forms.TabPage
        Me.cbxisotopeL = New System.Windows.Forms.ComboBox
        Me.Label342 = New System.Windows.Forms.Label
        Me.cbxSourceHeadL = New System.Windows.Forms.ComboBox
        Me.Label343 = New System.Windows.Forms.Label
        Me.btnRefreshLevel = New System.Windows.Forms.Button
        Me.btnSubmitLevel = New System.Windows.Forms.Button
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.cbxDetectorLengthUnit3 = New System.Windows.Forms.ComboBox
        Me.Label318 = New System.Windows.Forms.Label
        Me.Label320 = New System.Windows.Forms.Label
        Me.txtDetectorLength3 = New System.Windows.Forms.TextBox
        Me.cbxDetectorLengthUnit2 = New System.Windows.Forms.ComboBox
        Me.Label331 = New System.Windows.Forms.Label
        Me.Label333 = New System.Windows.Forms.Label
        Me.txtDetectorLength2 = New System.Windows.Forms.TextBox
        Me.cbxDetectorLengthUnit1 = New System.Windows.Forms.ComboBox
        Me.Label336 = New System.Windows.Forms.Label
        Me.Label337 = New System.Windows.Forms.Label
        Me.txtDetectorLength1 = New System.Windows.Forms.TextBox
        Me.cbxLevelType = New System.Windows.Forms.ComboBox
        Me.Label330 = New System.Windows.Forms.Label
        Me.cbxVaporComp = New System.Windows.Forms.ComboBox
        Me.lblDetStatus = New System.Windows.Forms.Label
        Me.cbxLevelUnit = New System.Windows.Forms.ComboBox
        Me.Label332 = New System.Windows.Forms.Label
        Me.cbxCascadeLevel = New System.Windows.Forms.ComboBox
        Me.lblMaxSpanUnit = New System.Windows.Forms.Label
        Me.lblMinSpanUnit = New System.Windows.Forms.Label
        Me.Label329 = New System.Windows.Forms.Label
        Me.txtMaxSpan = New System.Windows.Forms.TextBox
        Me.Label328 = New System.Windows.Forms.Label
        Me.txtMinSpan = New System.Windows.Forms.TextBox
        Me.Label327 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.tpStandardization = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.lblSTDValue = New System.Windows.Forms.Label
        Me.txtDensitySTD = New System.Windows.Forms.TextBox
        Me.lblSTDUnit = New System.Windows.Forms.Label
        Me.cboSTDType = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCycleTimeSTD = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.btnReadSTDOnce = New System.Windows.Forms.Button
        Me.lblAutoAbortSTD = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label109 = New System.Windows.Forms.Label
        Me.btnAccept = New System.Windows.Forms.Button
        Me.txtLastSTDCount = New System.Windows.Forms.TextBox
        Me.btnReject = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtLastSTDDT = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDetAVGCount = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtTimeLeftSTD = New System.Windows.Forms.TextBox
        Me.btnAbortSTD = New System.Windows.Forms.Button
        Me.btnStartSTD = New System.Windows.Forms.Button
        Me.chkSTD = New System.Windows.Forms.CheckBox
        Me.tpGaugeCalibrate = New System.Windows.Forms.TabPage
        Me.btnCALDataB = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.cbxCALMethod = New System.Windows.Forms.ComboBox
        Me.lblCALUnit = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCycleTimeCAL = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtCALDensity = New System.Windows.Forms.TextBox
        Me.lblCALvalue = New System.Windows.Forms.Label
        Me.cbxCALPoint = New System.Windows.Forms.ComboBox
        Me.lblAutoAbortCAL = New System.Windows.Forms.Label
        Me.btnAbortCAL = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCALSTDRatioLatest = New System.Windows.Forms.TextBox
        Me.btnAcceptCAL = New System.Windows.Forms.Button
        Me.btnRejectCAL = New System.Windows.Forms.Button
        Me.txtTemperatureCAL = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDetAVGCountCAL = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.btnStartCAL = New System.Windows.Forms.Button
        Me.txtTimeLeftCAL = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.panPoly = New System.Windows.Forms.Panel
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.lblCAL1Unit = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCountP1 = New System.Windows.Forms.TextBox
        Me.txtCALDensityP1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtCALSTDRatioP1 = New System.Windows.Forms.TextBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.txtCALDensityP2 = New System.Windows.Forms.TextBox
        Me.lblCAL2Unit = New System.Windows.Forms.Label
        Me.txtCALSTDRatioP2 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtCountP2 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.btnCalSlopeFactor = New System.Windows.Forms.Button
        Me.txtDensitySlope = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtLastSTDDTCAL = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnSubmitLastSTD = New System.Windows.Forms.Button
        Me.Label307 = New System.Windows.Forms.Label
        Me.txtLastSTDCountCAL = New System.Windows.Forms.TextBox
        Me.Label308 = New System.Windows.Forms.Label
        Me.btnCALDataP = New System.Windows.Forms.Button
        Me.btnRefreshPOL = New System.Windows.Forms.Button
        Me.PanBreakTable1 = New System.Windows.Forms.Panel
        Me.panSpan = New System.Windows.Forms.Panel
        Me.txtMaxSpanB = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtMinSpanB = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.btnRefreshB1 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.lblUnitM1 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.panB10 = New System.Windows.Forms.Panel
        Me.btnDeleteB10 = New System.Windows.Forms.Button
        Me.btnSubmitB10 = New System.Windows.Forms.Button
        Me.txtCountB10 = New System.Windows.Forms.TextBox
        Me.txtCALB10 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB10 = New System.Windows.Forms.TextBox
        Me.panB9 = New System.Windows.Forms.Panel
        Me.btnDeleteB9 = New System.Windows.Forms.Button
        Me.btnSubmitB9 = New System.Windows.Forms.Button
        Me.txtCountB9 = New System.Windows.Forms.TextBox
        Me.txtCALB9 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB9 = New System.Windows.Forms.TextBox
        Me.panB8 = New System.Windows.Forms.Panel
        Me.btnDeleteB8 = New System.Windows.Forms.Button
        Me.btnSubmitB8 = New System.Windows.Forms.Button
        Me.txtCountB8 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB8 = New System.Windows.Forms.TextBox
        Me.txtCALB8 = New System.Windows.Forms.TextBox
        Me.panB7 = New System.Windows.Forms.Panel
        Me.btnDeleteB7 = New System.Windows.Forms.Button
        Me.btnSubmitB7 = New System.Windows.Forms.Button
        Me.txtCountB7 = New System.Windows.Forms.TextBox
        Me.txtCALB7 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB7 = New System.Windows.Forms.TextBox
        Me.panB6 = New System.Windows.Forms.Panel
        Me.btnDeleteB6 = New System.Windows.Forms.Button
        Me.btnSubmitB6 = New System.Windows.Forms.Button
        Me.txtCountB6 = New System.Windows.Forms.TextBox
        Me.txtCALB6 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB6 = New System.Windows.Forms.TextBox
        Me.panB5 = New System.Windows.Forms.Panel
        Me.btnDeleteB5 = New System.Windows.Forms.Button
        Me.btnSubmitB5 = New System.Windows.Forms.Button
        Me.txtCountB5 = New System.Windows.Forms.TextBox
        Me.txtCALB5 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB5 = New System.Windows.Forms.TextBox
        Me.panB4 = New System.Windows.Forms.Panel
        Me.btnDeleteB4 = New System.Windows.Forms.Button
        Me.btnSubmitB4 = New System.Windows.Forms.Button
        Me.txtCountB4 = New System.Windows.Forms.TextBox
        Me.txtCALB4 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB4 = New System.Windows.Forms.TextBox
        Me.panB3 = New System.Windows.Forms.Panel
        Me.btnDeleteB3 = New System.Windows.Forms.Button
        Me.btnSubmitB3 = New System.Windows.Forms.Button
        Me.txtCountB3 = New System.Windows.Forms.TextBox
        Me.txtCALB3 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB3 = New System.Windows.Forms.TextBox
        Me.panB2 = New System.Windows.Forms.Panel
        Me.btnDeleteB2 = New System.Windows.Forms.Button
        Me.btnSubmitB2 = New System.Windows.Forms.Button
        Me.txtCountB2 = New System.Windows.Forms.TextBox
        Me.txtCALB2 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB2 = New System.Windows.Forms.TextBox
        Me.panB1 = New System.Windows.Forms.Panel
        Me.btnDeleteB1 = New System.Windows.Forms.Button
        Me.btnSubmitB1 = New System.Windows.Forms.Button
        Me.txtCountB1 = New System.Windows.Forms.TextBox
        Me.txtCALB1 = New System.Windows.Forms.TextBox
        Me.txtCALSTDRatioB1 = New System.Windows.Forms.TextBox
        Me.tpTotal = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.btnSubmitAllTotal = New System.Windows.Forms.Button
        Me.Label95 = New System.Windows.Forms.Label
        Me.cbxAllTotals = New System.Windows.Forms.ComboBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.txtEU4 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtUnitPPulse4 = New System.Windows.Forms.TextBox
        Me.txtTotalValue4 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtThresholdLimit4 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label344 = New System.Windows.Forms.Label
        Me.cbxTotal4 = New System.Windows.Forms.ComboBox
        Me.cbxTotalOutput4 = New System.Windows.Forms.ComboBox
        Me.Label345 = New System.Windows.Forms.Label
        Me.cbxTotalSource4 = New System.Windows.Forms.ComboBox
        Me.Label346 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtEU3 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtUnitPPulse3 = New System.Windows.Forms.TextBox
        Me.txtTotalValue3 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtThresholdLimit3 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.cbxTotalOutput3 = New System.Windows.Forms.ComboBox
        Me.cbxTotal3 = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.cbxTotalSource3 = New System.Windows.Forms.ComboBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtEU2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtUnitPPulse2 = New System.Windows.Forms.TextBox
        Me.txtTotalValue2 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtThresholdLimit2 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.cbxTotalOutput2 = New System.Windows.Forms.ComboBox
        Me.cbxTotal2 = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.cbxTotalSource2 = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtEU1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtUnitPPulse1 = New System.Windows.Forms.TextBox
        Me.txtTotalValue1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtThresholdLimit1 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.cbxTotalOutput1 = New System.Windows.Forms.ComboBox
        Me.cbxTotal1 = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.cbxTotalSource1 = New System.Windows.Forms.ComboBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.btnRefreshTotal = New System.Windows.Forms.Button
        Me.btnSubmitTotal = New System.Windows.Forms.Button
        Me.tpAction = New System.Windows.Forms.TabPage
        Me.btnSubmitAction = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtMea4Value = New System.Windows.Forms.RichTextBox
        Me.txtSelectionM4 = New System.Windows.Forms.TextBox
        Me.Label268 = New System.Windows.Forms.Label
        Me.lblmea4 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.txtHoldTemp = New System.Windows.Forms.TextBox
        Me.cbxHoldTemp = New System.Windows.Forms.ComboBox
        Me.lblUnit4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtMea3Value = New System.Windows.Forms.RichTextBox
        Me.txtSelectionM3 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.lblmea3 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.lblUnit3 = New System.Windows.Forms.Label
        Me.txtHoldMass = New System.Windows.Forms.TextBox
        Me.cbxHoldMass = New System.Windows.Forms.ComboBox
        Me.btnRefreshData = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtMea2Value = New System.Windows.Forms.RichTextBox
        Me.txtSelectionM2 = New System.Windows.Forms.TextBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.lblmea2 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.lblUnit2 = New System.Windows.Forms.Label
        Me.cbxHoldFlow = New System.Windows.Forms.ComboBox
        Me.txtHoldFlow = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtMea1Value = New System.Windows.Forms.RichTextBox
        Me.txtSelectionM1 = New System.Windows.Forms.TextBox
        Me.Label264 = New System.Windows.Forms.Label
        Me.lblmea1 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.lblUnit1 = New System.Windows.Forms.Label
        Me.cbxHoldDensity = New System.Windows.Forms.ComboBox
        Me.txtHoldDensity = New System.Windows.Forms.TextBox
        Me.tpMeasurementData = New System.Windows.Forms.TabPage
        Me.lblUnit4A = New System.Windows.Forms.Label
        Me.lblUnit3A = New System.Windows.Forms.Label
        Me.lblUnit2A = New System.Windows.Forms.Label
        Me.lblUnit1A = New System.Windows.Forms.Label
        Me.txtMea4ValueA = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtMea1ValueA = New System.Windows.Forms.TextBox
        Me.Label261 = New System.Windows.Forms.Label
        Me.txtMea3ValueA = New System.Windows.Forms.TextBox
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label269 = New System.Windows.Forms.Label
        Me.txtMea2ValueA = New System.Windows.Forms.TextBox
        Me.lblHVControl = New System.Windows.Forms.Label
        Me.chkAutoT = New System.Windows.Forms.CheckBox
        Me.btnRefreshAction = New System.Windows.Forms.Button
        Me.tpProcessAlarm = New System.Windows.Forms.TabPage
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.lblAlmUnit2 = New System.Windows.Forms.Label
        Me.cbxSetup2 = New System.Windows.Forms.ComboBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.txtAlarmStatus2 = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.txtClearPoint2 = New System.Windows.Forms.TextBox
        Me.txtActionDelay2 = New System.Windows.Forms.TextBox
        Me.cbxSourceID2 = New System.Windows.Forms.ComboBox
        Me.txtSetPoint2 = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.cbxAction2 = New System.Windows.Forms.ComboBox
        Me.Label278 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.lblAlmUnit1 = New System.Windows.Forms.Label
        Me.cbxSetup1 = New System.Windows.Forms.ComboBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.txtAlarmStatus1 = New System.Windows.Forms.TextBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.txtClearPoint1 = New System.Windows.Forms.TextBox
        Me.txtActionDelay1 = New System.Windows.Forms.TextBox
        Me.txtSetPoint1 = New System.Windows.Forms.TextBox
        Me.cbxSourceID1 = New System.Windows.Forms.ComboBox
        Me.Label275 = New System.Windows.Forms.Label
        Me.cbxAction1 = New System.Windows.Forms.ComboBox
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.cbxSetup4 = New System.Windows.Forms.ComboBox
        Me.lblAlmUnit4 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.cbxSourceID4 = New System.Windows.Forms.ComboBox
        Me.txtAlarmStatus4 = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.txtClearPoint4 = New System.Windows.Forms.TextBox
        Me.txtActionDelay4 = New System.Windows.Forms.TextBox
        Me.txtSetPoint4 = New System.Windows.Forms.TextBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.cbxAction4 = New System.Windows.Forms.ComboBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.cbxSetup3 = New System.Windows.Forms.ComboBox
        Me.lblAlmUnit3 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.txtAlarmStatus3 = New System.Windows.Forms.TextBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.txtClearPoint3 = New System.Windows.Forms.TextBox
        Me.txtActionDelay3 = New System.Windows.Forms.TextBox
        Me.txtSetPoint3 = New System.Windows.Forms.TextBox
        Me.cbxSourceID3 = New System.Windows.Forms.ComboBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.cbxAction3 = New System.Windows.Forms.ComboBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.cbxSetup6 = New System.Windows.Forms.ComboBox
        Me.lblUnit6 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.cbxSourceID6 = New System.Windows.Forms.ComboBox
        Me.txtAlarmStatus6 = New System.Windows.Forms.TextBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.txtClearPoint6 = New System.Windows.Forms.TextBox
        Me.txtActionDelay6 = New System.Windows.Forms.TextBox
        Me.txtSetPoint6 = New System.Windows.Forms.TextBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.cbxAction6 = New System.Windows.Forms.ComboBox
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.cbxSetup5 = New System.Windows.Forms.ComboBox
        Me.lblUnit5 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.txtAlarmStatus5 = New System.Windows.Forms.TextBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.txtClearPoint5 = New System.Windows.Forms.TextBox
        Me.txtActionDelay5 = New System.Windows.Forms.TextBox
        Me.txtSetPoint5 = New System.Windows.Forms.TextBox
        Me.cbxSourceID5 = New System.Windows.Forms.ComboBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.cbxAction5 = New System.Windows.Forms.ComboBox
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.cbxSetup8 = New System.Windows.Forms.ComboBox
        Me.lblUnit8 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.cbxSourceID8 = New System.Windows.Forms.ComboBox
        Me.txtAlarmStatus8 = New System.Windows.Forms.TextBox
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.txtClearPoint8 = New System.Windows.Forms.TextBox
        Me.txtActionDelay8 = New System.Windows.Forms.TextBox
        Me.txtSetPoint8 = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.cbxAction8 = New System.Windows.Forms.ComboBox
        Me.Label289 = New System.Windows.Forms.Label
        Me.Label290 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label182 = New System.Windows.Forms.Label
        Me.cbxSetup7 = New System.Windows.Forms.ComboBox
        Me.lblUnit7 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.txtAlarmStatus7 = New System.Windows.Forms.TextBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.txtClearPoint7 = New System.Windows.Forms.TextBox
        Me.txtActionDelay7 = New System.Windows.Forms.TextBox
        Me.txtSetPoint7 = New System.Windows.Forms.TextBox
        Me.cbxSourceID7 = New System.Windows.Forms.ComboBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.cbxAction7 = New System.Windows.Forms.ComboBox
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label197 = New System.Windows.Forms.Label
        Me.cbxSetup10 = New System.Windows.Forms.ComboBox
        Me.lblUnit10 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.cbxSourceID10 = New System.Windows.Forms.ComboBox
        Me.txtAlarmStatus10 = New System.Windows.Forms.TextBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.txtClearPoint10 = New System.Windows.Forms.TextBox
        Me.txtActionDelay10 = New System.Windows.Forms.TextBox
        Me.txtSetPoint10 = New System.Windows.Forms.TextBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.cbxAction10 = New System.Windows.Forms.ComboBox
        Me.Label293 = New System.Windows.Forms.Label
        Me.Label294 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.cbxSetup9 = New System.Windows.Forms.ComboBox
        Me.lblUnit9 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.txtAlarmStatus9 = New System.Windows.Forms.TextBox
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.txtClearPoint9 = New System.Windows.Forms.TextBox
        Me.txtActionDelay9 = New System.Windows.Forms.TextBox
        Me.txtSetPoint9 = New System.Windows.Forms.TextBox
        Me.cbxSourceID9 = New System.Windows.Forms.ComboBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.cbxAction9 = New System.Windows.Forms.ComboBox
        Me.Label291 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.lblUnit12 = New System.Windows.Forms.Label
        Me.cbxSetup12 = New System.Windows.Forms.ComboBox
        Me.cbxSourceID12 = New System.Windows.Forms.ComboBox
        Me.Label215 = New System.Windows.Forms.Label
        Me.txtAlarmStatus12 = New System.Windows.Forms.TextBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.txtClearPoint12 = New System.Windows.Forms.TextBox
        Me.txtActionDelay12 = New System.Windows.Forms.TextBox
        Me.txtSetPoint12 = New System.Windows.Forms.TextBox
        Me.Label228 = New System.Windows.Forms.Label
        Me.cbxAction12 = New System.Windows.Forms.ComboBox
        Me.Label297 = New System.Windows.Forms.Label
        Me.Label298 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label214 = New System.Windows.Forms.Label
        Me.cbxSetup11 = New System.Windows.Forms.ComboBox
        Me.lblUnit11 = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.txtAlarmStatus11 = New System.Windows.Forms.TextBox
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.txtClearPoint11 = New System.Windows.Forms.TextBox
        Me.txtActionDelay11 = New System.Windows.Forms.TextBox
        Me.txtSetPoint11 = New System.Windows.Forms.TextBox
        Me.cbxSourceID11 = New System.Windows.Forms.ComboBox
        Me.Label227 = New System.Windows.Forms.Label
        Me.cbxAction11 = New System.Windows.Forms.ComboBox
        Me.Label295 = New System.Windows.Forms.Label
        Me.Label296 = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Label229 = New System.Windows.Forms.Label
        Me.cbxSetup14 = New System.Windows.Forms.ComboBox
        Me.lblUnit14 = New System.Windows.Forms.Label
        Me.Label231 = New System.Windows.Forms.Label
        Me.txtAlarmStatus14 = New System.Windows.Forms.TextBox
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.txtClearPoint14 = New System.Windows.Forms.TextBox
        Me.txtActionDelay14 = New System.Windows.Forms.TextBox
        Me.txtSetPoint14 = New System.Windows.Forms.TextBox
        Me.cbxSourceID14 = New System.Windows.Forms.ComboBox
        Me.Label244 = New System.Windows.Forms.Label
        Me.cbxAction14 = New System.Windows.Forms.ComboBox
        Me.Label301 = New System.Windows.Forms.Label
        Me.Label302 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label230 = New System.Windows.Forms.Label
        Me.cbxSetup13 = New System.Windows.Forms.ComboBox
        Me.lblUnit13 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.txtAlarmStatus13 = New System.Windows.Forms.TextBox
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.txtClearPoint13 = New System.Windows.Forms.TextBox
        Me.txtActionDelay13 = New System.Windows.Forms.TextBox
        Me.txtSetPoint13 = New System.Windows.Forms.TextBox
        Me.cbxSourceID13 = New System.Windows.Forms.ComboBox
        Me.Label243 = New System.Windows.Forms.Label
        Me.cbxAction13 = New System.Windows.Forms.ComboBox
        Me.Label299 = New System.Windows.Forms.Label
        Me.Label300 = New System.Windows.Forms.Label
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.cbxSetup16 = New System.Windows.Forms.ComboBox
        Me.lblUnit16 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.cbxSourceID16 = New System.Windows.Forms.ComboBox
        Me.txtAlarmStatus16 = New System.Windows.Forms.TextBox
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.txtClearPoint16 = New System.Windows.Forms.TextBox
        Me.txtActionDelay16 = New System.Windows.Forms.TextBox
        Me.txtSetPoint16 = New System.Windows.Forms.TextBox
        Me.Label260 = New System.Windows.Forms.Label
        Me.cbxAction16 = New System.Windows.Forms.ComboBox
        Me.Label305 = New System.Windows.Forms.Label
        Me.Label306 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.cbxSetup15 = New System.Windows.Forms.ComboBox
        Me.lblUnit15 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.txtAlarmStatus15 = New System.Windows.Forms.TextBox
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.txtClearPoint15 = New System.Windows.Forms.TextBox
        Me.txtActionDelay15 = New System.Windows.Forms.TextBox
        Me.txtSetPoint15 = New System.Windows.Forms.TextBox
        Me.cbxSourceID15 = New System.Windows.Forms.ComboBox
        Me.Label259 = New System.Windows.Forms.Label
        Me.cbxAction15 = New System.Windows.Forms.ComboBox
        Me.Label303 = New System.Windows.Forms.Label
        Me.Label304 = New System.Windows.Forms.Label
        Me.btnRefreshSTD = New System.Windows.Forms.Button
        Me.chkAutoSTD = New System.Windows.Forms.CheckBox
        Me.chkAutoCAL = New System.Windows.Forms.CheckBox
        Me.btnFreshCal = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.label91 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.label90 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.cbxDensityUnit4 = New System.Windows.Forms.ComboBox
        Me.cbxDensityUnit3 = New System.Windows.Forms.ComboBox
        Me.cbxDensityUnit2 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtReferenceDensity = New System.Windows.Forms.TextBox
        Me.cbxMea1OutputSelection = New System.Windows.Forms.ComboBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.txtM1Read4 = New System.Windows.Forms.TextBox
        Me.txtM1Read20 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblDensityUnit1 = New System.Windows.Forms.Label
        Me.cbxTempInputSource = New System.Windows.Forms.ComboBox
        Me.lblTempInputSource = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRTDUnit = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.txtRTDTemp = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtManualMass = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtManualFlow = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.txtManualPressure = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.txtManualTemp = New System.Windows.Forms.TextBox
        Me.cbxMSG1 = New System.Windows.Forms.ComboBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.cbxMSG2 = New System.Windows.Forms.ComboBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.txtHoldValue2 = New System.Windows.Forms.TextBox
        Me.txtHoldValue1 = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.txtHoldValue3 = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.txtHoldValue4 = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.cbxMSG4 = New System.Windows.Forms.ComboBox
        Me.cbxMSG3 = New System.Windows.Forms.ComboBox
        Me.Label172 = New System.Windows.Forms.Label
        Me.txtHoldValue5 = New System.Windows.Forms.TextBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.txtHoldValue6 = New System.Windows.Forms.TextBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.cbxMSG6 = New System.Windows.Forms.ComboBox
        Me.cbxMSG5 = New System.Windows.Forms.ComboBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.txtHoldValue7 = New System.Windows.Forms.TextBox
        Me.Label189 = New System.Windows.Forms.Label
        Me.txtHoldValue8 = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.cbxMSG8 = New System.Windows.Forms.ComboBox
        Me.cbxMSG7 = New System.Windows.Forms.ComboBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.txtHoldValue9 = New System.Windows.Forms.TextBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.txtHoldValue10 = New System.Windows.Forms.TextBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.cbxMSG10 = New System.Windows.Forms.ComboBox
        Me.cbxMSG9 = New System.Windows.Forms.ComboBox
        Me.Label220 = New System.Windows.Forms.Label
        Me.txtHoldValue11 = New System.Windows.Forms.TextBox
        Me.Label221 = New System.Windows.Forms.Label
        Me.txtHoldValue12 = New System.Windows.Forms.TextBox
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.cbxMSG12 = New System.Windows.Forms.ComboBox
        Me.cbxMSG11 = New System.Windows.Forms.ComboBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.txtHoldValue13 = New System.Windows.Forms.TextBox
        Me.Label237 = New System.Windows.Forms.Label
        Me.txtHoldValue14 = New System.Windows.Forms.TextBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.cbxMSG14 = New System.Windows.Forms.ComboBox
        Me.cbxMSG13 = New System.Windows.Forms.ComboBox
        Me.Label252 = New System.Windows.Forms.Label
        Me.txtHoldValue15 = New System.Windows.Forms.TextBox
        Me.Label253 = New System.Windows.Forms.Label
        Me.txtHoldValue16 = New System.Windows.Forms.TextBox
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.cbxMSG16 = New System.Windows.Forms.ComboBox
        Me.cbxMSG15 = New System.Windows.Forms.ComboBox
        Me.btnRefreshArm = New System.Windows.Forms.Button
        Me.btnSubmitArm = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.txtAssayT = New System.Windows.Forms.TextBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.TabControl1.SuspendLayout()
        Me.tpSetup.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabDensitySetup.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabInputConfig.SuspendLayout()
        Me.TabTempComp.SuspendLayout()
        Me.TabTimeConstant.SuspendLayout()
        Me.TabAdditionMeas.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.txtDecimalPlace4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimalPlace3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimalPlace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimalPlace1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLevel.SuspendLayout()
        Me.gbDensity.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TabLevelSetup.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.tpStandardization.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpGaugeCalibrate.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.panPoly.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanBreakTable1.SuspendLayout()
        Me.panSpan.SuspendLayout()
        Me.panB10.SuspendLayout()
        Me.panB9.SuspendLayout()
        Me.panB8.SuspendLayout()
        Me.panB7.SuspendLayout()
        Me.panB6.SuspendLayout()
        Me.panB5.SuspendLayout()
        Me.panB4.SuspendLayout()
        Me.panB3.SuspendLayout()
        Me.panB2.SuspendLayout()
        Me.panB1.SuspendLayout()
        Me.tpTotal.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpAction.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpMeasurementData.SuspendLayout()
        Me.tpProcessAlarm.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tpSetup)
        Me.TabControl1.Controls.Add(Me.tpStandardization)
        Me.TabControl1.Controls.Add(Me.tpGaugeCalibrate)
        Me.TabControl1.Controls.Add(Me.tpTotal)
        Me.TabControl1.Controls.Add(Me.tpAction)
        Me.TabControl1.Controls.Add(Me.tpMeasurementData)
        Me.TabControl1.Controls.Add(Me.tpProcessAlarm)
        Me.TabControl1.Location = New System.Drawing.Point(7, 14)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(765, 460)
        Me.TabControl1.TabIndex = 2
        Me.TabControl1.TabStop = False
        '
        'tpSetup
        '
        Me.tpSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tpSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpSetup.Controls.Add(Me.TabControl2)
        Me.tpSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tpSetup.Location = New System.Drawing.Point(4, 28)
        Me.tpSetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpSetup.Name = "tpSetup"
        Me.tpSetup.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpSetup.Size = New System.Drawing.Size(757, 428)
        Me.tpSetup.TabIndex = 0
        Me.tpSetup.Text = "Setup"
        Me.tpSetup.ToolTipText = "Setup"
        '
        'TabControl2
        '
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.TabDensitySetup)
        Me.TabControl2.Controls.Add(Me.TabInputConfig)
        Me.TabControl2.Controls.Add(Me.TabTempComp)
        Me.TabControl2.Controls.Add(Me.TabTimeConstant)
        Me.TabControl2.Controls.Add(Me.TabAdditionMeas)
        Me.TabControl2.Controls.Add(Me.TabGeneral)
        Me.TabControl2.Controls.Add(Me.TabLevelSetup)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 2)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(747, 420)
        Me.TabControl2.TabIndex = 37
        '
        'TabDensitySetup
        '
        Me.TabDensitySetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabDensitySetup.Controls.Add(Me.Panel6)
        Me.TabDensitySetup.Controls.Add(Me.cbxDensityUnit)
        Me.TabDensitySetup.Controls.Add(Me.cbxisotope)
        Me.TabDensitySetup.Controls.Add(Me.lblSolidMAC)
        Me.TabDensitySetup.Controls.Add(Me.Label7)
        Me.TabDensitySetup.Controls.Add(Me.lblCarrierMAC)
        Me.TabDensitySetup.Controls.Add(Me.txtCarrierMAC)
        Me.TabDensitySetup.Controls.Add(Me.txtSolidMAC)
        Me.TabDensitySetup.Controls.Add(Me.lblDensityUnit2)
        Me.TabDensitySetup.Controls.Add(Me.lblDensityUnit)
        Me.TabDensitySetup.Controls.Add(Me.btnRefreshD)
        Me.TabDensitySetup.Controls.Add(Me.lblPipeIDUnit)
        Me.TabDensitySetup.Controls.Add(Me.txtSolPolyB)
        Me.TabDensitySetup.Controls.Add(Me.btnSubmitD)
        Me.TabDensitySetup.Controls.Add(Me.txtPipeID)
        Me.TabDensitySetup.Controls.Add(Me.lblCarrierGravity)
        Me.TabDensitySetup.Controls.Add(Me.lblPipeID)
        Me.TabDensitySetup.Controls.Add(Me.txtSolidGravity)
        Me.TabDensitySetup.Controls.Add(Me.txtCarrierGravity)
        Me.TabDensitySetup.Controls.Add(Me.lblSolidGravity)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub

End Class
