Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TabDensitySetup.Controls.Add(Me.txtSolidGravity)
        Me.TabDensitySetup.Controls.Add(Me.txtCarrierGravity)
        Me.TabDensitySetup.Controls.Add(Me.lblSolidGravity)
        Me.TabDensitySetup.Controls.Add(Me.lblSolPolyD)
        Me.TabDensitySetup.Controls.Add(Me.lblSolPolyC)
        Me.TabDensitySetup.Controls.Add(Me.txtSolPolyC)
        Me.TabDensitySetup.Controls.Add(Me.txtSolPolyA)
        Me.TabDensitySetup.Controls.Add(Me.cbxStructureUnit)
        Me.TabDensitySetup.Controls.Add(Me.cbxPrimary)
        Me.TabDensitySetup.Controls.Add(Me.lblStructureUnit)
        Me.TabDensitySetup.Controls.Add(Me.lblPrimary)
        Me.TabDensitySetup.Controls.Add(Me.lblSolPolyB)
        Me.TabDensitySetup.Controls.Add(Me.lblSolPolyA)
        Me.TabDensitySetup.Controls.Add(Me.cbxSourceHead)
        Me.TabDensitySetup.Controls.Add(Me.lblSourceHead)
        Me.TabDensitySetup.Controls.Add(Me.txtSolPolyD)
        Me.TabDensitySetup.Location = New System.Drawing.Point(4, 28)
        Me.TabDensitySetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabDensitySetup.Name = "TabDensitySetup"
        Me.TabDensitySetup.Size = New System.Drawing.Size(739, 388)
        Me.TabDensitySetup.TabIndex = 0
        Me.TabDensitySetup.Text = "Density  "
        Me.TabDensitySetup.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnSubmitMaterialType)
        Me.Panel6.Controls.Add(Me.lblMaterialType)
        Me.Panel6.Controls.Add(Me.cbxMaterialType)
        Me.Panel6.Controls.Add(Me.lblSolType)
        Me.Panel6.Controls.Add(Me.cbxSolType)
        Me.Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(1, 2)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(717, 70)
        Me.Panel6.TabIndex = 93
        '
        'btnSubmitMaterialType
        '
        Me.btnSubmitMaterialType.Enabled = False
        Me.btnSubmitMaterialType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitMaterialType.Location = New System.Drawing.Point(614, 6)
        Me.btnSubmitMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitMaterialType.Name = "btnSubmitMaterialType"
        Me.btnSubmitMaterialType.Size = New System.Drawing.Size(77, 28)
        Me.btnSubmitMaterialType.TabIndex = 2
        Me.btnSubmitMaterialType.Text = "&Submit"
        '
        'lblMaterialType
        '
        Me.lblMaterialType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaterialType.Location = New System.Drawing.Point(3, 11)
        Me.lblMaterialType.Name = "lblMaterialType"
        Me.lblMaterialType.Size = New System.Drawing.Size(176, 20)
        Me.lblMaterialType.TabIndex = 39
        Me.lblMaterialType.Text = "Material Type"
        '
        'cbxMaterialType
        '
        Me.cbxMaterialType.ItemHeight = 16
        Me.cbxMaterialType.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialType.Location = New System.Drawing.Point(181, 11)
        Me.cbxMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialType.Name = "cbxMaterialType"
        Me.cbxMaterialType.Size = New System.Drawing.Size(155, 24)
        Me.cbxMaterialType.TabIndex = 0
        Me.cbxMaterialType.Text = "Slurry"
        '
        'lblSolType
        '
        Me.lblSolType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolType.Location = New System.Drawing.Point(3, 39)
        Me.lblSolType.Name = "lblSolType"
        Me.lblSolType.Size = New System.Drawing.Size(176, 27)
        Me.lblSolType.TabIndex = 42
        Me.lblSolType.Text = "Solution Type"
        '
        'cbxSolType
        '
        Me.cbxSolType.ItemHeight = 16
        Me.cbxSolType.Items.AddRange(New Object() {"Suc 0-100%", "D-Fruc 0-60%", "D-Gluc 0-10%", "NaCl 0-50%", "NaOH 0-50%", "KCl 0-24%", "KOH 0-52%", "HCl 0-40%", "H3PO3 0-40%", "A-Lac 0-18%", "H-Lac 0-18%", "User defined"})
        Me.cbxSolType.Location = New System.Drawing.Point(181, 42)
        Me.cbxSolType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSolType.Name = "cbxSolType"
        Me.cbxSolType.Size = New System.Drawing.Size(155, 24)
        Me.cbxSolType.TabIndex = 1
        Me.cbxSolType.Text = "NaCl 0-50%"
        '
        'cbxDensityUnit
        '
        Me.cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit.ItemHeight = 16
        Me.cbxDensityUnit.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv", "Degree Twaddle"})
        Me.cbxDensityUnit.Location = New System.Drawing.Point(570, 198)
        Me.cbxDensityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit.Name = "cbxDensityUnit"
        Me.cbxDensityUnit.Size = New System.Drawing.Size(148, 24)
        Me.cbxDensityUnit.TabIndex = 12
        Me.cbxDensityUnit.Text = "g/cc"
        '
        'cbxisotope
        '
        Me.cbxisotope.ItemHeight = 16
        Me.cbxisotope.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxisotope.Location = New System.Drawing.Point(184, 116)
        Me.cbxisotope.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxisotope.Name = "cbxisotope"
        Me.cbxisotope.Size = New System.Drawing.Size(155, 24)
        Me.cbxisotope.TabIndex = 5
        Me.cbxisotope.Text = "Cs137"
        '
        'lblSolidMAC
        '
        Me.lblSolidMAC.AutoSize = True
        Me.lblSolidMAC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolidMAC.Location = New System.Drawing.Point(348, 174)
        Me.lblSolidMAC.Name = "lblSolidMAC"
        Me.lblSolidMAC.Size = New System.Drawing.Size(163, 17)
        Me.lblSolidMAC.TabIndex = 92
        Me.lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(3, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 17)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Isotope"
        '
        'lblCarrierMAC
        '
        Me.lblCarrierMAC.AutoSize = True
        Me.lblCarrierMAC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCarrierMAC.Location = New System.Drawing.Point(348, 145)
        Me.lblCarrierMAC.Name = "lblCarrierMAC"
        Me.lblCarrierMAC.Size = New System.Drawing.Size(175, 17)
        Me.lblCarrierMAC.TabIndex = 91
        Me.lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
        '
        'txtCarrierMAC
        '
        Me.txtCarrierMAC.Location = New System.Drawing.Point(570, 141)
        Me.txtCarrierMAC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCarrierMAC.Name = "txtCarrierMAC"
        Me.txtCarrierMAC.Size = New System.Drawing.Size(148, 22)
        Me.txtCarrierMAC.TabIndex = 8
        Me.txtCarrierMAC.Text = "0.086"
        '
        'txtSolidMAC
        '
        Me.txtSolidMAC.Location = New System.Drawing.Point(570, 170)
        Me.txtSolidMAC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolidMAC.Name = "txtSolidMAC"
        Me.txtSolidMAC.Size = New System.Drawing.Size(148, 22)
        Me.txtSolidMAC.TabIndex = 10
        Me.txtSolidMAC.Text = "0.077"
        '
        'lblDensityUnit2
        '
        Me.lblDensityUnit2.AutoSize = True
        Me.lblDensityUnit2.Location = New System.Drawing.Point(300, 327)
        Me.lblDensityUnit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDensityUnit2.Name = "lblDensityUnit2"
        Me.lblDensityUnit2.Size = New System.Drawing.Size(34, 17)
        Me.lblDensityUnit2.TabIndex = 87
        Me.lblDensityUnit2.Text = "g/cc"
        Me.lblDensityUnit2.Visible = False
        '
        'lblDensityUnit
        '
        Me.lblDensityUnit.AutoSize = True
        Me.lblDensityUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDensityUnit.Location = New System.Drawing.Point(348, 204)
        Me.lblDensityUnit.Name = "lblDensityUnit"
        Me.lblDensityUnit.Size = New System.Drawing.Size(142, 17)
        Me.lblDensityUnit.TabIndex = 86
        Me.lblDensityUnit.Text = "Density Unit(Primary)"
        '
        'btnRefreshD
        '
        Me.btnRefreshD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshD.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshD.Name = "btnRefreshD"
        Me.btnRefreshD.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshD.TabIndex = 18
        Me.btnRefreshD.Text = "&Refresh"
        '
        'lblPipeIDUnit
        '
        Me.lblPipeIDUnit.AutoSize = True
        Me.lblPipeIDUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPipeIDUnit.Location = New System.Drawing.Point(274, 327)
        Me.lblPipeIDUnit.Name = "lblPipeIDUnit"
        Me.lblPipeIDUnit.Size = New System.Drawing.Size(19, 17)
        Me.lblPipeIDUnit.TabIndex = 65
        Me.lblPipeIDUnit.Text = "in"
        Me.lblPipeIDUnit.Visible = False
        '
        'txtSolPolyB
        '
        Me.txtSolPolyB.Location = New System.Drawing.Point(184, 206)
        Me.txtSolPolyB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyB.Name = "txtSolPolyB"
        Me.txtSolPolyB.Size = New System.Drawing.Size(155, 22)
        Me.txtSolPolyB.TabIndex = 11
        Me.txtSolPolyB.Text = "0"
        '
        'btnSubmitD
        '
        Me.btnSubmitD.Enabled = False
        Me.btnSubmitD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitD.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitD.Name = "btnSubmitD"
        Me.btnSubmitD.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitD.TabIndex = 17
        Me.btnSubmitD.Text = "&Submit"
        '
        'txtPipeID
        '
        Me.txtPipeID.Location = New System.Drawing.Point(570, 259)
        Me.txtPipeID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPipeID.Name = "txtPipeID"
        Me.txtPipeID.Size = New System.Drawing.Size(148, 22)
        Me.txtPipeID.TabIndex = 16
        Me.txtPipeID.Text = "0"
        '
        'lblCarrierGravity
        '
        Me.lblCarrierGravity.AutoSize = True
        Me.lblCarrierGravity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCarrierGravity.Location = New System.Drawing.Point(348, 86)
        Me.lblCarrierGravity.Name = "lblCarrierGravity"
        Me.lblCarrierGravity.Size = New System.Drawing.Size(132, 17)
        Me.lblCarrierGravity.TabIndex = 35
        Me.lblCarrierGravity.Text = "Carrier Density g/cc"
        '
        'lblPipeID
        '
        Me.lblPipeID.AutoSize = True
        Me.lblPipeID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPipeID.Location = New System.Drawing.Point(348, 263)
        Me.lblPipeID.Name = "lblPipeID"
        Me.lblPipeID.Size = New System.Drawing.Size(138, 17)
        Me.lblPipeID.TabIndex = 56
        Me.lblPipeID.Text = "Pipe Inside Diameter"
        '
        'txtSolidGravity
        '
        Me.txtSolidGravity.Location = New System.Drawing.Point(570, 112)
        Me.txtSolidGravity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolidGravity.Name = "txtSolidGravity"
        Me.txtSolidGravity.Size = New System.Drawing.Size(148, 22)
        Me.txtSolidGravity.TabIndex = 6
        Me.txtSolidGravity.Text = "2.65"
        '
        'txtCarrierGravity
        '
        Me.txtCarrierGravity.Location = New System.Drawing.Point(570, 83)
        Me.txtCarrierGravity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCarrierGravity.Name = "txtCarrierGravity"
        Me.txtCarrierGravity.Size = New System.Drawing.Size(148, 22)
        Me.txtCarrierGravity.TabIndex = 4
        Me.txtCarrierGravity.Text = "1"
        '
        'lblSolidGravity
        '
        Me.lblSolidGravity.AutoSize = True
        Me.lblSolidGravity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolidGravity.Location = New System.Drawing.Point(349, 115)
        Me.lblSolidGravity.Name = "lblSolidGravity"
        Me.lblSolidGravity.Size = New System.Drawing.Size(120, 17)
        Me.lblSolidGravity.TabIndex = 36
        Me.lblSolidGravity.Text = "Solid Density g/cc"
        '
        'lblSolPolyD
        '
        Me.lblSolPolyD.AutoSize = True
        Me.lblSolPolyD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyD.Location = New System.Drawing.Point(3, 263)
        Me.lblSolPolyD.Name = "lblSolPolyD"
        Me.lblSolPolyD.Size = New System.Drawing.Size(141, 17)
        Me.lblSolPolyD.TabIndex = 54
        Me.lblSolPolyD.Text = "Solution Poly D Coeff"
        '
        'lblSolPolyC
        '
        Me.lblSolPolyC.AutoSize = True
        Me.lblSolPolyC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyC.Location = New System.Drawing.Point(3, 234)
        Me.lblSolPolyC.Name = "lblSolPolyC"
        Me.lblSolPolyC.Size = New System.Drawing.Size(140, 17)
        Me.lblSolPolyC.TabIndex = 53
        Me.lblSolPolyC.Text = "Solution Poly C Coeff"
        '
        'txtSolPolyC
        '
        Me.txtSolPolyC.Location = New System.Drawing.Point(184, 234)
        Me.txtSolPolyC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyC.Name = "txtSolPolyC"
        Me.txtSolPolyC.Size = New System.Drawing.Size(155, 22)
        Me.txtSolPolyC.TabIndex = 13
        Me.txtSolPolyC.Text = "0"
        '
        'txtSolPolyA
        '
        Me.txtSolPolyA.Location = New System.Drawing.Point(184, 177)
        Me.txtSolPolyA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyA.Name = "txtSolPolyA"
        Me.txtSolPolyA.Size = New System.Drawing.Size(155, 22)
        Me.txtSolPolyA.TabIndex = 9
        Me.txtSolPolyA.Text = "0"
        '
        'cbxStructureUnit
        '
        Me.cbxStructureUnit.ItemHeight = 16
        Me.cbxStructureUnit.Items.AddRange(New Object() {"cm", "mm", "in", "ft", "yd", "m"})
        Me.cbxStructureUnit.Location = New System.Drawing.Point(570, 229)
        Me.cbxStructureUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxStructureUnit.Name = "cbxStructureUnit"
        Me.cbxStructureUnit.Size = New System.Drawing.Size(148, 24)
        Me.cbxStructureUnit.TabIndex = 14
        Me.cbxStructureUnit.Text = "in"
        '
        'cbxPrimary
        '
        Me.cbxPrimary.ItemHeight = 16
        Me.cbxPrimary.Location = New System.Drawing.Point(184, 146)
        Me.cbxPrimary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPrimary.Name = "cbxPrimary"
        Me.cbxPrimary.Size = New System.Drawing.Size(155, 24)
        Me.cbxPrimary.TabIndex = 7
        Me.cbxPrimary.Text = "Density"
        '
        'lblStructureUnit
        '
        Me.lblStructureUnit.AutoSize = True
        Me.lblStructureUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStructureUnit.Location = New System.Drawing.Point(349, 234)
        Me.lblStructureUnit.Name = "lblStructureUnit"
        Me.lblStructureUnit.Size = New System.Drawing.Size(65, 17)
        Me.lblStructureUnit.TabIndex = 43
        Me.lblStructureUnit.Text = "Pipe Unit"
        '
        'lblPrimary
        '
        Me.lblPrimary.AutoSize = True
        Me.lblPrimary.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPrimary.Location = New System.Drawing.Point(3, 145)
        Me.lblPrimary.Name = "lblPrimary"
        Me.lblPrimary.Size = New System.Drawing.Size(146, 17)
        Me.lblPrimary.TabIndex = 40
        Me.lblPrimary.Text = "Primary measurement"
        '
        'lblSolPolyB
        '
        Me.lblSolPolyB.AutoSize = True
        Me.lblSolPolyB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyB.Location = New System.Drawing.Point(3, 204)
        Me.lblSolPolyB.Name = "lblSolPolyB"
        Me.lblSolPolyB.Size = New System.Drawing.Size(140, 17)
        Me.lblSolPolyB.TabIndex = 38
        Me.lblSolPolyB.Text = "Solution Poly B Coeff"
        '
        'lblSolPolyA
        '
        Me.lblSolPolyA.AutoSize = True
        Me.lblSolPolyA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyA.Location = New System.Drawing.Point(3, 174)
        Me.lblSolPolyA.Name = "lblSolPolyA"
        Me.lblSolPolyA.Size = New System.Drawing.Size(140, 17)
        Me.lblSolPolyA.TabIndex = 37
        Me.lblSolPolyA.Text = "Solution Poly A Coeff"
        '
        'cbxSourceHead
        '
        Me.cbxSourceHead.IntegralHeight = False
        Me.cbxSourceHead.ItemHeight = 16
        Me.cbxSourceHead.Items.AddRange(New Object() {"5176 source head", "5190 source head", "5193 source head", "5200 source head", "5201 source head", "5202 source head", "5203 source head", "5204 source head", "5206 source head", "5207 source head", "5208 source head", "5210 source head", "5211 source head", "6000 source head"})
        Me.cbxSourceHead.Location = New System.Drawing.Point(184, 86)
        Me.cbxSourceHead.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceHead.Name = "cbxSourceHead"
        Me.cbxSourceHead.Size = New System.Drawing.Size(155, 24)
        Me.cbxSourceHead.TabIndex = 3
        Me.cbxSourceHead.Text = "5201 source head"
        '
        'lblSourceHead
        '
        Me.lblSourceHead.AutoSize = True
        Me.lblSourceHead.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSourceHead.Location = New System.Drawing.Point(3, 86)
        Me.lblSourceHead.Name = "lblSourceHead"
        Me.lblSourceHead.Size = New System.Drawing.Size(95, 17)
        Me.lblSourceHead.TabIndex = 33
        Me.lblSourceHead.Text = "Source Head "
        '
        'txtSolPolyD
        '
        Me.txtSolPolyD.Location = New System.Drawing.Point(184, 263)
        Me.txtSolPolyD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyD.Name = "txtSolPolyD"
        Me.txtSolPolyD.Size = New System.Drawing.Size(155, 22)
        Me.txtSolPolyD.TabIndex = 15
        Me.txtSolPolyD.Text = "0"
        '
        'TabInputConfig
        '
        Me.TabInputConfig.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabInputConfig.Controls.Add(Me.Label274)
        Me.TabInputConfig.Controls.Add(Me.txtBulkDensityValue)
        Me.TabInputConfig.Controls.Add(Me.cbxBulkSolidsFlowUnit)
        Me.TabInputConfig.Controls.Add(Me.Label273)
        Me.TabInputConfig.Controls.Add(Me.btnRefreshDet1)
        Me.TabInputConfig.Controls.Add(Me.btnSubmitDet1)
        Me.TabInputConfig.Controls.Add(Me.cbxVelocityUnit)
        Me.TabInputConfig.Controls.Add(Me.Label124)
        Me.TabInputConfig.Controls.Add(Me.cbxDensityUnitOther)
        Me.TabInputConfig.Controls.Add(Me.Label164)
        Me.TabInputConfig.Controls.Add(Me.cbxPressUnit)
        Me.TabInputConfig.Controls.Add(Me.Label165)
        Me.TabInputConfig.Controls.Add(Me.Label166)
        Me.TabInputConfig.Controls.Add(Me.cbxTempUnit)
        Me.TabInputConfig.Controls.Add(Me.Label115)
        Me.TabInputConfig.Controls.Add(Me.txtManualDensity)
        Me.TabInputConfig.Controls.Add(Me.Label116)
        Me.TabInputConfig.Controls.Add(Me.Label117)
        Me.TabInputConfig.Controls.Add(Me.cbxMassTimeUnit)
        Me.TabInputConfig.Controls.Add(Me.cbxFlowTimeUnit)
        Me.TabInputConfig.Controls.Add(Me.Label118)
        Me.TabInputConfig.Controls.Add(Me.Label119)
        Me.TabInputConfig.Controls.Add(Me.cbxMassVolumeUnit)
        Me.TabInputConfig.Controls.Add(Me.cbxFlowVolumeUnit)
        Me.TabInputConfig.Controls.Add(Me.Label120)
        Me.TabInputConfig.Controls.Add(Me.cbxFlowInput)
        Me.TabInputConfig.Controls.Add(Me.Label121)
        Me.TabInputConfig.Controls.Add(Me.cbxPressureInput)
        Me.TabInputConfig.Controls.Add(Me.cbxDensityInput)
        Me.TabInputConfig.Controls.Add(Me.Label122)
        Me.TabInputConfig.Controls.Add(Me.Label123)
        Me.TabInputConfig.Controls.Add(Me.cbxTempInput)
        Me.TabInputConfig.Location = New System.Drawing.Point(4, 28)
        Me.TabInputConfig.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabInputConfig.Name = "TabInputConfig"
        Me.TabInputConfig.Size = New System.Drawing.Size(739, 388)
        Me.TabInputConfig.TabIndex = 4
        Me.TabInputConfig.Text = "Input Configuration  "
        Me.TabInputConfig.UseVisualStyleBackColor = True
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label274.Location = New System.Drawing.Point(403, 155)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(128, 17)
        Me.Label274.TabIndex = 193
        Me.Label274.Text = "Bulk Density value "
        '
        'txtBulkDensityValue
        '
        Me.txtBulkDensityValue.Location = New System.Drawing.Point(591, 156)
        Me.txtBulkDensityValue.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBulkDensityValue.Name = "txtBulkDensityValue"
        Me.txtBulkDensityValue.Size = New System.Drawing.Size(129, 22)
        Me.txtBulkDensityValue.TabIndex = 11
        '
        'cbxBulkSolidsFlowUnit
        '
        Me.cbxBulkSolidsFlowUnit.ItemHeight = 16
        Me.cbxBulkSolidsFlowUnit.Items.AddRange(New Object() {"lb/cu ft", "kg/cu m", "g/l"})
        Me.cbxBulkSolidsFlowUnit.Location = New System.Drawing.Point(591, 127)
        Me.cbxBulkSolidsFlowUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxBulkSolidsFlowUnit.Name = "cbxBulkSolidsFlowUnit"
        Me.cbxBulkSolidsFlowUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxBulkSolidsFlowUnit.TabIndex = 9
        Me.cbxBulkSolidsFlowUnit.Text = "lb/cu ft"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label273.Location = New System.Drawing.Point(403, 127)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(134, 17)
        Me.Label273.TabIndex = 191
        Me.Label273.Text = "Bulk Solids flow Unit"
        '
        'btnRefreshDet1
        '
        Me.btnRefreshDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshDet1.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshDet1.Name = "btnRefreshDet1"
        Me.btnRefreshDet1.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshDet1.TabIndex = 16
        Me.btnRefreshDet1.Text = "&Refresh"
        '
        'btnSubmitDet1
        '
        Me.btnSubmitDet1.Enabled = False
        Me.btnSubmitDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitDet1.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitDet1.Name = "btnSubmitDet1"
        Me.btnSubmitDet1.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitDet1.TabIndex = 15
        Me.btnSubmitDet1.Text = "&Submit"
        '
        'cbxVelocityUnit
        '
        Me.cbxVelocityUnit.ItemHeight = 16
        Me.cbxVelocityUnit.Items.AddRange(New Object() {"ft/sec", "m/sec"})
        Me.cbxVelocityUnit.Location = New System.Drawing.Point(591, 98)
        Me.cbxVelocityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxVelocityUnit.Name = "cbxVelocityUnit"
        Me.cbxVelocityUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxVelocityUnit.TabIndex = 7
        Me.cbxVelocityUnit.Text = "ft/sec"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(403, 99)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(86, 17)
        Me.Label124.TabIndex = 187
        Me.Label124.Text = "Velocity Unit"
        '
        'cbxDensityUnitOther
        '
        Me.cbxDensityUnitOther.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnitOther.ItemHeight = 16
        Me.cbxDensityUnitOther.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnitOther.Location = New System.Drawing.Point(591, 12)
        Me.cbxDensityUnitOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnitOther.Name = "cbxDensityUnitOther"
        Me.cbxDensityUnitOther.Size = New System.Drawing.Size(129, 24)
        Me.cbxDensityUnitOther.TabIndex = 1
        Me.cbxDensityUnitOther.Text = "g/cc"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(403, 15)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(84, 17)
        Me.Label164.TabIndex = 183
        Me.Label164.Text = "Density Unit"
        '
        'cbxPressUnit
        '
        Me.cbxPressUnit.ItemHeight = 16
        Me.cbxPressUnit.Items.AddRange(New Object() {"PSI_G   ", "KPA_G", "BAR_G", "PASCAL_G"})
        Me.cbxPressUnit.Location = New System.Drawing.Point(591, 70)
        Me.cbxPressUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressUnit.Name = "cbxPressUnit"
        Me.cbxPressUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxPressUnit.TabIndex = 5
        Me.cbxPressUnit.Text = "PSI_G   "
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(403, 71)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(94, 17)
        Me.Label165.TabIndex = 185
        Me.Label165.Text = "Pressure Unit"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(403, 43)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(119, 17)
        Me.Label166.TabIndex = 184
        Me.Label166.Text = "Temperature Unit"
        '
        'cbxTempUnit
        '
        Me.cbxTempUnit.ItemHeight = 16
        Me.cbxTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTempUnit.Location = New System.Drawing.Point(591, 41)
        Me.cbxTempUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempUnit.Name = "cbxTempUnit"
        Me.cbxTempUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxTempUnit.TabIndex = 3
        Me.cbxTempUnit.Text = "°F"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(403, 183)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(105, 17)
        Me.Label115.TabIndex = 175
        Me.Label115.Text = "Manual Density"
        Me.Label115.Visible = False
        '
        'txtManualDensity
        '
        Me.txtManualDensity.Location = New System.Drawing.Point(591, 183)
        Me.txtManualDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualDensity.Name = "txtManualDensity"
        Me.txtManualDensity.Size = New System.Drawing.Size(129, 22)
        Me.txtManualDensity.TabIndex = 13
        Me.txtManualDensity.Visible = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(3, 13)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(90, 17)
        Me.Label116.TabIndex = 167
        Me.Label116.Text = "Density Input"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(3, 214)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(138, 17)
        Me.Label117.TabIndex = 173
        Me.Label117.Text = "Mass Flow Unit(time)"
        '
        'cbxMassTimeUnit
        '
        Me.cbxMassTimeUnit.ItemHeight = 16
        Me.cbxMassTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxMassTimeUnit.Location = New System.Drawing.Point(180, 214)
        Me.cbxMassTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassTimeUnit.Name = "cbxMassTimeUnit"
        Me.cbxMassTimeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxMassTimeUnit.TabIndex = 14
        Me.cbxMassTimeUnit.Text = "Minutes"
        '
        'cbxFlowTimeUnit
        '
        Me.cbxFlowTimeUnit.ItemHeight = 16
        Me.cbxFlowTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnit.Location = New System.Drawing.Point(180, 157)
        Me.cbxFlowTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowTimeUnit.Name = "cbxFlowTimeUnit"
        Me.cbxFlowTimeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowTimeUnit.TabIndex = 10
        Me.cbxFlowTimeUnit.Text = "Minutes"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(3, 186)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(145, 17)
        Me.Label118.TabIndex = 174
        Me.Label118.Text = "Mass Flow Unit(mass)"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(3, 157)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 17)
        Me.Label119.TabIndex = 172
        Me.Label119.Text = "Flow Time Unit"
        '
        'cbxMassVolumeUnit
        '
        Me.cbxMassVolumeUnit.ItemHeight = 16
        Me.cbxMassVolumeUnit.Items.AddRange(New Object() {"Pounds", "Short Tons", "Long Tons", "Metric Tons", "Grams", "Kilograms", "Ounce"})
        Me.cbxMassVolumeUnit.Location = New System.Drawing.Point(180, 186)
        Me.cbxMassVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassVolumeUnit.Name = "cbxMassVolumeUnit"
        Me.cbxMassVolumeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxMassVolumeUnit.TabIndex = 12
        Me.cbxMassVolumeUnit.Text = "Short Tons"
        '
        'cbxFlowVolumeUnit
        '
        Me.cbxFlowVolumeUnit.ItemHeight = 16
        Me.cbxFlowVolumeUnit.Items.AddRange(New Object() {"US Gallon", "UK Gallon", "Cubic cm", "Cubic metre", "Cubic inch", "Cubic feet", "Cubic yard"})
        Me.cbxFlowVolumeUnit.Location = New System.Drawing.Point(180, 128)
        Me.cbxFlowVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowVolumeUnit.Name = "cbxFlowVolumeUnit"
        Me.cbxFlowVolumeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowVolumeUnit.TabIndex = 8
        Me.cbxFlowVolumeUnit.Text = "US Gallon"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(3, 128)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(116, 17)
        Me.Label120.TabIndex = 171
        Me.Label120.Text = "Flow Volume Unit"
        '
        'cbxFlowInput
        '
        Me.cbxFlowInput.ItemHeight = 16
        Me.cbxFlowInput.Items.AddRange(New Object() {"Not Used/Calculated", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxFlowInput.Location = New System.Drawing.Point(180, 99)
        Me.cbxFlowInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowInput.Name = "cbxFlowInput"
        Me.cbxFlowInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowInput.TabIndex = 6
        Me.cbxFlowInput.Text = "Not Used/Calculated"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(3, 99)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(71, 17)
        Me.Label121.TabIndex = 170
        Me.Label121.Text = "Flow Input"
        '
        'cbxPressureInput
        '
        Me.cbxPressureInput.ItemHeight = 16
        Me.cbxPressureInput.Items.AddRange(New Object() {"Not Used/Calculated", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxPressureInput.Location = New System.Drawing.Point(180, 70)
        Me.cbxPressureInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressureInput.Name = "cbxPressureInput"
        Me.cbxPressureInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxPressureInput.TabIndex = 4
        Me.cbxPressureInput.Text = "Not Used/Calculated"
        '
        'cbxDensityInput
        '
        Me.cbxDensityInput.ItemHeight = 16
        Me.cbxDensityInput.Items.AddRange(New Object() {"Not Used/Calculated", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxDensityInput.Location = New System.Drawing.Point(180, 13)
        Me.cbxDensityInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityInput.Name = "cbxDensityInput"
        Me.cbxDensityInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxDensityInput.TabIndex = 0
        Me.cbxDensityInput.Text = "Not Used/Calculated"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(3, 70)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 17)
        Me.Label122.TabIndex = 169
        Me.Label122.Text = "Pressure Input"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(3, 42)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(125, 17)
        Me.Label123.TabIndex = 168
        Me.Label123.Text = "Temperature Input"
        '
        'cbxTempInput
        '
        Me.cbxTempInput.ItemHeight = 16
        Me.cbxTempInput.Items.AddRange(New Object() {"Not Used/Calculated", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input", "Det Board RTD Input"})
        Me.cbxTempInput.Location = New System.Drawing.Point(180, 42)
        Me.cbxTempInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInput.Name = "cbxTempInput"
        Me.cbxTempInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxTempInput.TabIndex = 2
        Me.cbxTempInput.Text = "Not Used/Calculated"
        '
        'TabTempComp
        '
        Me.TabTempComp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabTempComp.Controls.Add(Me.cbxUseTempComp)
        Me.TabTempComp.Controls.Add(Me.Label111)
        Me.TabTempComp.Controls.Add(Me.cbxTemperatureUnit)
        Me.TabTempComp.Controls.Add(Me.lblTemp20mA)
        Me.TabTempComp.Controls.Add(Me.btnRefreshTemp)
        Me.TabTempComp.Controls.Add(Me.Label2)
        Me.TabTempComp.Controls.Add(Me.txtTemp20mA)
        Me.TabTempComp.Controls.Add(Me.txtCoefBeq2)
        Me.TabTempComp.Controls.Add(Me.lblTemp4mA)
        Me.TabTempComp.Controls.Add(Me.txtTemp4mA)
        Me.TabTempComp.Controls.Add(Me.Label20)
        Me.TabTempComp.Controls.Add(Me.txtCoefCeq2)
        Me.TabTempComp.Controls.Add(Me.txtCoefAeq2)
        Me.TabTempComp.Controls.Add(Me.Label24)
        Me.TabTempComp.Controls.Add(Me.Label25)
        Me.TabTempComp.Controls.Add(Me.txtCoefBeq1)
        Me.TabTempComp.Controls.Add(Me.btnSubmitTemp)
        Me.TabTempComp.Controls.Add(Me.txtTempCoFactor)
        Me.TabTempComp.Controls.Add(Me.Label21)
        Me.TabTempComp.Controls.Add(Me.Label22)
        Me.TabTempComp.Controls.Add(Me.Label23)
        Me.TabTempComp.Controls.Add(Me.txtCoefCeq1)
        Me.TabTempComp.Controls.Add(Me.txtCoefAeq1)
        Me.TabTempComp.Controls.Add(Me.cboPolyeq2)
        Me.TabTempComp.Controls.Add(Me.cboPolyeq1)
        Me.TabTempComp.Controls.Add(Me.cbxMaterialTypeTC)
        Me.TabTempComp.Controls.Add(Me.Label26)
        Me.TabTempComp.Controls.Add(Me.Label27)
        Me.TabTempComp.Controls.Add(Me.Label28)
        Me.TabTempComp.Controls.Add(Me.Label29)
        Me.TabTempComp.Controls.Add(Me.Label30)
        Me.TabTempComp.Controls.Add(Me.Label31)
        Me.TabTempComp.Controls.Add(Me.lblTempHoldTC)
        Me.TabTempComp.Controls.Add(Me.cbxTempInputSourceTC)
        Me.TabTempComp.Controls.Add(Me.Label33)
        Me.TabTempComp.Controls.Add(Me.txtTempHoldTC)
        Me.TabTempComp.Controls.Add(Me.txtReferenceTemp)
        Me.TabTempComp.Controls.Add(Me.txtCoefDeq1)
        Me.TabTempComp.Location = New System.Drawing.Point(4, 28)
        Me.TabTempComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabTempComp.Name = "TabTempComp"
        Me.TabTempComp.Size = New System.Drawing.Size(739, 388)
        Me.TabTempComp.TabIndex = 2
        Me.TabTempComp.Text = "Temp. Compensation  "
        Me.TabTempComp.UseVisualStyleBackColor = True
        '
        'cbxUseTempComp
        '
        Me.cbxUseTempComp.ItemHeight = 16
        Me.cbxUseTempComp.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxUseTempComp.Location = New System.Drawing.Point(229, 296)
        Me.cbxUseTempComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxUseTempComp.Name = "cbxUseTempComp"
        Me.cbxUseTempComp.Size = New System.Drawing.Size(157, 24)
        Me.cbxUseTempComp.TabIndex = 16
        Me.cbxUseTempComp.Text = "No"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(3, 297)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(189, 17)
        Me.Label111.TabIndex = 128
        Me.Label111.Text = "Use Temp Comp during STD"
        '
        'cbxTemperatureUnit
        '
        Me.cbxTemperatureUnit.BackColor = System.Drawing.SystemColors.Window
        Me.cbxTemperatureUnit.ItemHeight = 16
        Me.cbxTemperatureUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTemperatureUnit.Location = New System.Drawing.Point(621, 5)
        Me.cbxTemperatureUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTemperatureUnit.Name = "cbxTemperatureUnit"
        Me.cbxTemperatureUnit.Size = New System.Drawing.Size(91, 24)
        Me.cbxTemperatureUnit.TabIndex = 1
        Me.cbxTemperatureUnit.Text = "°F"
        '
        'lblTemp20mA
        '
        Me.lblTemp20mA.AutoSize = True
        Me.lblTemp20mA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemp20mA.Location = New System.Drawing.Point(393, 153)
        Me.lblTemp20mA.Name = "lblTemp20mA"
        Me.lblTemp20mA.Size = New System.Drawing.Size(146, 17)
        Me.lblTemp20mA.TabIndex = 125
        Me.lblTemp20mA.Text = "Temperature at 20mA"
        '
        'btnRefreshTemp
        '
        Me.btnRefreshTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshTemp.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshTemp.Name = "btnRefreshTemp"
        Me.btnRefreshTemp.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshTemp.TabIndex = 18
        Me.btnRefreshTemp.Text = "&Refresh"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(393, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 17)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Temperature unit"
        '
        'txtTemp20mA
        '
        Me.txtTemp20mA.Location = New System.Drawing.Point(621, 154)
        Me.txtTemp20mA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTemp20mA.Name = "txtTemp20mA"
        Me.txtTemp20mA.Size = New System.Drawing.Size(91, 22)
        Me.txtTemp20mA.TabIndex = 9
        Me.txtTemp20mA.Text = "0"
        '
        'txtCoefBeq2
        '
        Me.txtCoefBeq2.Location = New System.Drawing.Point(621, 227)
        Me.txtCoefBeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefBeq2.Name = "txtCoefBeq2"
        Me.txtCoefBeq2.Size = New System.Drawing.Size(91, 22)
        Me.txtCoefBeq2.TabIndex = 13
        Me.txtCoefBeq2.Text = "0"
        '
        'lblTemp4mA
        '
        Me.lblTemp4mA.AutoSize = True
        Me.lblTemp4mA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemp4mA.Location = New System.Drawing.Point(393, 117)
        Me.lblTemp4mA.Name = "lblTemp4mA"
        Me.lblTemp4mA.Size = New System.Drawing.Size(138, 17)
        Me.lblTemp4mA.TabIndex = 123
        Me.lblTemp4mA.Text = "Temperature at 4mA"
        '
        'txtTemp4mA
        '
        Me.txtTemp4mA.Location = New System.Drawing.Point(621, 117)
        Me.txtTemp4mA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTemp4mA.Name = "txtTemp4mA"
        Me.txtTemp4mA.Size = New System.Drawing.Size(91, 22)
        Me.txtTemp4mA.TabIndex = 7
        Me.txtTemp4mA.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(393, 261)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(168, 17)
        Me.Label20.TabIndex = 100
        Me.Label20.Text = "Temp Comp Coeff C(eq2)"
        '
        'txtCoefCeq2
        '
        Me.txtCoefCeq2.Location = New System.Drawing.Point(621, 264)
        Me.txtCoefCeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefCeq2.Name = "txtCoefCeq2"
        Me.txtCoefCeq2.Size = New System.Drawing.Size(91, 22)
        Me.txtCoefCeq2.TabIndex = 15
        Me.txtCoefCeq2.Text = "0"
        '
        'txtCoefAeq2
        '
        Me.txtCoefAeq2.Location = New System.Drawing.Point(621, 190)
        Me.txtCoefAeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefAeq2.Name = "txtCoefAeq2"
        Me.txtCoefAeq2.Size = New System.Drawing.Size(91, 22)
        Me.txtCoefAeq2.TabIndex = 11
        Me.txtCoefAeq2.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(393, 225)
        Me.Label24.Name = "Label24"
    End Sub

End Class
