Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

#Region "Initialize Components Part-3"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(393, 193)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(168, 17)
        Me.Label25.TabIndex = 96
        Me.Label25.Text = "Temp Comp Coeff A(eq2)"
        '
        'txtCoefBeq1
        '
        Me.txtCoefBeq1.Location = New System.Drawing.Point(231, 155)
        Me.txtCoefBeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefBeq1.Name = "txtCoefBeq1"
        Me.txtCoefBeq1.Size = New System.Drawing.Size(157, 22)
        Me.txtCoefBeq1.TabIndex = 8
        Me.txtCoefBeq1.Text = "0"
        '
        'btnSubmitTemp
        '
        Me.btnSubmitTemp.Enabled = False
        Me.btnSubmitTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitTemp.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitTemp.Name = "btnSubmitTemp"
        Me.btnSubmitTemp.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitTemp.TabIndex = 17
        Me.btnSubmitTemp.Text = "&Submit"
        '
        'txtTempCoFactor
        '
        Me.txtTempCoFactor.Location = New System.Drawing.Point(231, 261)
        Me.txtTempCoFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTempCoFactor.Name = "txtTempCoFactor"
        Me.txtTempCoFactor.Size = New System.Drawing.Size(157, 22)
        Me.txtTempCoFactor.TabIndex = 14
        Me.txtTempCoFactor.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(3, 261)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(155, 17)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "Temp Offset Correction"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(3, 225)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(169, 17)
        Me.Label22.TabIndex = 86
        Me.Label22.Text = "Temp Comp Coeff D(eq1)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(3, 189)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(168, 17)
        Me.Label23.TabIndex = 85
        Me.Label23.Text = "Temp Comp Coeff C(eq1)"
        '
        'txtCoefCeq1
        '
        Me.txtCoefCeq1.Location = New System.Drawing.Point(231, 190)
        Me.txtCoefCeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefCeq1.Name = "txtCoefCeq1"
        Me.txtCoefCeq1.Size = New System.Drawing.Size(157, 22)
        Me.txtCoefCeq1.TabIndex = 10
        Me.txtCoefCeq1.Text = "0"
        '
        'txtCoefAeq1
        '
        Me.txtCoefAeq1.Location = New System.Drawing.Point(231, 120)
        Me.txtCoefAeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefAeq1.Name = "txtCoefAeq1"
        Me.txtCoefAeq1.Size = New System.Drawing.Size(157, 22)
        Me.txtCoefAeq1.TabIndex = 6
        Me.txtCoefAeq1.Text = "0"
        '
        'cboPolyeq2
        '
        Me.cboPolyeq2.ItemHeight = 16
        Me.cboPolyeq2.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20", "Not Used"})
        Me.cboPolyeq2.Location = New System.Drawing.Point(231, 83)
        Me.cboPolyeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPolyeq2.Name = "cboPolyeq2"
        Me.cboPolyeq2.Size = New System.Drawing.Size(157, 24)
        Me.cboPolyeq2.TabIndex = 4
        Me.cboPolyeq2.Text = "Not Used"
        '
        'cboPolyeq1
        '
        Me.cboPolyeq1.ItemHeight = 16
        Me.cboPolyeq1.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20"})
        Me.cboPolyeq1.Location = New System.Drawing.Point(231, 46)
        Me.cboPolyeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPolyeq1.Name = "cboPolyeq1"
        Me.cboPolyeq1.Size = New System.Drawing.Size(157, 24)
        Me.cboPolyeq1.TabIndex = 2
        Me.cboPolyeq1.Text = "H2O,<90 C,REF 20"
        '
        'cbxMaterialTypeTC
        '
        Me.cbxMaterialTypeTC.BackColor = System.Drawing.SystemColors.Control
        Me.cbxMaterialTypeTC.Enabled = False
        Me.cbxMaterialTypeTC.ItemHeight = 16
        Me.cbxMaterialTypeTC.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialTypeTC.Location = New System.Drawing.Point(308, 324)
        Me.cbxMaterialTypeTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialTypeTC.Name = "cbxMaterialTypeTC"
        Me.cbxMaterialTypeTC.Size = New System.Drawing.Size(91, 24)
        Me.cbxMaterialTypeTC.TabIndex = 9
        Me.cbxMaterialTypeTC.Text = "Slurry"
        Me.cbxMaterialTypeTC.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(3, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(132, 17)
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Temp. Input Source"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(3, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(149, 17)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "Temp Comp Poly(eq1)"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(110, 322)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(192, 27)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Material Type"
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(3, 153)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(168, 17)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = "Temp Comp Coeff B(eq1)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(3, 117)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(168, 17)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "Temp Comp Coeff A(eq1)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(393, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(185, 17)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "Reference Temperature(°C)"
        '
        'lblTempHoldTC
        '
        Me.lblTempHoldTC.AutoSize = True
        Me.lblTempHoldTC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTempHoldTC.Location = New System.Drawing.Point(393, 46)
        Me.lblTempHoldTC.Name = "lblTempHoldTC"
        Me.lblTempHoldTC.Size = New System.Drawing.Size(162, 17)
        Me.lblTempHoldTC.TabIndex = 67
        Me.lblTempHoldTC.Text = "Temp Hold Constant(°C)"
        '
        'cbxTempInputSourceTC
        '
        Me.cbxTempInputSourceTC.ItemHeight = 16
        Me.cbxTempInputSourceTC.Items.AddRange(New Object() {"Not used", "Manual Value", "Detector RTD", "Detector 4-20mA"})
        Me.cbxTempInputSourceTC.Location = New System.Drawing.Point(231, 10)
        Me.cbxTempInputSourceTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInputSourceTC.Name = "cbxTempInputSourceTC"
        Me.cbxTempInputSourceTC.Size = New System.Drawing.Size(157, 24)
        Me.cbxTempInputSourceTC.TabIndex = 0
        Me.cbxTempInputSourceTC.Text = "Not used"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(3, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(149, 17)
        Me.Label33.TabIndex = 65
        Me.Label33.Text = "Temp Comp Poly(eq2)"
        '
        'txtTempHoldTC
        '
        Me.txtTempHoldTC.Location = New System.Drawing.Point(621, 43)
        Me.txtTempHoldTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTempHoldTC.Name = "txtTempHoldTC"
        Me.txtTempHoldTC.Size = New System.Drawing.Size(91, 22)
        Me.txtTempHoldTC.TabIndex = 3
        Me.txtTempHoldTC.Text = "0"
        '
        'txtReferenceTemp
        '
        Me.txtReferenceTemp.Location = New System.Drawing.Point(621, 80)
        Me.txtReferenceTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtReferenceTemp.Name = "txtReferenceTemp"
        Me.txtReferenceTemp.Size = New System.Drawing.Size(91, 22)
        Me.txtReferenceTemp.TabIndex = 5
        Me.txtReferenceTemp.Text = "20.0"
        '
        'txtCoefDeq1
        '
        Me.txtCoefDeq1.Location = New System.Drawing.Point(231, 226)
        Me.txtCoefDeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefDeq1.Name = "txtCoefDeq1"
        Me.txtCoefDeq1.Size = New System.Drawing.Size(157, 22)
        Me.txtCoefDeq1.TabIndex = 12
        Me.txtCoefDeq1.Text = "0"
        '
        'TabTimeConstant
        '
        Me.TabTimeConstant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabTimeConstant.Controls.Add(Me.btnRefreshTime)
        Me.TabTimeConstant.Controls.Add(Me.btnSubmitTime)
        Me.TabTimeConstant.Controls.Add(Me.Label15)
        Me.TabTimeConstant.Controls.Add(Me.Label16)
        Me.TabTimeConstant.Controls.Add(Me.ComboBox4)
        Me.TabTimeConstant.Controls.Add(Me.Label18)
        Me.TabTimeConstant.Controls.Add(Me.TextBox1)
        Me.TabTimeConstant.Controls.Add(Me.TextBox5)
        Me.TabTimeConstant.Location = New System.Drawing.Point(4, 28)
        Me.TabTimeConstant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabTimeConstant.Name = "TabTimeConstant"
        Me.TabTimeConstant.Size = New System.Drawing.Size(739, 388)
        Me.TabTimeConstant.TabIndex = 1
        Me.TabTimeConstant.Text = "Time Constant Setup  "
        Me.TabTimeConstant.UseVisualStyleBackColor = True
        '
        'btnRefreshTime
        '
        Me.btnRefreshTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshTime.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshTime.Name = "btnRefreshTime"
        Me.btnRefreshTime.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshTime.TabIndex = 5
        Me.btnRefreshTime.Text = "&Refresh"
        '
        'btnSubmitTime
        '
        Me.btnSubmitTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitTime.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitTime.Name = "btnSubmitTime"
        Me.btnSubmitTime.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitTime.TabIndex = 4
        Me.btnSubmitTime.Text = "&Submit"
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(19, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(238, 28)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Alternate Time Constant(sec)"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(19, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(238, 28)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Primary Time Constant(sec)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ComboBox4
        '
        Me.ComboBox4.ItemHeight = 16
        Me.ComboBox4.Items.AddRange(New Object() {"Primary TC", "Alternate TC"})
        Me.ComboBox4.Location = New System.Drawing.Point(263, 21)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(144, 24)
        Me.ComboBox4.TabIndex = 1
        Me.ComboBox4.Text = "Primary TC"
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(19, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(238, 28)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "Use Time Constant"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(263, 58)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(144, 22)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "128"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(263, 94)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(144, 22)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "8"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabAdditionMeas
        '
        Me.TabAdditionMeas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabAdditionMeas.Controls.Add(Me.GroupBox26)
        Me.TabAdditionMeas.Controls.Add(Me.btnRefreshAddition)
        Me.TabAdditionMeas.Controls.Add(Me.btnSubmitAddition)
        Me.TabAdditionMeas.Controls.Add(Me.gbLevel)
        Me.TabAdditionMeas.Controls.Add(Me.gbDensity)
        Me.TabAdditionMeas.Location = New System.Drawing.Point(4, 28)
        Me.TabAdditionMeas.Margin = New System.Windows.Forms.Padding(4)
        Me.TabAdditionMeas.Name = "TabAdditionMeas"
        Me.TabAdditionMeas.Size = New System.Drawing.Size(739, 388)
        Me.TabAdditionMeas.TabIndex = 3
        Me.TabAdditionMeas.Text = "Additional Measurement   "
        Me.TabAdditionMeas.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.txtDecimalPlace4)
        Me.GroupBox26.Controls.Add(Me.txtDecimalPlace3)
        Me.GroupBox26.Controls.Add(Me.txtDecimalPlace2)
        Me.GroupBox26.Controls.Add(Me.txtDecimalPlace1)
        Me.GroupBox26.Controls.Add(Me.Label312)
        Me.GroupBox26.Controls.Add(Me.Label311)
        Me.GroupBox26.Controls.Add(Me.Label310)
        Me.GroupBox26.Controls.Add(Me.Label309)
        Me.GroupBox26.Location = New System.Drawing.Point(476, 18)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox26.Size = New System.Drawing.Size(260, 261)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Number of Decimal Places"
        '
        'txtDecimalPlace4
        '
        Me.txtDecimalPlace4.Location = New System.Drawing.Point(188, 152)
        Me.txtDecimalPlace4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace4.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace4.Name = "txtDecimalPlace4"
        Me.txtDecimalPlace4.Size = New System.Drawing.Size(62, 22)
        Me.txtDecimalPlace4.TabIndex = 3
        Me.txtDecimalPlace4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace3
        '
        Me.txtDecimalPlace3.Location = New System.Drawing.Point(188, 113)
        Me.txtDecimalPlace3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace3.Name = "txtDecimalPlace3"
        Me.txtDecimalPlace3.Size = New System.Drawing.Size(62, 22)
        Me.txtDecimalPlace3.TabIndex = 2
        Me.txtDecimalPlace3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace2
        '
        Me.txtDecimalPlace2.Location = New System.Drawing.Point(188, 74)
        Me.txtDecimalPlace2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace2.Name = "txtDecimalPlace2"
        Me.txtDecimalPlace2.Size = New System.Drawing.Size(62, 22)
        Me.txtDecimalPlace2.TabIndex = 1
        Me.txtDecimalPlace2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace1
        '
        Me.txtDecimalPlace1.Location = New System.Drawing.Point(188, 34)
        Me.txtDecimalPlace1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace1.Name = "txtDecimalPlace1"
        Me.txtDecimalPlace1.Size = New System.Drawing.Size(62, 22)
        Me.txtDecimalPlace1.TabIndex = 0
        Me.txtDecimalPlace1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label312
        '
        Me.Label312.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label312.Location = New System.Drawing.Point(5, 157)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(155, 28)
        Me.Label312.TabIndex = 81
        Me.Label312.Text = "Measurement #4"
        '
        'Label311
        '
        Me.Label311.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label311.Location = New System.Drawing.Point(5, 116)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(155, 28)
        Me.Label311.TabIndex = 80
        Me.Label311.Text = "Measurement #3"
        '
        'Label310
        '
        Me.Label310.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label310.Location = New System.Drawing.Point(5, 75)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(155, 28)
        Me.Label310.TabIndex = 79
        Me.Label310.Text = "Measurement #2"
        '
        'Label309
        '
        Me.Label309.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label309.Location = New System.Drawing.Point(5, 34)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(155, 28)
        Me.Label309.TabIndex = 78
        Me.Label309.Text = "Measurement #1"
        '
        'btnRefreshAddition
        '
        Me.btnRefreshAddition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAddition.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshAddition.Name = "btnRefreshAddition"
        Me.btnRefreshAddition.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshAddition.TabIndex = 3
        Me.btnRefreshAddition.Text = "&Refresh"
        '
        'btnSubmitAddition
        '
        Me.btnSubmitAddition.Enabled = False
        Me.btnSubmitAddition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAddition.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitAddition.Name = "btnSubmitAddition"
        Me.btnSubmitAddition.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitAddition.TabIndex = 2
        Me.btnSubmitAddition.Text = "&Submit"
        '
        'gbLevel
        '
        Me.gbLevel.Controls.Add(Me.txtMaxSpan4)
        Me.gbLevel.Controls.Add(Me.Label340)
        Me.gbLevel.Controls.Add(Me.txtMinSpan4)
        Me.gbLevel.Controls.Add(Me.Label341)
        Me.gbLevel.Controls.Add(Me.txtMaxSpan3)
        Me.gbLevel.Controls.Add(Me.Label338)
        Me.gbLevel.Controls.Add(Me.txtMinSpan3)
        Me.gbLevel.Controls.Add(Me.Label339)
        Me.gbLevel.Controls.Add(Me.txtMaxSpan2)
        Me.gbLevel.Controls.Add(Me.Label334)
        Me.gbLevel.Controls.Add(Me.txtMinSpan2)
        Me.gbLevel.Controls.Add(Me.Label335)
        Me.gbLevel.Controls.Add(Me.cbxLevelUnit2)
        Me.gbLevel.Controls.Add(Me.Label4)
        Me.gbLevel.Controls.Add(Me.cbxLevelUnit4)
        Me.gbLevel.Controls.Add(Me.Label46)
        Me.gbLevel.Controls.Add(Me.Label67)
        Me.gbLevel.Controls.Add(Me.cbxLevelUnit3)
        Me.gbLevel.Location = New System.Drawing.Point(3, 11)
        Me.gbLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLevel.Name = "gbLevel"
        Me.gbLevel.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLevel.Size = New System.Drawing.Size(457, 278)
        Me.gbLevel.TabIndex = 0
        Me.gbLevel.TabStop = False
        Me.gbLevel.Text = "Measurement Type"
        '
        'txtMaxSpan4
        '
        Me.txtMaxSpan4.Location = New System.Drawing.Point(271, 248)
        Me.txtMaxSpan4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan4.Name = "txtMaxSpan4"
        Me.txtMaxSpan4.Size = New System.Drawing.Size(171, 22)
        Me.txtMaxSpan4.TabIndex = 8
        Me.txtMaxSpan4.Text = "0"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label340.Location = New System.Drawing.Point(5, 246)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(213, 17)
        Me.Label340.TabIndex = 108
        Me.Label340.Text = "Measurement #4 Maximum Span"
        '
        'txtMinSpan4
        '
        Me.txtMinSpan4.Location = New System.Drawing.Point(271, 221)
        Me.txtMinSpan4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan4.Name = "txtMinSpan4"
        Me.txtMinSpan4.Size = New System.Drawing.Size(171, 22)
        Me.txtMinSpan4.TabIndex = 7
        Me.txtMinSpan4.Text = "0"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label341.Location = New System.Drawing.Point(5, 218)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(210, 17)
        Me.Label341.TabIndex = 106
        Me.Label341.Text = "Measurement #4 Minimum Span"
        '
        'txtMaxSpan3
        '
        Me.txtMaxSpan3.Location = New System.Drawing.Point(271, 165)
        Me.txtMaxSpan3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan3.Name = "txtMaxSpan3"
        Me.txtMaxSpan3.Size = New System.Drawing.Size(171, 22)
        Me.txtMaxSpan3.TabIndex = 5
        Me.txtMaxSpan3.Text = "0"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label338.Location = New System.Drawing.Point(5, 164)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(213, 17)
        Me.Label338.TabIndex = 104
        Me.Label338.Text = "Measurement #3 Maximum Span"
        '
        'txtMinSpan3
        '
        Me.txtMinSpan3.Location = New System.Drawing.Point(271, 138)
        Me.txtMinSpan3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan3.Name = "txtMinSpan3"
        Me.txtMinSpan3.Size = New System.Drawing.Size(171, 22)
        Me.txtMinSpan3.TabIndex = 4
        Me.txtMinSpan3.Text = "0"
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label339.Location = New System.Drawing.Point(5, 137)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(210, 17)
        Me.Label339.TabIndex = 102
        Me.Label339.Text = "Measurement #3 Minimum Span"
        '
        'txtMaxSpan2
        '
        Me.txtMaxSpan2.Location = New System.Drawing.Point(271, 82)
        Me.txtMaxSpan2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan2.Name = "txtMaxSpan2"
        Me.txtMaxSpan2.Size = New System.Drawing.Size(171, 22)
        Me.txtMaxSpan2.TabIndex = 2
        Me.txtMaxSpan2.Text = "0"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label334.Location = New System.Drawing.Point(5, 82)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(213, 17)
        Me.Label334.TabIndex = 100
        Me.Label334.Text = "Measurement #2 Maximum Span"
        '
        'txtMinSpan2
        '
        Me.txtMinSpan2.Location = New System.Drawing.Point(271, 54)
        Me.txtMinSpan2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan2.Name = "txtMinSpan2"
        Me.txtMinSpan2.Size = New System.Drawing.Size(171, 22)
        Me.txtMinSpan2.TabIndex = 1
        Me.txtMinSpan2.Text = "0"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label335.Location = New System.Drawing.Point(5, 55)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(210, 17)
        Me.Label335.TabIndex = 98
        Me.Label335.Text = "Measurement #2 Minimum Span"
        '
        'cbxLevelUnit2
        '
        Me.cbxLevelUnit2.ItemHeight = 16
        Me.cbxLevelUnit2.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit2.Location = New System.Drawing.Point(271, 26)
        Me.cbxLevelUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit2.Name = "cbxLevelUnit2"
        Me.cbxLevelUnit2.Size = New System.Drawing.Size(171, 24)
        Me.cbxLevelUnit2.TabIndex = 0
        Me.cbxLevelUnit2.Text = "%"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(5, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 17)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Measurement #4 Unit"
        '
        'cbxLevelUnit4
        '
        Me.cbxLevelUnit4.ItemHeight = 16
        Me.cbxLevelUnit4.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit4.Location = New System.Drawing.Point(271, 192)
        Me.cbxLevelUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit4.Name = "cbxLevelUnit4"
        Me.cbxLevelUnit4.Size = New System.Drawing.Size(171, 24)
        Me.cbxLevelUnit4.TabIndex = 6
        Me.cbxLevelUnit4.Text = "%"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(5, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(143, 17)
        Me.Label46.TabIndex = 90
        Me.Label46.Text = "Measurement #2 Unit"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(5, 110)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(147, 17)
        Me.Label67.TabIndex = 92
        Me.Label67.Text = "Measurement #3  Unit"
        '
        'cbxLevelUnit3
        '
        Me.cbxLevelUnit3.ItemHeight = 16
        Me.cbxLevelUnit3.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit3.Location = New System.Drawing.Point(271, 109)
        Me.cbxLevelUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit3.Name = "cbxLevelUnit3"
        Me.cbxLevelUnit3.Size = New System.Drawing.Size(171, 24)
        Me.cbxLevelUnit3.TabIndex = 3
        Me.cbxLevelUnit3.Text = "%"
        '
        'gbDensity
        '
        Me.gbDensity.Controls.Add(Me.Label82)
        Me.gbDensity.Controls.Add(Me.Label83)
        Me.gbDensity.Controls.Add(Me.txtM4Unit)
        Me.gbDensity.Controls.Add(Me.cbxMeasurement2)
        Me.gbDensity.Controls.Add(Me.txtM3Unit)
        Me.gbDensity.Controls.Add(Me.cbxMaterialTypeAddition)
        Me.gbDensity.Controls.Add(Me.Label94)
        Me.gbDensity.Controls.Add(Me.txtM2Unit)
        Me.gbDensity.Controls.Add(Me.cbxMeasurement4)
        Me.gbDensity.Controls.Add(Me.Label92)
        Me.gbDensity.Controls.Add(Me.Label89)
        Me.gbDensity.Controls.Add(Me.Label88)
        Me.gbDensity.Controls.Add(Me.Label93)
        Me.gbDensity.Controls.Add(Me.cbxMeasurement3)
        Me.gbDensity.Location = New System.Drawing.Point(24, 11)
        Me.gbDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbDensity.Name = "gbDensity"
        Me.gbDensity.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbDensity.Size = New System.Drawing.Size(447, 278)
        Me.gbDensity.TabIndex = 0
        Me.gbDensity.TabStop = False
        Me.gbDensity.Text = "Measurement Type"
        '
        'Label82
        '
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(5, 27)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(176, 28)
        Me.Label82.TabIndex = 79
        Me.Label82.Text = "Material Type"
        '
        'Label83
        '
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(5, 59)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(176, 28)
        Me.Label83.TabIndex = 77
        Me.Label83.Text = "Measurement #2"
        '
        'txtM4Unit
        '
        Me.txtM4Unit.Enabled = False
        Me.txtM4Unit.Location = New System.Drawing.Point(209, 241)
        Me.txtM4Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtM4Unit.Name = "txtM4Unit"
        Me.txtM4Unit.Size = New System.Drawing.Size(227, 22)
        Me.txtM4Unit.TabIndex = 163
        '
        'cbxMeasurement2
        '
        Me.cbxMeasurement2.ItemHeight = 16
        Me.cbxMeasurement2.Location = New System.Drawing.Point(209, 62)
        Me.cbxMeasurement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement2.Name = "cbxMeasurement2"
        Me.cbxMeasurement2.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement2.TabIndex = 1
        Me.cbxMeasurement2.Text = "Density"
        '
        'txtM3Unit
        '
        Me.txtM3Unit.Enabled = False
        Me.txtM3Unit.Location = New System.Drawing.Point(209, 170)
        Me.txtM3Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtM3Unit.Name = "txtM3Unit"
        Me.txtM3Unit.Size = New System.Drawing.Size(227, 22)
        Me.txtM3Unit.TabIndex = 162
        '
        'cbxMaterialTypeAddition
        '
        Me.cbxMaterialTypeAddition.Enabled = False
        Me.cbxMaterialTypeAddition.ItemHeight = 16
        Me.cbxMaterialTypeAddition.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialTypeAddition.Location = New System.Drawing.Point(209, 27)
        Me.cbxMaterialTypeAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialTypeAddition.Name = "cbxMaterialTypeAddition"
        Me.cbxMaterialTypeAddition.Size = New System.Drawing.Size(227, 24)
        Me.cbxMaterialTypeAddition.TabIndex = 0
        Me.cbxMaterialTypeAddition.Text = "Slurry"
        '
        'Label94
        '
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(5, 246)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(204, 27)
        Me.Label94.TabIndex = 96
        Me.Label94.Text = "Measurement #4 Unit"
        '
        'txtM2Unit
        '
        Me.txtM2Unit.Enabled = False
        Me.txtM2Unit.Location = New System.Drawing.Point(209, 95)
        Me.txtM2Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtM2Unit.Name = "txtM2Unit"
        Me.txtM2Unit.Size = New System.Drawing.Size(227, 22)
        Me.txtM2Unit.TabIndex = 161
        '
        'cbxMeasurement4
        '
        Me.cbxMeasurement4.ItemHeight = 16
        Me.cbxMeasurement4.Location = New System.Drawing.Point(209, 206)
        Me.cbxMeasurement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement4.Name = "cbxMeasurement4"
        Me.cbxMeasurement4.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement4.TabIndex = 5
        Me.cbxMeasurement4.Text = "Density"
        '
        'Label92
        '
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(5, 98)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(204, 27)
        Me.Label92.TabIndex = 90
        Me.Label92.Text = "Measurement #2 Unit"
        '
        'Label89
        '
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(5, 210)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(180, 28)
        Me.Label89.TabIndex = 85
        Me.Label89.Text = "Measurement #4"
        '
        'Label88
        '
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(5, 134)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(176, 28)
        Me.Label88.TabIndex = 81
        Me.Label88.Text = "Measurement #3"
        '
        'Label93
        '
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(5, 174)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(204, 27)
        Me.Label93.TabIndex = 92
        Me.Label93.Text = "Measurement #3  Unit"
        '
        'cbxMeasurement3
        '
        Me.cbxMeasurement3.ItemHeight = 16
        Me.cbxMeasurement3.Location = New System.Drawing.Point(209, 129)
        Me.cbxMeasurement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement3.Name = "cbxMeasurement3"
        Me.cbxMeasurement3.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement3.TabIndex = 3
        Me.cbxMeasurement3.Text = "Density"
        '
        'TabGeneral
        '
        Me.TabGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabGeneral.Controls.Add(Me.Label62)
        Me.TabGeneral.Controls.Add(Me.txtTotalRawCount)
        Me.TabGeneral.Controls.Add(Me.Label63)
        Me.TabGeneral.Controls.Add(Me.txtTotalFileredCount)
        Me.TabGeneral.Controls.Add(Me.btnRefreshGeneral)
        Me.TabGeneral.Controls.Add(Me.btnSubmitGeneral)
        Me.TabGeneral.Controls.Add(Me.Label313)
        Me.TabGeneral.Controls.Add(Me.txtDetOverRangeLimit)
        Me.TabGeneral.Controls.Add(Me.Label314)
        Me.TabGeneral.Controls.Add(Me.txtDetUnderRangeLimit)
        Me.TabGeneral.Controls.Add(Me.txtSourceAssay)
        Me.TabGeneral.Controls.Add(Me.Label315)
        Me.TabGeneral.Controls.Add(Me.txtBKGCounts)
        Me.TabGeneral.Controls.Add(Me.cbxDetHoldMode)
        Me.TabGeneral.Controls.Add(Me.Label316)
        Me.TabGeneral.Controls.Add(Me.txtDetHoldValue)
        Me.TabGeneral.Controls.Add(Me.Label317)
        Me.TabGeneral.Controls.Add(Me.txtSourceActivity)
        Me.TabGeneral.Controls.Add(Me.Label319)
        Me.TabGeneral.Controls.Add(Me.Label321)
        Me.TabGeneral.Controls.Add(Me.cbxSourceType)
        Me.TabGeneral.Controls.Add(Me.txtSourceTag)
        Me.TabGeneral.Controls.Add(Me.Label322)
        Me.TabGeneral.Controls.Add(Me.txtSourceSerial)
        Me.TabGeneral.Controls.Add(Me.Label323)
        Me.TabGeneral.Controls.Add(Me.Label324)
        Me.TabGeneral.Controls.Add(Me.Label325)
        Me.TabGeneral.Controls.Add(Me.txtHalfLife)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 28)
        Me.TabGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Size = New System.Drawing.Size(739, 388)
        Me.TabGeneral.TabIndex = 5
        Me.TabGeneral.Text = "General"
        Me.TabGeneral.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(10, 317)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(178, 17)
        Me.Label62.TabIndex = 311
        Me.Label62.Text = "Total Raw Data Count(cps)"
        Me.Label62.Visible = False
        '
        'txtTotalRawCount
        '
        Me.txtTotalRawCount.Location = New System.Drawing.Point(356, 318)
        Me.txtTotalRawCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalRawCount.Name = "txtTotalRawCount"
        Me.txtTotalRawCount.Size = New System.Drawing.Size(120, 22)
        Me.txtTotalRawCount.TabIndex = 11
        Me.txtTotalRawCount.Text = "0"
        Me.txtTotalRawCount.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(10, 345)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(198, 17)
        Me.Label63.TabIndex = 309
        Me.Label63.Text = "Total Filtered Data Count(cps)"
        Me.Label63.Visible = False
        '
        'txtTotalFileredCount
        '
        Me.txtTotalFileredCount.Location = New System.Drawing.Point(356, 346)
        Me.txtTotalFileredCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalFileredCount.Name = "txtTotalFileredCount"
        Me.txtTotalFileredCount.Size = New System.Drawing.Size(120, 22)
        Me.txtTotalFileredCount.TabIndex = 12
        Me.txtTotalFileredCount.Text = "0"
        Me.txtTotalFileredCount.Visible = False
        '
        'btnRefreshGeneral
        '
        Me.btnRefreshGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshGeneral.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshGeneral.Name = "btnRefreshGeneral"
        Me.btnRefreshGeneral.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshGeneral.TabIndex = 14
        Me.btnRefreshGeneral.Text = "&Refresh"
        '
        'btnSubmitGeneral
        '
        Me.btnSubmitGeneral.Enabled = False
        Me.btnSubmitGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitGeneral.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitGeneral.Name = "btnSubmitGeneral"
        Me.btnSubmitGeneral.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitGeneral.TabIndex = 13
        Me.btnSubmitGeneral.Text = "&Submit"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label313.Location = New System.Drawing.Point(10, 289)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(199, 17)
        Me.Label313.TabIndex = 305
        Me.Label313.Text = "Detector over range limit (cps)"
        '
        'txtDetOverRangeLimit
        '
        Me.txtDetOverRangeLimit.Location = New System.Drawing.Point(356, 290)
        Me.txtDetOverRangeLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetOverRangeLimit.Name = "txtDetOverRangeLimit"
        Me.txtDetOverRangeLimit.Size = New System.Drawing.Size(120, 22)
        Me.txtDetOverRangeLimit.TabIndex = 10
        Me.txtDetOverRangeLimit.Text = "0"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label314.Location = New System.Drawing.Point(10, 261)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(208, 17)
        Me.Label314.TabIndex = 303
        Me.Label314.Text = "Detector under range limit (cps)"
        '
        'txtDetUnderRangeLimit
        '
        Me.txtDetUnderRangeLimit.Location = New System.Drawing.Point(356, 262)
        Me.txtDetUnderRangeLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetUnderRangeLimit.Name = "txtDetUnderRangeLimit"
        Me.txtDetUnderRangeLimit.Size = New System.Drawing.Size(120, 22)
        Me.txtDetUnderRangeLimit.TabIndex = 9
        Me.txtDetUnderRangeLimit.Text = "0"
        '
        'txtSourceAssay
        '
        Me.txtSourceAssay.Location = New System.Drawing.Point(356, 92)
        Me.txtSourceAssay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSourceAssay.Mask = "00/00"
        Me.txtSourceAssay.Name = "txtSourceAssay"
        Me.txtSourceAssay.Size = New System.Drawing.Size(120, 22)
        Me.txtSourceAssay.TabIndex = 3
        Me.txtSourceAssay.Text = "0112"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label315.Location = New System.Drawing.Point(10, 233)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(168, 17)
        Me.Label315.TabIndex = 300
        Me.Label315.Text = "Total Background Counts"
        '
        'txtBKGCounts
        '
        Me.txtBKGCounts.Location = New System.Drawing.Point(356, 234)
        Me.txtBKGCounts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBKGCounts.Name = "txtBKGCounts"
        Me.txtBKGCounts.Size = New System.Drawing.Size(120, 22)
        Me.txtBKGCounts.TabIndex = 8
        Me.txtBKGCounts.Text = "0"
        '
        'cbxDetHoldMode
        '
        Me.cbxDetHoldMode.FormattingEnabled = True
        Me.cbxDetHoldMode.Items.AddRange(New Object() {"Live", "Hold"})
        Me.cbxDetHoldMode.Location = New System.Drawing.Point(356, 176)
        Me.cbxDetHoldMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetHoldMode.Name = "cbxDetHoldMode"
        Me.cbxDetHoldMode.Size = New System.Drawing.Size(120, 24)
        Me.cbxDetHoldMode.TabIndex = 6
        Me.cbxDetHoldMode.Text = "Live"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label316.Location = New System.Drawing.Point(10, 205)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(217, 17)
        Me.Label316.TabIndex = 299
        Me.Label316.Text = "Detector Data Counts Hold Value"
        '
        'txtDetHoldValue
        '
        Me.txtDetHoldValue.Location = New System.Drawing.Point(356, 206)
        Me.txtDetHoldValue.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetHoldValue.Name = "txtDetHoldValue"
        Me.txtDetHoldValue.Size = New System.Drawing.Size(120, 22)
        Me.txtDetHoldValue.TabIndex = 7
        Me.txtDetHoldValue.Text = "0"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label317.Location = New System.Drawing.Point(10, 177)
        Me.Label317.Name = "Label317"
    End Sub

#End Region
End Class
