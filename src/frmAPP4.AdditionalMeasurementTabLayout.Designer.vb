Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Label24.Size = New System.Drawing.Size(168, 17)
        Label24.TabIndex = 97
        Label24.Text = "Temp Comp Coeff B(eq2)"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label25.Location = New System.Drawing.Point(393, 189)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(168, 17)
        Label25.TabIndex = 96
        Label25.Text = "Temp Comp Coeff A(eq2)"
        '
        'txtCoefBeq1
        '
        txtCoefBeq1.Location = New System.Drawing.Point(229, 155)
        txtCoefBeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtCoefBeq1.Name = "txtCoefBeq1"
        txtCoefBeq1.Size = New System.Drawing.Size(157, 22)
        txtCoefBeq1.TabIndex = 8
        txtCoefBeq1.Text = "0"
        '
        'btnSubmitTemp
        '
        btnSubmitTemp.Enabled = False
        btnSubmitTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitTemp.Location = New System.Drawing.Point(641, 346)
        btnSubmitTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitTemp.Name = "btnSubmitTemp"
        btnSubmitTemp.Size = New System.Drawing.Size(80, 26)
        btnSubmitTemp.TabIndex = 17
        btnSubmitTemp.Text = "&Submit"
        '
        'txtTempCoFactor
        '
        txtTempCoFactor.Location = New System.Drawing.Point(229, 261)
        txtTempCoFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtTempCoFactor.Name = "txtTempCoFactor"
        txtTempCoFactor.Size = New System.Drawing.Size(157, 22)
        txtTempCoFactor.TabIndex = 14
        txtTempCoFactor.Text = "0"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label21.Location = New System.Drawing.Point(3, 261)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(155, 17)
        Label21.TabIndex = 87
        Label21.Text = "Temp Offset Correction"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label22.Location = New System.Drawing.Point(3, 225)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(169, 17)
        Label22.TabIndex = 86
        Label22.Text = "Temp Comp Coeff D(eq1)"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label23.Location = New System.Drawing.Point(3, 189)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(168, 17)
        Label23.TabIndex = 85
        Label23.Text = "Temp Comp Coeff C(eq1)"
        '
        'txtCoefCeq1
        '
        txtCoefCeq1.Location = New System.Drawing.Point(229, 190)
        txtCoefCeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtCoefCeq1.Name = "txtCoefCeq1"
        txtCoefCeq1.Size = New System.Drawing.Size(157, 22)
        txtCoefCeq1.TabIndex = 10
        txtCoefCeq1.Text = "0"
        '
        'txtCoefAeq1
        '
        txtCoefAeq1.Location = New System.Drawing.Point(229, 120)
        txtCoefAeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtCoefAeq1.Name = "txtCoefAeq1"
        txtCoefAeq1.Size = New System.Drawing.Size(157, 22)
        txtCoefAeq1.TabIndex = 6
        txtCoefAeq1.Text = "0"
        '
        'cboPolyeq2
        '
        cboPolyeq2.ItemHeight = 16
        cboPolyeq2.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20", "Not Used"})
        cboPolyeq2.Location = New System.Drawing.Point(229, 83)
        cboPolyeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboPolyeq2.Name = "cboPolyeq2"
        cboPolyeq2.Size = New System.Drawing.Size(157, 24)
        cboPolyeq2.TabIndex = 4
        cboPolyeq2.Text = "Not Used"
        '
        'cboPolyeq1
        '
        cboPolyeq1.ItemHeight = 16
        cboPolyeq1.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20"})
        cboPolyeq1.Location = New System.Drawing.Point(229, 46)
        cboPolyeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboPolyeq1.Name = "cboPolyeq1"
        cboPolyeq1.Size = New System.Drawing.Size(157, 24)
        cboPolyeq1.TabIndex = 2
        cboPolyeq1.Text = "H2O,<90 C,REF 20"
        '
        'cbxMaterialTypeTC
        '
        cbxMaterialTypeTC.BackColor = System.Drawing.SystemColors.Control
        cbxMaterialTypeTC.Enabled = False
        cbxMaterialTypeTC.ItemHeight = 16
        cbxMaterialTypeTC.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        cbxMaterialTypeTC.Location = New System.Drawing.Point(308, 324)
        cbxMaterialTypeTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMaterialTypeTC.Name = "cbxMaterialTypeTC"
        cbxMaterialTypeTC.Size = New System.Drawing.Size(91, 24)
        cbxMaterialTypeTC.TabIndex = 9
        cbxMaterialTypeTC.Text = "Slurry"
        cbxMaterialTypeTC.Visible = False
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label26.Location = New System.Drawing.Point(3, 9)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(132, 17)
        Label26.TabIndex = 73
        Label26.Text = "Temp. Input Source"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label27.Location = New System.Drawing.Point(3, 45)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(149, 17)
        Label27.TabIndex = 72
        Label27.Text = "Temp Comp Poly(eq1)"
        '
        'Label28
        '
        Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label28.Location = New System.Drawing.Point(110, 322)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(192, 27)
        Label28.TabIndex = 71
        Label28.Text = "Material Type"
        Label28.Visible = False
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label29.Location = New System.Drawing.Point(3, 153)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(168, 17)
        Label29.TabIndex = 70
        Label29.Text = "Temp Comp Coeff B(eq1)"
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label30.Location = New System.Drawing.Point(3, 117)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(168, 17)
        Label30.TabIndex = 69
        Label30.Text = "Temp Comp Coeff A(eq1)"
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label31.Location = New System.Drawing.Point(393, 81)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(185, 17)
        Label31.TabIndex = 68
        Label31.Text = "Reference Temperature(°C)"
        '
        'lblTempHoldTC
        '
        lblTempHoldTC.AutoSize = True
        lblTempHoldTC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblTempHoldTC.Location = New System.Drawing.Point(393, 45)
        lblTempHoldTC.Name = "lblTempHoldTC"
        lblTempHoldTC.Size = New System.Drawing.Size(162, 17)
        lblTempHoldTC.TabIndex = 67
        lblTempHoldTC.Text = "Temp Hold Constant(°C)"
        '
        'cbxTempInputSourceTC
        '
        cbxTempInputSourceTC.ItemHeight = 16
        cbxTempInputSourceTC.Items.AddRange(New Object() {"Not used", "Manual Value", "Detector RTD", "Detector 4-20mA"})
        cbxTempInputSourceTC.Location = New System.Drawing.Point(229, 10)
        cbxTempInputSourceTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxTempInputSourceTC.Name = "cbxTempInputSourceTC"
        cbxTempInputSourceTC.Size = New System.Drawing.Size(157, 24)
        cbxTempInputSourceTC.TabIndex = 0
        cbxTempInputSourceTC.Text = "Not used"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label33.Location = New System.Drawing.Point(3, 81)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(149, 17)
        Label33.TabIndex = 65
        Label33.Text = "Temp Comp Poly(eq2)"
        '
        'txtTempHoldTC
        '
        txtTempHoldTC.Location = New System.Drawing.Point(621, 43)
        txtTempHoldTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtTempHoldTC.Name = "txtTempHoldTC"
        txtTempHoldTC.Size = New System.Drawing.Size(91, 22)
        txtTempHoldTC.TabIndex = 3
        txtTempHoldTC.Text = "0"
        '
        'txtReferenceTemp
        '
        txtReferenceTemp.Location = New System.Drawing.Point(621, 80)
        txtReferenceTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtReferenceTemp.Name = "txtReferenceTemp"
        txtReferenceTemp.Size = New System.Drawing.Size(91, 22)
        txtReferenceTemp.TabIndex = 5
        txtReferenceTemp.Text = "20.0"
        '
        'txtCoefDeq1
        '
        txtCoefDeq1.Location = New System.Drawing.Point(229, 226)
        txtCoefDeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtCoefDeq1.Name = "txtCoefDeq1"
        txtCoefDeq1.Size = New System.Drawing.Size(157, 22)
        txtCoefDeq1.TabIndex = 12
        txtCoefDeq1.Text = "0"
        '
        'TabTimeConstant
        '
        TabTimeConstant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabTimeConstant.Controls.Add(btnRefreshTime)
        TabTimeConstant.Controls.Add(btnSubmitTime)
        TabTimeConstant.Controls.Add(Label15)
        TabTimeConstant.Controls.Add(Label16)
        TabTimeConstant.Controls.Add(ComboBox4)
        TabTimeConstant.Controls.Add(Label18)
        TabTimeConstant.Controls.Add(TextBox1)
        TabTimeConstant.Controls.Add(TextBox5)
        TabTimeConstant.Location = New System.Drawing.Point(4, 28)
        TabTimeConstant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TabTimeConstant.Name = "TabTimeConstant"
        TabTimeConstant.Size = New System.Drawing.Size(739, 388)
        TabTimeConstant.TabIndex = 1
        TabTimeConstant.Text = "Time Constant Setup  "
        TabTimeConstant.UseVisualStyleBackColor = True
        '
        'btnRefreshTime
        '
        btnRefreshTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshTime.Location = New System.Drawing.Point(518, 346)
        btnRefreshTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnRefreshTime.Name = "btnRefreshTime"
        btnRefreshTime.Size = New System.Drawing.Size(80, 26)
        btnRefreshTime.TabIndex = 5
        btnRefreshTime.Text = "&Refresh"
        '
        'btnSubmitTime
        '
        btnSubmitTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitTime.Location = New System.Drawing.Point(641, 346)
        btnSubmitTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitTime.Name = "btnSubmitTime"
        btnSubmitTime.Size = New System.Drawing.Size(80, 26)
        btnSubmitTime.TabIndex = 4
        btnSubmitTime.Text = "&Submit"
        '
        'Label15
        '
        Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label15.Location = New System.Drawing.Point(19, 92)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(238, 28)
        Label15.TabIndex = 52
        Label15.Text = "Alternate Time Constant(sec)"
        '
        'Label16
        '
        Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label16.Location = New System.Drawing.Point(19, 55)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(238, 28)
        Label16.TabIndex = 51
        Label16.Text = "Primary Time Constant(sec)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ComboBox4
        '
        ComboBox4.ItemHeight = 16
        ComboBox4.Items.AddRange(New Object() {"Primary TC", "Alternate TC"})
        ComboBox4.Location = New System.Drawing.Point(263, 21)
        ComboBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        ComboBox4.Name = "ComboBox4"
        ComboBox4.Size = New System.Drawing.Size(144, 24)
        ComboBox4.TabIndex = 1
        ComboBox4.Text = "Primary TC"
        '
        'Label18
        '
        Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label18.Location = New System.Drawing.Point(19, 18)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(238, 28)
        Label18.TabIndex = 49
        Label18.Text = "Use Time Constant"
        '
        'TextBox1
        '
        TextBox1.Location = New System.Drawing.Point(263, 58)
        TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(144, 22)
        TextBox1.TabIndex = 2
        TextBox1.Text = "128"
        TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        TextBox5.Location = New System.Drawing.Point(263, 94)
        TextBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(144, 22)
        TextBox5.TabIndex = 3
        TextBox5.Text = "8"
        TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabAdditionMeas
        '
        TabAdditionMeas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabAdditionMeas.Controls.Add(GroupBox26)
        TabAdditionMeas.Controls.Add(btnRefreshAddition)
        TabAdditionMeas.Controls.Add(btnSubmitAddition)
        TabAdditionMeas.Controls.Add(gbDensity)
        TabAdditionMeas.Controls.Add(gbLevel)
        TabAdditionMeas.Location = New System.Drawing.Point(4, 28)
        TabAdditionMeas.Margin = New System.Windows.Forms.Padding(4)
        TabAdditionMeas.Name = "TabAdditionMeas"
        TabAdditionMeas.Size = New System.Drawing.Size(739, 388)
        TabAdditionMeas.TabIndex = 3
        TabAdditionMeas.Text = "Additional Measurement   "
        TabAdditionMeas.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        GroupBox26.Controls.Add(txtDecimalPlace4)
        GroupBox26.Controls.Add(txtDecimalPlace3)
        GroupBox26.Controls.Add(txtDecimalPlace2)
        GroupBox26.Controls.Add(txtDecimalPlace1)
        GroupBox26.Controls.Add(Label312)
        GroupBox26.Controls.Add(Label311)
        GroupBox26.Controls.Add(Label310)
        GroupBox26.Controls.Add(Label309)
        GroupBox26.Location = New System.Drawing.Point(476, 18)
        GroupBox26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GroupBox26.Name = "GroupBox26"
        GroupBox26.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GroupBox26.Size = New System.Drawing.Size(260, 261)
        GroupBox26.TabIndex = 1
        GroupBox26.TabStop = False
        GroupBox26.Text = "Number of Decimal Places"
        '
        'txtDecimalPlace4
        '
        txtDecimalPlace4.Location = New System.Drawing.Point(188, 152)
        txtDecimalPlace4.Margin = New System.Windows.Forms.Padding(4)
        txtDecimalPlace4.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace4.Name = "txtDecimalPlace4"
        txtDecimalPlace4.Size = New System.Drawing.Size(62, 22)
        txtDecimalPlace4.TabIndex = 3
        txtDecimalPlace4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace3
        '
        txtDecimalPlace3.Location = New System.Drawing.Point(188, 113)
        txtDecimalPlace3.Margin = New System.Windows.Forms.Padding(4)
        txtDecimalPlace3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace3.Name = "txtDecimalPlace3"
        txtDecimalPlace3.Size = New System.Drawing.Size(62, 22)
        txtDecimalPlace3.TabIndex = 2
        txtDecimalPlace3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace2
        '
        txtDecimalPlace2.Location = New System.Drawing.Point(188, 74)
        txtDecimalPlace2.Margin = New System.Windows.Forms.Padding(4)
        txtDecimalPlace2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace2.Name = "txtDecimalPlace2"
        txtDecimalPlace2.Size = New System.Drawing.Size(62, 22)
        txtDecimalPlace2.TabIndex = 1
        txtDecimalPlace2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace1
        '
        txtDecimalPlace1.Location = New System.Drawing.Point(188, 34)
        txtDecimalPlace1.Margin = New System.Windows.Forms.Padding(4)
        txtDecimalPlace1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace1.Name = "txtDecimalPlace1"
        txtDecimalPlace1.Size = New System.Drawing.Size(62, 22)
        txtDecimalPlace1.TabIndex = 0
        txtDecimalPlace1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label312
        '
        Label312.AutoSize = True
        Label312.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label312.Location = New System.Drawing.Point(5, 157)
        Label312.Name = "Label312"
        Label312.Size = New System.Drawing.Size(114, 17)
        Label312.TabIndex = 81
        Label312.Text = "Measurement #4"
        '
        'Label311
        '
        Label311.AutoSize = True
        Label311.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label311.Location = New System.Drawing.Point(5, 116)
        Label311.Name = "Label311"
        Label311.Size = New System.Drawing.Size(114, 17)
        Label311.TabIndex = 80
        Label311.Text = "Measurement #3"
        '
        'Label310
        '
        Label310.AutoSize = True
        Label310.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label310.Location = New System.Drawing.Point(5, 75)
        Label310.Name = "Label310"
        Label310.Size = New System.Drawing.Size(114, 17)
        Label310.TabIndex = 79
        Label310.Text = "Measurement #2"
        '
        'Label309
        '
        Label309.AutoSize = True
        Label309.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label309.Location = New System.Drawing.Point(5, 34)
        Label309.Name = "Label309"
        Label309.Size = New System.Drawing.Size(114, 17)
        Label309.TabIndex = 78
        Label309.Text = "Measurement #1"
        '
        'btnRefreshAddition
        '
        btnRefreshAddition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshAddition.Location = New System.Drawing.Point(518, 346)
        btnRefreshAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnRefreshAddition.Name = "btnRefreshAddition"
        btnRefreshAddition.Size = New System.Drawing.Size(80, 26)
        btnRefreshAddition.TabIndex = 3
        btnRefreshAddition.Text = "&Refresh"
        '
        'btnSubmitAddition
        '
        btnSubmitAddition.Enabled = False
        btnSubmitAddition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitAddition.Location = New System.Drawing.Point(641, 346)
        btnSubmitAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitAddition.Name = "btnSubmitAddition"
        btnSubmitAddition.Size = New System.Drawing.Size(80, 26)
        btnSubmitAddition.TabIndex = 2
        btnSubmitAddition.Text = "&Submit"
        '
        'gbDensity
        '
        gbDensity.Controls.Add(Label82)
        gbDensity.Controls.Add(Label83)
        gbDensity.Controls.Add(txtM4Unit)
        gbDensity.Controls.Add(cbxMeasurement2)
        gbDensity.Controls.Add(txtM3Unit)
        gbDensity.Controls.Add(cbxMaterialTypeAddition)
        gbDensity.Controls.Add(Label94)
        gbDensity.Controls.Add(txtM2Unit)
        gbDensity.Controls.Add(cbxMeasurement4)
        gbDensity.Controls.Add(Label92)
        gbDensity.Controls.Add(Label89)
        gbDensity.Controls.Add(Label88)
        gbDensity.Controls.Add(Label93)
        gbDensity.Controls.Add(cbxMeasurement3)
        gbDensity.Location = New System.Drawing.Point(24, 11)
        gbDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        gbDensity.Name = "gbDensity"
        gbDensity.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        gbDensity.Size = New System.Drawing.Size(447, 278)
        gbDensity.TabIndex = 0
        gbDensity.TabStop = False
        gbDensity.Text = "Measurement Type"
        '
        'Label82
        '
        Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label82.Location = New System.Drawing.Point(5, 27)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(176, 28)
        Label82.TabIndex = 79
        Label82.Text = "Material Type"
        '
        'Label83
        '
        Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label83.Location = New System.Drawing.Point(5, 59)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(176, 28)
        Label83.TabIndex = 77
        Label83.Text = "Measurement #2"
        '
        'txtM4Unit
        '
        txtM4Unit.Enabled = False
        txtM4Unit.Location = New System.Drawing.Point(209, 241)
        txtM4Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtM4Unit.Name = "txtM4Unit"
        txtM4Unit.Size = New System.Drawing.Size(227, 22)
        txtM4Unit.TabIndex = 6
        '
        'cbxMeasurement2
        '
        cbxMeasurement2.ItemHeight = 16
        cbxMeasurement2.Location = New System.Drawing.Point(209, 62)
        cbxMeasurement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement2.Name = "cbxMeasurement2"
        cbxMeasurement2.Size = New System.Drawing.Size(227, 24)
        cbxMeasurement2.TabIndex = 1
        cbxMeasurement2.Text = "Density"
        '
        'txtM3Unit
        '
        txtM3Unit.Enabled = False
        txtM3Unit.Location = New System.Drawing.Point(209, 170)
        txtM3Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtM3Unit.Name = "txtM3Unit"
        txtM3Unit.Size = New System.Drawing.Size(227, 22)
        txtM3Unit.TabIndex = 4
        '
        'cbxMaterialTypeAddition
        '
        cbxMaterialTypeAddition.Enabled = False
        cbxMaterialTypeAddition.ItemHeight = 16
        cbxMaterialTypeAddition.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        cbxMaterialTypeAddition.Location = New System.Drawing.Point(209, 27)
        cbxMaterialTypeAddition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMaterialTypeAddition.Name = "cbxMaterialTypeAddition"
        cbxMaterialTypeAddition.Size = New System.Drawing.Size(227, 24)
        cbxMaterialTypeAddition.TabIndex = 0
        cbxMaterialTypeAddition.Text = "Slurry"
        '
        'Label94
        '
        Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label94.Location = New System.Drawing.Point(5, 246)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(204, 27)
        Label94.TabIndex = 96
        Label94.Text = "Measurement #4 Unit"
        '
        'txtM2Unit
        '
        txtM2Unit.Enabled = False
        txtM2Unit.Location = New System.Drawing.Point(209, 95)
        txtM2Unit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtM2Unit.Name = "txtM2Unit"
        txtM2Unit.Size = New System.Drawing.Size(227, 22)
        txtM2Unit.TabIndex = 2
        '
        'cbxMeasurement4
        '
        cbxMeasurement4.ItemHeight = 16
        cbxMeasurement4.Location = New System.Drawing.Point(209, 206)
        cbxMeasurement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement4.Name = "cbxMeasurement4"
        cbxMeasurement4.Size = New System.Drawing.Size(227, 24)
        cbxMeasurement4.TabIndex = 5
        cbxMeasurement4.Text = "Density"
        '
        'Label92
        '
        Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label92.Location = New System.Drawing.Point(5, 98)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(204, 27)
        Label92.TabIndex = 90
        Label92.Text = "Measurement #2 Unit"
        '
        'Label89
        '
        Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label89.Location = New System.Drawing.Point(5, 210)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(180, 28)
        Label89.TabIndex = 85
        Label89.Text = "Measurement #4"
        '
        'Label88
        '
        Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label88.Location = New System.Drawing.Point(5, 134)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(176, 28)
        Label88.TabIndex = 81
        Label88.Text = "Measurement #3"
        '
        'Label93
        '
        Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label93.Location = New System.Drawing.Point(5, 174)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(204, 27)
        Label93.TabIndex = 92
        Label93.Text = "Measurement #3  Unit"
        '
        'cbxMeasurement3
        '
        cbxMeasurement3.ItemHeight = 16
        cbxMeasurement3.Location = New System.Drawing.Point(209, 129)
        cbxMeasurement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement3.Name = "cbxMeasurement3"
        cbxMeasurement3.Size = New System.Drawing.Size(227, 24)
        cbxMeasurement3.TabIndex = 3
        cbxMeasurement3.Text = "Density"
        '
        'gbLevel
        '
        gbLevel.Controls.Add(txtMaxSpan4)
        gbLevel.Controls.Add(Label340)
        gbLevel.Controls.Add(txtMinSpan4)
        gbLevel.Controls.Add(Label341)
        gbLevel.Controls.Add(txtMaxSpan3)
        gbLevel.Controls.Add(Label338)
        gbLevel.Controls.Add(txtMinSpan3)
        gbLevel.Controls.Add(Label339)
        gbLevel.Controls.Add(txtMaxSpan2)
        gbLevel.Controls.Add(Label334)
        gbLevel.Controls.Add(txtMinSpan2)
        gbLevel.Controls.Add(Label335)
        gbLevel.Controls.Add(cbxLevelUnit2)
        gbLevel.Controls.Add(Label4)
        gbLevel.Controls.Add(cbxLevelUnit4)
        gbLevel.Controls.Add(Label46)
        gbLevel.Controls.Add(Label67)
        gbLevel.Controls.Add(cbxLevelUnit3)
        gbLevel.Location = New System.Drawing.Point(3, 11)
        gbLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        gbLevel.Name = "gbLevel"
        gbLevel.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        gbLevel.Size = New System.Drawing.Size(457, 278)
        gbLevel.TabIndex = 0
        gbLevel.TabStop = False
        gbLevel.Text = "Measurement Type"
        '
        'txtMaxSpan4
        '
        txtMaxSpan4.Location = New System.Drawing.Point(271, 248)
        txtMaxSpan4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMaxSpan4.Name = "txtMaxSpan4"
        txtMaxSpan4.Size = New System.Drawing.Size(171, 22)
        txtMaxSpan4.TabIndex = 8
        txtMaxSpan4.Text = "0"
        '
        'Label340
        '
        Label340.AutoSize = True
        Label340.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label340.Location = New System.Drawing.Point(5, 246)
        Label340.Name = "Label340"
        Label340.Size = New System.Drawing.Size(213, 17)
        Label340.TabIndex = 108
        Label340.Text = "Measurement #4 Maximum Span"
        '
        'txtMinSpan4
        '
        txtMinSpan4.Location = New System.Drawing.Point(271, 221)
        txtMinSpan4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMinSpan4.Name = "txtMinSpan4"
        txtMinSpan4.Size = New System.Drawing.Size(171, 22)
        txtMinSpan4.TabIndex = 7
        txtMinSpan4.Text = "0"
        '
        'Label341
        '
        Label341.AutoSize = True
        Label341.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label341.Location = New System.Drawing.Point(5, 218)
        Label341.Name = "Label341"
        Label341.Size = New System.Drawing.Size(210, 17)
        Label341.TabIndex = 106
        Label341.Text = "Measurement #4 Minimum Span"
        '
        'txtMaxSpan3
        '
        txtMaxSpan3.Location = New System.Drawing.Point(271, 165)
        txtMaxSpan3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMaxSpan3.Name = "txtMaxSpan3"
        txtMaxSpan3.Size = New System.Drawing.Size(171, 22)
        txtMaxSpan3.TabIndex = 5
        txtMaxSpan3.Text = "0"
        '
        'Label338
        '
        Label338.AutoSize = True
        Label338.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label338.Location = New System.Drawing.Point(5, 164)
        Label338.Name = "Label338"
        Label338.Size = New System.Drawing.Size(213, 17)
        Label338.TabIndex = 104
        Label338.Text = "Measurement #3 Maximum Span"
        '
        'txtMinSpan3
        '
        txtMinSpan3.Location = New System.Drawing.Point(271, 138)
        txtMinSpan3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMinSpan3.Name = "txtMinSpan3"
        txtMinSpan3.Size = New System.Drawing.Size(171, 22)
        txtMinSpan3.TabIndex = 4
        txtMinSpan3.Text = "0"
        '
        'Label339
        '
        Label339.AutoSize = True
        Label339.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label339.Location = New System.Drawing.Point(5, 137)
        Label339.Name = "Label339"
        Label339.Size = New System.Drawing.Size(210, 17)
        Label339.TabIndex = 102
        Label339.Text = "Measurement #3 Minimum Span"
        '
        'txtMaxSpan2
        '
        txtMaxSpan2.Location = New System.Drawing.Point(271, 82)
        txtMaxSpan2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMaxSpan2.Name = "txtMaxSpan2"
        txtMaxSpan2.Size = New System.Drawing.Size(171, 22)
        txtMaxSpan2.TabIndex = 2
        txtMaxSpan2.Text = "0"
        '
        'Label334
        '
        Label334.AutoSize = True
        Label334.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label334.Location = New System.Drawing.Point(5, 82)
        Label334.Name = "Label334"
        Label334.Size = New System.Drawing.Size(213, 17)
        Label334.TabIndex = 100
        Label334.Text = "Measurement #2 Maximum Span"
        '
        'txtMinSpan2
        '
        txtMinSpan2.Location = New System.Drawing.Point(271, 54)
        txtMinSpan2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMinSpan2.Name = "txtMinSpan2"
        txtMinSpan2.Size = New System.Drawing.Size(171, 22)
        txtMinSpan2.TabIndex = 1
        txtMinSpan2.Text = "0"
        '
        'Label335
        '
        Label335.AutoSize = True
        Label335.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label335.Location = New System.Drawing.Point(5, 55)
        Label335.Name = "Label335"
        Label335.Size = New System.Drawing.Size(210, 17)
        Label335.TabIndex = 98
        Label335.Text = "Measurement #2 Minimum Span"
        '
        'cbxLevelUnit2
        '
        cbxLevelUnit2.ItemHeight = 16
        cbxLevelUnit2.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        cbxLevelUnit2.Location = New System.Drawing.Point(271, 26)
        cbxLevelUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxLevelUnit2.Name = "cbxLevelUnit2"
        cbxLevelUnit2.Size = New System.Drawing.Size(171, 24)
        cbxLevelUnit2.TabIndex = 0
        cbxLevelUnit2.Text = "%"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(5, 191)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(143, 17)
        Label4.TabIndex = 96
        Label4.Text = "Measurement #4 Unit"
        '
        'cbxLevelUnit4
        '
        cbxLevelUnit4.ItemHeight = 16
        cbxLevelUnit4.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        cbxLevelUnit4.Location = New System.Drawing.Point(271, 192)
        cbxLevelUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxLevelUnit4.Name = "cbxLevelUnit4"
        cbxLevelUnit4.Size = New System.Drawing.Size(171, 24)
        cbxLevelUnit4.TabIndex = 6
        cbxLevelUnit4.Text = "%"
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label46.Location = New System.Drawing.Point(5, 28)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(143, 17)
        Label46.TabIndex = 90
        Label46.Text = "Measurement #2 Unit"
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label67.Location = New System.Drawing.Point(5, 110)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(147, 17)
        Label67.TabIndex = 92
        Label67.Text = "Measurement #3  Unit"
        '
        'cbxLevelUnit3
        '
        cbxLevelUnit3.ItemHeight = 16
        cbxLevelUnit3.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        cbxLevelUnit3.Location = New System.Drawing.Point(271, 109)
        cbxLevelUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxLevelUnit3.Name = "cbxLevelUnit3"
        cbxLevelUnit3.Size = New System.Drawing.Size(171, 24)
        cbxLevelUnit3.TabIndex = 3
        cbxLevelUnit3.Text = "%"
        '
        'TabGeneral
        '
        TabGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabGeneral.Controls.Add(Label62)
        TabGeneral.Controls.Add(txtTotalRawCount)
        TabGeneral.Controls.Add(Label63)
        TabGeneral.Controls.Add(txtTotalFileredCount)
        TabGeneral.Controls.Add(btnRefreshGeneral)
        TabGeneral.Controls.Add(btnSubmitGeneral)
        TabGeneral.Controls.Add(Label313)
        TabGeneral.Controls.Add(txtDetOverRangeLimit)
        TabGeneral.Controls.Add(Label314)
        TabGeneral.Controls.Add(txtDetUnderRangeLimit)
        TabGeneral.Controls.Add(txtSourceAssay)
        TabGeneral.Controls.Add(Label315)
        TabGeneral.Controls.Add(txtBKGCounts)
        TabGeneral.Controls.Add(cbxDetHoldMode)
        TabGeneral.Controls.Add(Label316)
        TabGeneral.Controls.Add(txtDetHoldValue)
        TabGeneral.Controls.Add(Label317)
        TabGeneral.Controls.Add(txtSourceActivity)
        TabGeneral.Controls.Add(Label319)
        TabGeneral.Controls.Add(Label321)
        TabGeneral.Controls.Add(cbxSourceType)
        TabGeneral.Controls.Add(txtSourceTag)
        TabGeneral.Controls.Add(Label322)
        TabGeneral.Controls.Add(txtSourceSerial)
        TabGeneral.Controls.Add(Label323)
        TabGeneral.Controls.Add(Label324)
        TabGeneral.Controls.Add(Label325)
        TabGeneral.Controls.Add(txtHalfLife)
        TabGeneral.Location = New System.Drawing.Point(4, 28)
        TabGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TabGeneral.Name = "TabGeneral"
        TabGeneral.Size = New System.Drawing.Size(739, 388)
        TabGeneral.TabIndex = 5
        TabGeneral.Text = "General"
        TabGeneral.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label62.Location = New System.Drawing.Point(10, 317)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(178, 17)
        Label62.TabIndex = 311
        Label62.Text = "Total Raw Data Count(cps)"
        Label62.Visible = False
        '
        'txtTotalRawCount
        '
        txtTotalRawCount.Location = New System.Drawing.Point(356, 318)
        txtTotalRawCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtTotalRawCount.Name = "txtTotalRawCount"
        txtTotalRawCount.Size = New System.Drawing.Size(120, 22)
        txtTotalRawCount.TabIndex = 11
        txtTotalRawCount.Text = "0"
        txtTotalRawCount.Visible = False
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label63.Location = New System.Drawing.Point(10, 345)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(198, 17)
        Label63.TabIndex = 309
        Label63.Text = "Total Filtered Data Count(cps)"
        Label63.Visible = False
        '
        'txtTotalFileredCount
        '
        txtTotalFileredCount.Location = New System.Drawing.Point(356, 346)
        txtTotalFileredCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtTotalFileredCount.Name = "txtTotalFileredCount"
        txtTotalFileredCount.Size = New System.Drawing.Size(120, 22)
        txtTotalFileredCount.TabIndex = 12
        txtTotalFileredCount.Text = "0"
        txtTotalFileredCount.Visible = False
        '
        'btnRefreshGeneral
        '
        btnRefreshGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshGeneral.Location = New System.Drawing.Point(518, 346)
        btnRefreshGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnRefreshGeneral.Name = "btnRefreshGeneral"
        btnRefreshGeneral.Size = New System.Drawing.Size(80, 26)
        btnRefreshGeneral.TabIndex = 14
        btnRefreshGeneral.Text = "&Refresh"
        '
        'btnSubmitGeneral
        '
        btnSubmitGeneral.Enabled = False
        btnSubmitGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitGeneral.Location = New System.Drawing.Point(641, 346)
        btnSubmitGeneral.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitGeneral.Name = "btnSubmitGeneral"
        btnSubmitGeneral.Size = New System.Drawing.Size(80, 26)
        btnSubmitGeneral.TabIndex = 13
        btnSubmitGeneral.Text = "&Submit"
        '
        'Label313
        '
        Label313.AutoSize = True
        Label313.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label313.Location = New System.Drawing.Point(10, 289)
        Label313.Name = "Label313"
        Label313.Size = New System.Drawing.Size(199, 17)
        Label313.TabIndex = 305
        Label313.Text = "Detector over range limit (cps)"
        '
        'txtDetOverRangeLimit
        '
        txtDetOverRangeLimit.Location = New System.Drawing.Point(356, 290)
        txtDetOverRangeLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetOverRangeLimit.Name = "txtDetOverRangeLimit"
        txtDetOverRangeLimit.Size = New System.Drawing.Size(120, 22)
        txtDetOverRangeLimit.TabIndex = 10
        txtDetOverRangeLimit.Text = "0"
        '
        'Label314
        '
        Label314.AutoSize = True
        Label314.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label314.Location = New System.Drawing.Point(10, 261)
        Label314.Name = "Label314"
        Label314.Size = New System.Drawing.Size(208, 17)
        Label314.TabIndex = 303
        Label314.Text = "Detector under range limit (cps)"
        '
        'txtDetUnderRangeLimit
        '
        txtDetUnderRangeLimit.Location = New System.Drawing.Point(356, 262)
        txtDetUnderRangeLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetUnderRangeLimit.Name = "txtDetUnderRangeLimit"
        txtDetUnderRangeLimit.Size = New System.Drawing.Size(120, 22)
        txtDetUnderRangeLimit.TabIndex = 9
        txtDetUnderRangeLimit.Text = "0"
        '
        'txtSourceAssay
        '
        txtSourceAssay.Location = New System.Drawing.Point(357, 92)
        txtSourceAssay.Margin = New System.Windows.Forms.Padding(4)
        txtSourceAssay.Mask = "00/00"
        txtSourceAssay.Name = "txtSourceAssay"
        txtSourceAssay.Size = New System.Drawing.Size(120, 22)
        txtSourceAssay.TabIndex = 3
        txtSourceAssay.Text = "0112"
        '
        'Label315
        '
        Label315.AutoSize = True
        Label315.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label315.Location = New System.Drawing.Point(10, 233)
        Label315.Name = "Label315"
        Label315.Size = New System.Drawing.Size(168, 17)
        Label315.TabIndex = 300
        Label315.Text = "Total Background Counts"
        '
        'txtBKGCounts
        '
        txtBKGCounts.Location = New System.Drawing.Point(356, 234)
        txtBKGCounts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtBKGCounts.Name = "txtBKGCounts"
        txtBKGCounts.Size = New System.Drawing.Size(120, 22)
        txtBKGCounts.TabIndex = 8
        txtBKGCounts.Text = "0"
        '
        'cbxDetHoldMode
        '
        cbxDetHoldMode.FormattingEnabled = True
        cbxDetHoldMode.Items.AddRange(New Object() {"Live", "Hold"})
        cbxDetHoldMode.Location = New System.Drawing.Point(356, 176)
        cbxDetHoldMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDetHoldMode.Name = "cbxDetHoldMode"
        cbxDetHoldMode.Size = New System.Drawing.Size(120, 24)
        cbxDetHoldMode.TabIndex = 6
        cbxDetHoldMode.Text = "Live"
        '
        'Label316
        '
        Label316.AutoSize = True
        Label316.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label316.Location = New System.Drawing.Point(10, 205)
        Label316.Name = "Label316"
        Label316.Size = New System.Drawing.Size(217, 17)
        Label316.TabIndex = 299
        Label316.Text = "Detector Data Counts Hold Value"
        '
        'txtDetHoldValue
        '
        txtDetHoldValue.Location = New System.Drawing.Point(356, 206)
        txtDetHoldValue.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetHoldValue.Name = "txtDetHoldValue"
        txtDetHoldValue.Size = New System.Drawing.Size(120, 22)
        txtDetHoldValue.TabIndex = 7
    End Sub

End Class
