Partial Class frmAPP1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Label317.Name = "Label317"
        Label317.Size = New System.Drawing.Size(216, 17)
        Label317.TabIndex = 298
        Label317.Text = "Detector Data Counts Hold Mode"
        txtSourceActivity.Location = New System.Drawing.Point(356, 120)
        txtSourceActivity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceActivity.Name = "txtSourceActivity"
        txtSourceActivity.Size = New System.Drawing.Size(120, 22)
        txtSourceActivity.TabIndex = 4
        txtSourceActivity.Text = "0"
        Label319.AutoSize = True
        Label319.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label319.Location = New System.Drawing.Point(10, 121)
        Label319.Name = "Label319"
        Label319.Size = New System.Drawing.Size(216, 17)
        Label319.TabIndex = 296
        Label319.Text = "Radioactive Source Activity (mCi)"
        Label321.AutoSize = True
        Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label321.Location = New System.Drawing.Point(10, 9)
        Label321.Name = "Label321"
        Label321.Size = New System.Drawing.Size(209, 17)
        Label321.TabIndex = 290
        Label321.Text = "SourceType(Hi Voltage Control)"
        cbxSourceType.FormattingEnabled = True
        cbxSourceType.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        cbxSourceType.Location = New System.Drawing.Point(356, 6)
        cbxSourceType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxSourceType.Name = "cbxSourceType"
        cbxSourceType.Size = New System.Drawing.Size(120, 24)
        cbxSourceType.TabIndex = 0
        cbxSourceType.Text = "Cs137"
        txtSourceTag.Location = New System.Drawing.Point(356, 64)
        txtSourceTag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceTag.Name = "txtSourceTag"
        txtSourceTag.Size = New System.Drawing.Size(120, 22)
        txtSourceTag.TabIndex = 2
        txtSourceTag.Text = "2"
        Label322.AutoSize = True
        Label322.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label322.Location = New System.Drawing.Point(9, 65)
        Label322.Name = "Label322"
        Label322.Size = New System.Drawing.Size(214, 17)
        Label322.TabIndex = 291
        Label322.Text = "Radioactive Source Tag Number"
        txtSourceSerial.Location = New System.Drawing.Point(356, 36)
        txtSourceSerial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceSerial.Name = "txtSourceSerial"
        txtSourceSerial.Size = New System.Drawing.Size(120, 22)
        txtSourceSerial.TabIndex = 1
        txtSourceSerial.Text = "2"
        Label323.AutoSize = True
        Label323.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label323.Location = New System.Drawing.Point(9, 37)
        Label323.Name = "Label323"
        Label323.Size = New System.Drawing.Size(225, 17)
        Label323.TabIndex = 292
        Label323.Text = "Radioactive Source Serial Number"
        Label324.AutoSize = True
        Label324.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label324.Location = New System.Drawing.Point(9, 93)
        Label324.Name = "Label324"
        Label324.Size = New System.Drawing.Size(261, 17)
        Label324.TabIndex = 293
        Label324.Text = "Radioactive Source Assay Date(MM/YY)"
        Label325.AutoSize = True
        Label325.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label325.Location = New System.Drawing.Point(10, 149)
        Label325.Name = "Label325"
        Label325.Size = New System.Drawing.Size(152, 17)
        Label325.TabIndex = 294
        Label325.Text = "Isotope Half Life (year)"
        txtHalfLife.Location = New System.Drawing.Point(356, 148)
        txtHalfLife.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtHalfLife.Name = "txtHalfLife"
        txtHalfLife.Size = New System.Drawing.Size(120, 22)
        txtHalfLife.TabIndex = 5
        txtHalfLife.Text = "0"
        TabLevelSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabLevelSetup.Controls.Add(Me.cbxisotopeL)
        TabLevelSetup.Controls.Add(Me.Label342)
        TabLevelSetup.Controls.Add(Me.cbxSourceHeadL)
        TabLevelSetup.Controls.Add(Me.Label343)
        TabLevelSetup.Controls.Add(Me.btnRefreshLevel)
        TabLevelSetup.Controls.Add(Me.btnSubmitLevel)
        TabLevelSetup.Controls.Add(Me.GroupBox27)
        TabLevelSetup.Controls.Add(Me.cbxLevelType)
        TabLevelSetup.Controls.Add(Me.Label330)
        TabLevelSetup.Controls.Add(Me.cbxVaporComp)
        TabLevelSetup.Controls.Add(Me.lblDetStatus)
        TabLevelSetup.Controls.Add(Me.cbxLevelUnit)
        TabLevelSetup.Controls.Add(Me.Label332)
        TabLevelSetup.Controls.Add(Me.cbxCascadeLevel)
        TabLevelSetup.Controls.Add(Me.lblMaxSpanUnit)
        TabLevelSetup.Controls.Add(Me.lblMinSpanUnit)
        TabLevelSetup.Controls.Add(Me.Label329)
        TabLevelSetup.Controls.Add(Me.txtMaxSpan)
        TabLevelSetup.Controls.Add(Me.Label328)
        TabLevelSetup.Controls.Add(Me.txtMinSpan)
        TabLevelSetup.Controls.Add(Me.Label327)
        TabLevelSetup.Controls.Add(Me.Label326)
        TabLevelSetup.Location = New System.Drawing.Point(4, 28)
        TabLevelSetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TabLevelSetup.Name = "TabLevelSetup"
        TabLevelSetup.Size = New System.Drawing.Size(739, 388)
        TabLevelSetup.TabIndex = 6
        TabLevelSetup.Text = "Level "
        TabLevelSetup.UseVisualStyleBackColor = True
        cbxisotopeL.ItemHeight = 16
        cbxisotopeL.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        cbxisotopeL.Location = New System.Drawing.Point(571, 110)
        cbxisotopeL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxisotopeL.Name = "cbxisotopeL"
        cbxisotopeL.Size = New System.Drawing.Size(155, 24)
        cbxisotopeL.TabIndex = 9
        cbxisotopeL.Text = "Cs137"
        Label342.AutoSize = True
        Label342.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label342.Location = New System.Drawing.Point(340, 110)
        Label342.Name = "Label342"
        Label342.Size = New System.Drawing.Size(54, 17)
        Label342.TabIndex = 366
        Label342.Text = "Isotope"
        cbxSourceHeadL.IntegralHeight = False
        cbxSourceHeadL.ItemHeight = 16
        cbxSourceHeadL.Items.AddRange(New Object() {"5176 source head", "5190 source head", "5193 source head", "5200 source head", "5201 source head", "5202 source head", "5203 source head", "5204 source head", "5206 source head", "5207 source head", "5208 source head", "5210 source head", "5211 source head", "6000 source head"})
        cbxSourceHeadL.Location = New System.Drawing.Point(571, 81)
        cbxSourceHeadL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxSourceHeadL.Name = "cbxSourceHeadL"
        cbxSourceHeadL.Size = New System.Drawing.Size(155, 24)
        cbxSourceHeadL.TabIndex = 8
        cbxSourceHeadL.Text = "5201 source head"
        Label343.AutoSize = True
        Label343.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label343.Location = New System.Drawing.Point(340, 81)
        Label343.Name = "Label343"
        Label343.Size = New System.Drawing.Size(95, 17)
        Label343.TabIndex = 365
        Label343.Text = "Source Head "
        btnRefreshLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshLevel.Location = New System.Drawing.Point(518, 346)
        btnRefreshLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnRefreshLevel.Name = "btnRefreshLevel"
        btnRefreshLevel.Size = New System.Drawing.Size(80, 26)
        btnRefreshLevel.TabIndex = 15
        btnRefreshLevel.Text = "&Refresh"
        btnSubmitLevel.Enabled = False
        btnSubmitLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitLevel.Location = New System.Drawing.Point(641, 346)
        btnSubmitLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitLevel.Name = "btnSubmitLevel"
        btnSubmitLevel.Size = New System.Drawing.Size(80, 26)
        btnSubmitLevel.TabIndex = 14
        btnSubmitLevel.Text = "&Submit"
        GroupBox27.BackColor = System.Drawing.SystemColors.Control
        GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit3)
        GroupBox27.Controls.Add(Me.Label318)
        GroupBox27.Controls.Add(Me.Label320)
        GroupBox27.Controls.Add(Me.txtDetectorLength3)
        GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit2)
        GroupBox27.Controls.Add(Me.Label331)
        GroupBox27.Controls.Add(Me.Label333)
        GroupBox27.Controls.Add(Me.txtDetectorLength2)
        GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit1)
        GroupBox27.Controls.Add(Me.Label336)
        GroupBox27.Controls.Add(Me.Label337)
        GroupBox27.Controls.Add(Me.txtDetectorLength1)
        GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GroupBox27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        GroupBox27.Location = New System.Drawing.Point(3, 81)
        GroupBox27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GroupBox27.Name = "GroupBox27"
        GroupBox27.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        GroupBox27.Size = New System.Drawing.Size(307, 192)
        GroupBox27.TabIndex = 360
        GroupBox27.TabStop = False
        GroupBox27.Text = "Detector Length/Unit"
        cbxDetectorLengthUnit3.FormattingEnabled = True
        cbxDetectorLengthUnit3.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        cbxDetectorLengthUnit3.Location = New System.Drawing.Point(227, 132)
        cbxDetectorLengthUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDetectorLengthUnit3.Name = "cbxDetectorLengthUnit3"
        cbxDetectorLengthUnit3.Size = New System.Drawing.Size(70, 24)
        cbxDetectorLengthUnit3.TabIndex = 6
        cbxDetectorLengthUnit3.Text = "ft"
        Label318.AutoSize = True
        Label318.ForeColor = System.Drawing.SystemColors.ControlText
        Label318.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label318.Location = New System.Drawing.Point(5, 134)
        Label318.Name = "Label318"
        Label318.Size = New System.Drawing.Size(155, 17)
        Label318.TabIndex = 358
        Label318.Text = "Detector#3 Length Unit"
        Label320.AutoSize = True
        Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Label320.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label320.Location = New System.Drawing.Point(5, 162)
        Label320.Name = "Label320"
        Label320.Size = New System.Drawing.Size(126, 17)
        Label320.TabIndex = 357
        Label320.Text = "Detector#3 Length"
        txtDetectorLength3.Location = New System.Drawing.Point(227, 160)
        txtDetectorLength3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetectorLength3.Name = "txtDetectorLength3"
        txtDetectorLength3.Size = New System.Drawing.Size(70, 22)
        txtDetectorLength3.TabIndex = 7
        txtDetectorLength3.Text = "0"
        cbxDetectorLengthUnit2.FormattingEnabled = True
        cbxDetectorLengthUnit2.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        cbxDetectorLengthUnit2.Location = New System.Drawing.Point(227, 78)
        cbxDetectorLengthUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDetectorLengthUnit2.Name = "cbxDetectorLengthUnit2"
        cbxDetectorLengthUnit2.Size = New System.Drawing.Size(70, 24)
        cbxDetectorLengthUnit2.TabIndex = 4
        cbxDetectorLengthUnit2.Text = "ft"
        Label331.AutoSize = True
        Label331.ForeColor = System.Drawing.SystemColors.ControlText
        Label331.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label331.Location = New System.Drawing.Point(5, 80)
        Label331.Name = "Label331"
        Label331.Size = New System.Drawing.Size(155, 17)
        Label331.TabIndex = 354
        Label331.Text = "Detector#2 Length Unit"
        Label333.AutoSize = True
        Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Label333.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label333.Location = New System.Drawing.Point(5, 107)
        Label333.Name = "Label333"
        Label333.Size = New System.Drawing.Size(126, 17)
        Label333.TabIndex = 353
        Label333.Text = "Detector#2 Length"
        txtDetectorLength2.Location = New System.Drawing.Point(227, 106)
        txtDetectorLength2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetectorLength2.Name = "txtDetectorLength2"
        txtDetectorLength2.Size = New System.Drawing.Size(70, 22)
        txtDetectorLength2.TabIndex = 5
        txtDetectorLength2.Text = "0"
        cbxDetectorLengthUnit1.FormattingEnabled = True
        cbxDetectorLengthUnit1.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        cbxDetectorLengthUnit1.Location = New System.Drawing.Point(227, 23)
        cbxDetectorLengthUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDetectorLengthUnit1.Name = "cbxDetectorLengthUnit1"
        cbxDetectorLengthUnit1.Size = New System.Drawing.Size(70, 24)
        cbxDetectorLengthUnit1.TabIndex = 2
        cbxDetectorLengthUnit1.Text = "ft"
        Label336.AutoSize = True
        Label336.ForeColor = System.Drawing.SystemColors.ControlText
        Label336.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label336.Location = New System.Drawing.Point(5, 26)
        Label336.Name = "Label336"
        Label336.Size = New System.Drawing.Size(155, 17)
        Label336.TabIndex = 350
        Label336.Text = "Detector#1 Length Unit"
        Label337.AutoSize = True
        Label337.ForeColor = System.Drawing.SystemColors.ControlText
        Label337.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label337.Location = New System.Drawing.Point(5, 53)
        Label337.Name = "Label337"
        Label337.Size = New System.Drawing.Size(126, 17)
        Label337.TabIndex = 347
        Label337.Text = "Detector#1 Length"
        txtDetectorLength1.Location = New System.Drawing.Point(227, 51)
        txtDetectorLength1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtDetectorLength1.Name = "txtDetectorLength1"
        txtDetectorLength1.Size = New System.Drawing.Size(70, 22)
        txtDetectorLength1.TabIndex = 3
        txtDetectorLength1.Text = "0"
        cbxLevelType.FormattingEnabled = True
        cbxLevelType.Items.AddRange(New Object() {"General Level", "Cascade Level"})
        cbxLevelType.Location = New System.Drawing.Point(229, 8)
        cbxLevelType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxLevelType.Name = "cbxLevelType"
        cbxLevelType.Size = New System.Drawing.Size(139, 24)
        cbxLevelType.TabIndex = 0
        cbxLevelType.Text = "General Level"
        Label330.AutoSize = True
        Label330.Location = New System.Drawing.Point(8, 14)
        Label330.Name = "Label330"
        Label330.Size = New System.Drawing.Size(78, 17)
        Label330.TabIndex = 225
        Label330.Text = "Level Type"
        cbxVaporComp.FormattingEnabled = True
        cbxVaporComp.Items.AddRange(New Object() {"No", "Yes"})
        cbxVaporComp.Location = New System.Drawing.Point(571, 226)
        cbxVaporComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxVaporComp.Name = "cbxVaporComp"
        cbxVaporComp.Size = New System.Drawing.Size(105, 24)
        cbxVaporComp.TabIndex = 13
        cbxVaporComp.Text = "No"
        lblDetStatus.AutoSize = True
        lblDetStatus.ForeColor = System.Drawing.Color.Green
        lblDetStatus.Location = New System.Drawing.Point(8, 286)
        lblDetStatus.Name = "lblDetStatus"
        lblDetStatus.Size = New System.Drawing.Size(51, 17)
        lblDetStatus.TabIndex = 223
        lblDetStatus.Text = "Label3"
        cbxLevelUnit.FormattingEnabled = True
        cbxLevelUnit.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        cbxLevelUnit.Location = New System.Drawing.Point(571, 140)
        cbxLevelUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxLevelUnit.Name = "cbxLevelUnit"
        cbxLevelUnit.Size = New System.Drawing.Size(105, 24)
        cbxLevelUnit.TabIndex = 10
        cbxLevelUnit.Text = "%"
        Label332.AutoSize = True
        Label332.Location = New System.Drawing.Point(8, 50)
        Label332.Name = "Label332"
        Label332.Size = New System.Drawing.Size(148, 17)
        Label332.TabIndex = 49
        Label332.Text = "Select Cascade Level "
        cbxCascadeLevel.FormattingEnabled = True
        cbxCascadeLevel.Items.AddRange(New Object() {"Detector #1", "Detector #1 and Detector #2", "Detector #1, Detector #2 and Detector #3"})
        cbxCascadeLevel.Location = New System.Drawing.Point(229, 43)
        cbxCascadeLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxCascadeLevel.Name = "cbxCascadeLevel"
        cbxCascadeLevel.Size = New System.Drawing.Size(312, 24)
        cbxCascadeLevel.TabIndex = 1
        cbxCascadeLevel.Text = "Detector #1"
        lblMaxSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblMaxSpanUnit.Location = New System.Drawing.Point(678, 170)
        lblMaxSpanUnit.Name = "lblMaxSpanUnit"
        lblMaxSpanUnit.Size = New System.Drawing.Size(58, 18)
        lblMaxSpanUnit.TabIndex = 47
        lblMaxSpanUnit.Text = "%"
        lblMinSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblMinSpanUnit.Location = New System.Drawing.Point(680, 201)
        lblMinSpanUnit.Name = "lblMinSpanUnit"
        lblMinSpanUnit.Size = New System.Drawing.Size(60, 21)
        lblMinSpanUnit.TabIndex = 46
        lblMinSpanUnit.Text = "%"
        Label329.AutoSize = True
        Label329.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label329.Location = New System.Drawing.Point(340, 225)
        Label329.Name = "Label329"
        Label329.Size = New System.Drawing.Size(195, 17)
        Label329.TabIndex = 45
        Label329.Text = "Vapor Density Compensation "
        txtMaxSpan.Location = New System.Drawing.Point(571, 198)
        txtMaxSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMaxSpan.Name = "txtMaxSpan"
        txtMaxSpan.Size = New System.Drawing.Size(105, 22)
        txtMaxSpan.TabIndex = 12
        txtMaxSpan.Text = "0"
        Label328.AutoSize = True
        Label328.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label328.Location = New System.Drawing.Point(340, 196)
        Label328.Name = "Label328"
        Label328.Size = New System.Drawing.Size(103, 17)
        Label328.TabIndex = 43
        Label328.Text = "Maximum Span"
        txtMinSpan.Location = New System.Drawing.Point(571, 170)
        txtMinSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMinSpan.Name = "txtMinSpan"
        txtMinSpan.Size = New System.Drawing.Size(105, 22)
        txtMinSpan.TabIndex = 11
        txtMinSpan.Text = "0"
        Label327.AutoSize = True
        Label327.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label327.Location = New System.Drawing.Point(340, 167)
        Label327.Name = "Label327"
        Label327.Size = New System.Drawing.Size(100, 17)
        Label327.TabIndex = 41
        Label327.Text = "Minimum Span"
        Label326.AutoSize = True
        Label326.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label326.Location = New System.Drawing.Point(340, 138)
        Label326.Name = "Label326"
        Label326.Size = New System.Drawing.Size(71, 17)
        Label326.TabIndex = 39
        Label326.Text = "Level Unit"
        tpStandardization.Controls.Add(Me.Panel1)
        tpStandardization.Controls.Add(Me.chkSTD)
        tpStandardization.Location = New System.Drawing.Point(4, 28)
        tpStandardization.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        tpStandardization.Name = "tpStandardization"
        tpStandardization.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        tpStandardization.Size = New System.Drawing.Size(757, 428)
        tpStandardization.TabIndex = 1
        tpStandardization.Text = "STD"
        tpStandardization.ToolTipText = "Standardization"
        tpStandardization.UseVisualStyleBackColor = True
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel1.Controls.Add(Me.GroupBox32)
        Panel1.Controls.Add(Me.btnReadSTDOnce)
        Panel1.Controls.Add(Me.lblAutoAbortSTD)
        Panel1.Controls.Add(Me.Panel4)
        Panel1.Controls.Add(Me.btnAbortSTD)
        Panel1.Controls.Add(Me.btnStartSTD)
        Panel1.Location = New System.Drawing.Point(3, 2)
        Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(688, 386)
        Panel1.TabIndex = 136
        GroupBox32.Controls.Add(Me.lblSTDValue)
        GroupBox32.Controls.Add(Me.txtDensitySTD)
        GroupBox32.Controls.Add(Me.lblSTDUnit)
        GroupBox32.Controls.Add(Me.cboSTDType)
        GroupBox32.Controls.Add(Me.Label41)
        GroupBox32.Controls.Add(Me.txtCycleTimeSTD)
        GroupBox32.Controls.Add(Me.Label47)
        GroupBox32.Location = New System.Drawing.Point(14, 22)
        GroupBox32.Name = "GroupBox32"
        GroupBox32.Size = New System.Drawing.Size(658, 142)
        GroupBox32.TabIndex = 346
        GroupBox32.TabStop = False
        lblSTDValue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblSTDValue.Location = New System.Drawing.Point(7, 76)
        lblSTDValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSTDValue.Name = "lblSTDValue"
        lblSTDValue.Size = New System.Drawing.Size(130, 30)
        lblSTDValue.TabIndex = 128
        lblSTDValue.Text = "STD value"
        lblSTDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtDensitySTD.Location = New System.Drawing.Point(155, 80)
        txtDensitySTD.Margin = New System.Windows.Forms.Padding(4)
        txtDensitySTD.Name = "txtDensitySTD"
        txtDensitySTD.Size = New System.Drawing.Size(115, 22)
        txtDensitySTD.TabIndex = 2
        txtDensitySTD.Text = "3"
        lblSTDUnit.AutoSize = True
        lblSTDUnit.Location = New System.Drawing.Point(280, 83)
        lblSTDUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSTDUnit.Name = "lblSTDUnit"
        lblSTDUnit.Size = New System.Drawing.Size(34, 17)
        lblSTDUnit.TabIndex = 210
        lblSTDUnit.Text = "g/cc"
        cboSTDType.ItemHeight = 16
        cboSTDType.Items.AddRange(New Object() {"None", "Pipe Empty", "Pipe Full", "Bypassed"})
        cboSTDType.Location = New System.Drawing.Point(155, 31)
        cboSTDType.Margin = New System.Windows.Forms.Padding(4)
        cboSTDType.Name = "cboSTDType"
        cboSTDType.Size = New System.Drawing.Size(115, 24)
        cboSTDType.TabIndex = 0
        cboSTDType.Text = "Pipe Full"
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label41.Location = New System.Drawing.Point(6, 28)
        Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(130, 30)
        Label41.TabIndex = 129
        Label41.Text = "Standardization On"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCycleTimeSTD.Location = New System.Drawing.Point(501, 32)
        txtCycleTimeSTD.Margin = New System.Windows.Forms.Padding(4)
        txtCycleTimeSTD.Name = "txtCycleTimeSTD"
        txtCycleTimeSTD.Size = New System.Drawing.Size(128, 22)
        txtCycleTimeSTD.TabIndex = 1
        txtCycleTimeSTD.Text = "8"
        Label47.Location = New System.Drawing.Point(322, 27)
        Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(164, 30)
        Label47.TabIndex = 127
        Label47.Text = "STD Sample Time (sec)"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnReadSTDOnce.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnReadSTDOnce.Location = New System.Drawing.Point(574, 358)
        btnReadSTDOnce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnReadSTDOnce.Name = "btnReadSTDOnce"
        btnReadSTDOnce.Size = New System.Drawing.Size(83, 22)
        btnReadSTDOnce.TabIndex = 345
        btnReadSTDOnce.Text = "&Refresh"
        lblAutoAbortSTD.AutoSize = True
        lblAutoAbortSTD.ForeColor = System.Drawing.Color.Red
        lblAutoAbortSTD.Location = New System.Drawing.Point(407, 151)
        lblAutoAbortSTD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblAutoAbortSTD.Name = "lblAutoAbortSTD"
        lblAutoAbortSTD.Size = New System.Drawing.Size(0, 17)
        lblAutoAbortSTD.TabIndex = 213
        Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel4.Controls.Add(Me.Label109)
        Panel4.Controls.Add(Me.btnAccept)
        Panel4.Controls.Add(Me.txtLastSTDCount)
        Panel4.Controls.Add(Me.btnReject)
        Panel4.Controls.Add(Me.Label110)
        Panel4.Controls.Add(Me.txtLastSTDDT)
        Panel4.Controls.Add(Me.Label1)
        Panel4.Controls.Add(Me.txtDetAVGCount)
        Panel4.Controls.Add(Me.Label38)
        Panel4.Controls.Add(Me.txtTimeLeftSTD)
        Panel4.Location = New System.Drawing.Point(14, 208)
        Panel4.Margin = New System.Windows.Forms.Padding(4)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(658, 142)
        Panel4.TabIndex = 212
        Label109.Location = New System.Drawing.Point(320, 64)
        Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(171, 30)
        Label109.TabIndex = 215
        Label109.Text = "Last STD Count"
        btnAccept.Enabled = False
        btnAccept.Location = New System.Drawing.Point(8, 107)
        btnAccept.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnAccept.Name = "btnAccept"
        btnAccept.Size = New System.Drawing.Size(117, 26)
        btnAccept.TabIndex = 1
        btnAccept.Text = "&Accept STD"
        btnAccept.UseVisualStyleBackColor = True
        txtLastSTDCount.Location = New System.Drawing.Point(499, 60)
        txtLastSTDCount.Margin = New System.Windows.Forms.Padding(4)
        txtLastSTDCount.Name = "txtLastSTDCount"
        txtLastSTDCount.ReadOnly = True
        txtLastSTDCount.Size = New System.Drawing.Size(144, 22)
        txtLastSTDCount.TabIndex = 216
        txtLastSTDCount.TabStop = False
        txtLastSTDCount.Text = "0"
        btnReject.Enabled = False
        btnReject.Location = New System.Drawing.Point(183, 107)
        btnReject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnReject.Name = "btnReject"
        btnReject.Size = New System.Drawing.Size(120, 26)
        btnReject.TabIndex = 0
        btnReject.Text = "R&eject STD"
        btnReject.UseVisualStyleBackColor = True
        Label110.Location = New System.Drawing.Point(320, 14)
        Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(171, 30)
        Label110.TabIndex = 213
        Label110.Text = "Last STD Date/Time"
        txtLastSTDDT.Location = New System.Drawing.Point(498, 14)
        txtLastSTDDT.Margin = New System.Windows.Forms.Padding(4)
        txtLastSTDDT.Name = "txtLastSTDDT"
        txtLastSTDDT.ReadOnly = True
        txtLastSTDDT.Size = New System.Drawing.Size(144, 22)
        txtLastSTDDT.TabIndex = 214
        txtLastSTDDT.TabStop = False
        txtLastSTDDT.Text = "0"
        Label1.Location = New System.Drawing.Point(4, 64)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(171, 30)
        Label1.TabIndex = 207
        Label1.Text = "Detector Avg Count"
        txtDetAVGCount.Location = New System.Drawing.Point(183, 61)
        txtDetAVGCount.Margin = New System.Windows.Forms.Padding(4)
        txtDetAVGCount.Name = "txtDetAVGCount"
        txtDetAVGCount.Size = New System.Drawing.Size(102, 22)
        txtDetAVGCount.TabIndex = 208
        txtDetAVGCount.Text = "0"
        Label38.Location = New System.Drawing.Point(4, 14)
        Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(171, 30)
        Label38.TabIndex = 132
        Label38.Text = "Time Remaining(sec)"
        txtTimeLeftSTD.Location = New System.Drawing.Point(183, 11)
        txtTimeLeftSTD.Margin = New System.Windows.Forms.Padding(4)
        txtTimeLeftSTD.Name = "txtTimeLeftSTD"
        txtTimeLeftSTD.ReadOnly = True
        txtTimeLeftSTD.Size = New System.Drawing.Size(103, 22)
        txtTimeLeftSTD.TabIndex = 133
        txtTimeLeftSTD.TabStop = False
        txtTimeLeftSTD.Text = "0"
        btnAbortSTD.Enabled = False
        btnAbortSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnAbortSTD.Location = New System.Drawing.Point(199, 174)
        btnAbortSTD.Margin = New System.Windows.Forms.Padding(4)
        btnAbortSTD.Name = "btnAbortSTD"
        btnAbortSTD.Size = New System.Drawing.Size(120, 26)
        btnAbortSTD.TabIndex = 3
        btnAbortSTD.Text = "Abort STD"
        btnStartSTD.Location = New System.Drawing.Point(24, 174)
        btnStartSTD.Margin = New System.Windows.Forms.Padding(4)
        btnStartSTD.Name = "btnStartSTD"
        btnStartSTD.Size = New System.Drawing.Size(117, 26)
        btnStartSTD.TabIndex = 4
        btnStartSTD.Text = "Start STD"
        chkSTD.AutoSize = True
        chkSTD.Location = New System.Drawing.Point(667, 384)
        chkSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        chkSTD.Name = "chkSTD"
        chkSTD.Size = New System.Drawing.Size(113, 21)
        chkSTD.TabIndex = 344
        chkSTD.Text = "Auto Refresh"
        chkSTD.UseVisualStyleBackColor = True
        chkSTD.Visible = False
        tpGaugeCalibrate.Controls.Add(Me.btnCALDataB)
        tpGaugeCalibrate.Controls.Add(Me.Panel2)
        tpGaugeCalibrate.Location = New System.Drawing.Point(4, 28)
        tpGaugeCalibrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        tpGaugeCalibrate.Name = "tpGaugeCalibrate"
        tpGaugeCalibrate.Size = New System.Drawing.Size(757, 428)
        tpGaugeCalibrate.TabIndex = 2
        tpGaugeCalibrate.Text = "Gauge Calibration   "
        tpGaugeCalibrate.ToolTipText = "Gauge Calibration"
        tpGaugeCalibrate.UseVisualStyleBackColor = True
        btnCALDataB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnCALDataB.Location = New System.Drawing.Point(680, 291)
        btnCALDataB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnCALDataB.Name = "btnCALDataB"
        btnCALDataB.Size = New System.Drawing.Size(78, 26)
        btnCALDataB.TabIndex = 0
        btnCALDataB.Text = "&Submit"
        btnCALDataB.Visible = False
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel2.Controls.Add(Me.TabControl4)
        Panel2.Location = New System.Drawing.Point(3, 2)
        Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(745, 411)
        Panel2.TabIndex = 151
        TabControl4.Controls.Add(Me.TabPage1)
        TabControl4.Controls.Add(Me.TabPage2)
        TabControl4.Location = New System.Drawing.Point(4, 5)
        TabControl4.Margin = New System.Windows.Forms.Padding(4)
        TabControl4.Name = "TabControl4"
        TabControl4.SelectedIndex = 0
        TabControl4.Size = New System.Drawing.Size(733, 398)
        TabControl4.TabIndex = 68
        TabPage1.BackColor = System.Drawing.SystemColors.Control
        TabPage1.Controls.Add(Me.GroupBox33)
        TabPage1.Controls.Add(Me.lblAutoAbortCAL)
        TabPage1.Controls.Add(Me.btnAbortCAL)
        TabPage1.Controls.Add(Me.Panel3)
        TabPage1.Controls.Add(Me.btnStartCAL)
        TabPage1.Controls.Add(Me.txtTimeLeftCAL)
        TabPage1.Controls.Add(Me.Label35)
        TabPage1.Location = New System.Drawing.Point(4, 25)
        TabPage1.Margin = New System.Windows.Forms.Padding(4)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(4)
        TabPage1.Size = New System.Drawing.Size(725, 369)
        TabPage1.TabIndex = 0
        TabPage1.Text = "CAL Data"
        GroupBox33.Controls.Add(Me.cbxCALMethod)
        GroupBox33.Controls.Add(Me.lblCALUnit)
        GroupBox33.Controls.Add(Me.Label3)
        GroupBox33.Controls.Add(Me.txtCycleTimeCAL)
        GroupBox33.Controls.Add(Me.Label51)
        GroupBox33.Controls.Add(Me.Label68)
        GroupBox33.Controls.Add(Me.txtCALDensity)
        GroupBox33.Controls.Add(Me.lblCALvalue)
        GroupBox33.Controls.Add(Me.cbxCALPoint)
        GroupBox33.Location = New System.Drawing.Point(9, 7)
        GroupBox33.Name = "GroupBox33"
        GroupBox33.Size = New System.Drawing.Size(700, 128)
        GroupBox33.TabIndex = 241
        GroupBox33.TabStop = False
        cbxCALMethod.FormattingEnabled = True
        cbxCALMethod.Items.AddRange(New Object() {"Polynomial", "Breakpoint Table"})
        cbxCALMethod.Location = New System.Drawing.Point(181, 28)
        cbxCALMethod.Margin = New System.Windows.Forms.Padding(4)
        cbxCALMethod.Name = "cbxCALMethod"
        cbxCALMethod.Size = New System.Drawing.Size(135, 24)
        cbxCALMethod.TabIndex = 0
        cbxCALMethod.Text = "Polynomial"
        lblCALUnit.AutoSize = True
        lblCALUnit.Location = New System.Drawing.Point(559, 32)
        lblCALUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblCALUnit.Name = "lblCALUnit"
        lblCALUnit.Size = New System.Drawing.Size(34, 17)
        lblCALUnit.TabIndex = 240
        lblCALUnit.Text = "g/cc"
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(9, 25)
        Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(155, 30)
        Label3.TabIndex = 206
        Label3.Text = "CAL Method"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCycleTimeCAL.Location = New System.Drawing.Point(181, 73)
        txtCycleTimeCAL.Margin = New System.Windows.Forms.Padding(4)
        txtCycleTimeCAL.Name = "txtCycleTimeCAL"
        txtCycleTimeCAL.Size = New System.Drawing.Size(135, 22)
        txtCycleTimeCAL.TabIndex = 2
        txtCycleTimeCAL.Text = "8"
        Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label51.Location = New System.Drawing.Point(9, 69)
        Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(158, 30)
        Label51.TabIndex = 130
        Label51.Text = "CAL Sample Time(sec)"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label68.Location = New System.Drawing.Point(385, 69)
        Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(78, 30)
        Label68.TabIndex = 234
        Label68.Text = "CAL Point"
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCALDensity.Location = New System.Drawing.Point(482, 29)
        txtCALDensity.Margin = New System.Windows.Forms.Padding(4)
        txtCALDensity.Name = "txtCALDensity"
        txtCALDensity.Size = New System.Drawing.Size(69, 22)
        txtCALDensity.TabIndex = 1
        txtCALDensity.Text = "0"
        lblCALvalue.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblCALvalue.Location = New System.Drawing.Point(385, 25)
        lblCALvalue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblCALvalue.Name = "lblCALvalue"
        lblCALvalue.Size = New System.Drawing.Size(89, 30)
        lblCALvalue.TabIndex = 232
        lblCALvalue.Text = "CAL Value"
        lblCALvalue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        cbxCALPoint.FormattingEnabled = True
        cbxCALPoint.Items.AddRange(New Object() {"1"})
        cbxCALPoint.Location = New System.Drawing.Point(482, 72)
        cbxCALPoint.Margin = New System.Windows.Forms.Padding(4)
        cbxCALPoint.Name = "cbxCALPoint"
        cbxCALPoint.Size = New System.Drawing.Size(69, 24)
        cbxCALPoint.TabIndex = 3
        cbxCALPoint.Text = "1"
        lblAutoAbortCAL.AutoSize = True
        lblAutoAbortCAL.ForeColor = System.Drawing.Color.Red
        lblAutoAbortCAL.Location = New System.Drawing.Point(328, 153)
        lblAutoAbortCAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblAutoAbortCAL.Name = "lblAutoAbortCAL"
        lblAutoAbortCAL.Size = New System.Drawing.Size(0, 17)
        lblAutoAbortCAL.TabIndex = 239
        btnAbortCAL.Enabled = False
        btnAbortCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnAbortCAL.Location = New System.Drawing.Point(499, 155)
        btnAbortCAL.Margin = New System.Windows.Forms.Padding(4)
        btnAbortCAL.Name = "btnAbortCAL"
        btnAbortCAL.Size = New System.Drawing.Size(93, 25)
        btnAbortCAL.TabIndex = 5
        btnAbortCAL.Text = "A&bort CAL"
        Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel3.Controls.Add(Me.Label5)
        Panel3.Controls.Add(Me.txtCALSTDRatioLatest)
        Panel3.Controls.Add(Me.btnAcceptCAL)
        Panel3.Controls.Add(Me.btnRejectCAL)
        Panel3.Controls.Add(Me.txtTemperatureCAL)
        Panel3.Controls.Add(Me.Label8)
        Panel3.Controls.Add(Me.txtDetAVGCountCAL)
        Panel3.Controls.Add(Me.Label42)
        Panel3.Location = New System.Drawing.Point(9, 208)
        Panel3.Margin = New System.Windows.Forms.Padding(4)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(700, 128)
        Panel3.TabIndex = 236
        Label5.AutoSize = True
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(13, 54)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(135, 17)
        Label5.TabIndex = 214
        Label5.Text = "CAL/Ref from Latest"
        txtCALSTDRatioLatest.Location = New System.Drawing.Point(192, 51)
        txtCALSTDRatioLatest.Margin = New System.Windows.Forms.Padding(4)
        txtCALSTDRatioLatest.Name = "txtCALSTDRatioLatest"
        txtCALSTDRatioLatest.Size = New System.Drawing.Size(89, 22)
    End Sub
End Class
