Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        txtDetHoldValue.Text = "0"
        Label317.AutoSize = True
        Label317.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label317.Location = New System.Drawing.Point(10, 177)
        Label317.Name = "Label317"
        Label317.Size = New System.Drawing.Size(216, 17)
        Label317.TabIndex = 298
        Label317.Text = "Detector Data Counts Hold Mode"
        '
        'txtSourceActivity
        '
        txtSourceActivity.Location = New System.Drawing.Point(356, 120)
        txtSourceActivity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceActivity.Name = "txtSourceActivity"
        txtSourceActivity.Size = New System.Drawing.Size(120, 22)
        txtSourceActivity.TabIndex = 4
        txtSourceActivity.Text = "0"
        '
        'Label319
        '
        Label319.AutoSize = True
        Label319.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label319.Location = New System.Drawing.Point(10, 121)
        Label319.Name = "Label319"
        Label319.Size = New System.Drawing.Size(216, 17)
        Label319.TabIndex = 296
        Label319.Text = "Radioactive Source Activity (mCi)"
        '
        'Label321
        '
        Label321.AutoSize = True
        Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label321.Location = New System.Drawing.Point(10, 9)
        Label321.Name = "Label321"
        Label321.Size = New System.Drawing.Size(209, 17)
        Label321.TabIndex = 290
        Label321.Text = "SourceType(Hi Voltage Control)"
        '
        'cbxSourceType
        '
        cbxSourceType.FormattingEnabled = True
        cbxSourceType.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        cbxSourceType.Location = New System.Drawing.Point(356, 6)
        cbxSourceType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxSourceType.Name = "cbxSourceType"
        cbxSourceType.Size = New System.Drawing.Size(120, 24)
        cbxSourceType.TabIndex = 0
        cbxSourceType.Text = "Cs137"
        '
        'txtSourceTag
        '
        txtSourceTag.Location = New System.Drawing.Point(356, 64)
        txtSourceTag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceTag.Name = "txtSourceTag"
        txtSourceTag.Size = New System.Drawing.Size(120, 22)
        txtSourceTag.TabIndex = 2
        txtSourceTag.Text = "2"
        '
        'Label322
        '
        Label322.AutoSize = True
        Label322.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label322.Location = New System.Drawing.Point(10, 65)
        Label322.Name = "Label322"
        Label322.Size = New System.Drawing.Size(214, 17)
        Label322.TabIndex = 291
        Label322.Text = "Radioactive Source Tag Number"
        '
        'txtSourceSerial
        '
        txtSourceSerial.Location = New System.Drawing.Point(356, 36)
        txtSourceSerial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtSourceSerial.Name = "txtSourceSerial"
        txtSourceSerial.Size = New System.Drawing.Size(120, 22)
        txtSourceSerial.TabIndex = 1
        txtSourceSerial.Text = "2"
        '
        'Label323
        '
        Label323.AutoSize = True
        Label323.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label323.Location = New System.Drawing.Point(10, 37)
        Label323.Name = "Label323"
        Label323.Size = New System.Drawing.Size(225, 17)
        Label323.TabIndex = 292
        Label323.Text = "Radioactive Source Serial Number"
        '
        'Label324
        '
        Label324.AutoSize = True
        Label324.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label324.Location = New System.Drawing.Point(10, 93)
        Label324.Name = "Label324"
        Label324.Size = New System.Drawing.Size(261, 17)
        Label324.TabIndex = 293
        Label324.Text = "Radioactive Source Assay Date(MM/YY)"
        '
        'Label325
        '
        Label325.AutoSize = True
        Label325.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label325.Location = New System.Drawing.Point(10, 149)
        Label325.Name = "Label325"
        Label325.Size = New System.Drawing.Size(152, 17)
        Label325.TabIndex = 294
        Label325.Text = "Isotope Half Life (year)"
        '
        'txtHalfLife
        '
        txtHalfLife.Location = New System.Drawing.Point(356, 148)
        txtHalfLife.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtHalfLife.Name = "txtHalfLife"
        txtHalfLife.Size = New System.Drawing.Size(120, 22)
        txtHalfLife.TabIndex = 5
        txtHalfLife.Text = "0"
        '
        'TabLevelSetup
        '
        Me.TabLevelSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabLevelSetup.Controls.Add(Me.cbxDetectorLengthUnit4)
        Me.TabLevelSetup.Controls.Add(Me.Label64)
        Me.TabLevelSetup.Controls.Add(Me.Label65)
        Me.TabLevelSetup.Controls.Add(Me.txtDetectorLength4)
        Me.TabLevelSetup.Controls.Add(Me.cbxisotopeL)
        Me.TabLevelSetup.Controls.Add(Me.Label342)
        Me.TabLevelSetup.Controls.Add(Me.cbxSourceHeadL)
        Me.TabLevelSetup.Controls.Add(Me.Label343)
        Me.TabLevelSetup.Controls.Add(Me.btnRefreshLevel)
        Me.TabLevelSetup.Controls.Add(Me.btnSubmitLevel)
        Me.TabLevelSetup.Controls.Add(Me.GroupBox27)
        Me.TabLevelSetup.Controls.Add(Me.cbxLevelType)
        Me.TabLevelSetup.Controls.Add(Me.Label330)
        Me.TabLevelSetup.Controls.Add(Me.cbxVaporComp)
        Me.TabLevelSetup.Controls.Add(Me.lblDetStatus)
        Me.TabLevelSetup.Controls.Add(Me.cbxLevelUnit)
        Me.TabLevelSetup.Controls.Add(Me.Label332)
        Me.TabLevelSetup.Controls.Add(Me.cbxCascadeLevel)
        Me.TabLevelSetup.Controls.Add(Me.lblMaxSpanUnit)
        Me.TabLevelSetup.Controls.Add(Me.lblMinSpanUnit)
        Me.TabLevelSetup.Controls.Add(Me.Label329)
        Me.TabLevelSetup.Controls.Add(Me.txtMaxSpan)
        Me.TabLevelSetup.Controls.Add(Me.Label328)
        Me.TabLevelSetup.Controls.Add(Me.txtMinSpan)
        Me.TabLevelSetup.Controls.Add(Me.Label327)
        Me.TabLevelSetup.Controls.Add(Me.Label326)
        Me.TabLevelSetup.Location = New System.Drawing.Point(4, 28)
        Me.TabLevelSetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabLevelSetup.Name = "TabLevelSetup"
        Me.TabLevelSetup.Size = New System.Drawing.Size(739, 388)
        Me.TabLevelSetup.TabIndex = 6
        Me.TabLevelSetup.Text = "Level "
        Me.TabLevelSetup.UseVisualStyleBackColor = True
        '
        'cbxDetectorLengthUnit4
        '
        Me.cbxDetectorLengthUnit4.FormattingEnabled = True
        Me.cbxDetectorLengthUnit4.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit4.Location = New System.Drawing.Point(228, 82)
        Me.cbxDetectorLengthUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit4.Name = "cbxDetectorLengthUnit4"
        Me.cbxDetectorLengthUnit4.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit4.TabIndex = 2
        Me.cbxDetectorLengthUnit4.Text = "ft"
        '
        'Label64
        '
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(7, 90)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(196, 22)
        Me.Label64.TabIndex = 370
        Me.Label64.Text = "Detector#4 Length Unit"
        '
        'Label65
        '
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(7, 114)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(174, 22)
        Me.Label65.TabIndex = 369
        Me.Label65.Text = "Detector#4 Length"
        '
        'txtDetectorLength4
        '
        Me.txtDetectorLength4.Location = New System.Drawing.Point(228, 112)
        Me.txtDetectorLength4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength4.Name = "txtDetectorLength4"
        Me.txtDetectorLength4.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength4.TabIndex = 3
        Me.txtDetectorLength4.Text = "0"
        '
        'cbxisotopeL
        '
        Me.cbxisotopeL.ItemHeight = 16
        Me.cbxisotopeL.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxisotopeL.Location = New System.Drawing.Point(571, 110)
        Me.cbxisotopeL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxisotopeL.Name = "cbxisotopeL"
        Me.cbxisotopeL.Size = New System.Drawing.Size(155, 24)
        Me.cbxisotopeL.TabIndex = 5
        Me.cbxisotopeL.Text = "Cs137"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label342.Location = New System.Drawing.Point(340, 110)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(54, 17)
        Me.Label342.TabIndex = 366
        Me.Label342.Text = "Isotope"
        '
        'cbxSourceHeadL
        '
        Me.cbxSourceHeadL.IntegralHeight = False
        Me.cbxSourceHeadL.ItemHeight = 16
        Me.cbxSourceHeadL.Items.AddRange(New Object() {"5176 source head", "5190 source head", "5193 source head", "5200 source head", "5201 source head", "5202 source head", "5203 source head", "5204 source head", "5206 source head", "5207 source head", "5208 source head", "5210 source head", "5211 source head", "6000 source head"})
        Me.cbxSourceHeadL.Location = New System.Drawing.Point(571, 81)
        Me.cbxSourceHeadL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceHeadL.Name = "cbxSourceHeadL"
        Me.cbxSourceHeadL.Size = New System.Drawing.Size(155, 24)
        Me.cbxSourceHeadL.TabIndex = 4
        Me.cbxSourceHeadL.Text = "5201 source head"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label343.Location = New System.Drawing.Point(340, 81)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(95, 17)
        Me.Label343.TabIndex = 365
        Me.Label343.Text = "Source Head "
        '
        'btnRefreshLevel
        '
        Me.btnRefreshLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshLevel.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshLevel.Name = "btnRefreshLevel"
        Me.btnRefreshLevel.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshLevel.TabIndex = 11
        Me.btnRefreshLevel.Text = "&Refresh"
        '
        'btnSubmitLevel
        '
        Me.btnSubmitLevel.Enabled = False
        Me.btnSubmitLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitLevel.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitLevel.Name = "btnSubmitLevel"
        Me.btnSubmitLevel.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitLevel.TabIndex = 10
        Me.btnSubmitLevel.Text = "&Submit"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit3)
        Me.GroupBox27.Controls.Add(Me.Label318)
        Me.GroupBox27.Controls.Add(Me.Label320)
        Me.GroupBox27.Controls.Add(Me.txtDetectorLength3)
        Me.GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit2)
        Me.GroupBox27.Controls.Add(Me.Label331)
        Me.GroupBox27.Controls.Add(Me.Label333)
        Me.GroupBox27.Controls.Add(Me.txtDetectorLength2)
        Me.GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit1)
        Me.GroupBox27.Controls.Add(Me.Label336)
        Me.GroupBox27.Controls.Add(Me.Label337)
        Me.GroupBox27.Controls.Add(Me.txtDetectorLength1)
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox27.Location = New System.Drawing.Point(161, 157)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox27.Size = New System.Drawing.Size(307, 192)
        Me.GroupBox27.TabIndex = 360
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Detector Length/Unit"
        Me.GroupBox27.Visible = False
        '
        'cbxDetectorLengthUnit3
        '
        Me.cbxDetectorLengthUnit3.FormattingEnabled = True
        Me.cbxDetectorLengthUnit3.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit3.Location = New System.Drawing.Point(227, 132)
        Me.cbxDetectorLengthUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit3.Name = "cbxDetectorLengthUnit3"
        Me.cbxDetectorLengthUnit3.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit3.TabIndex = 356
        Me.cbxDetectorLengthUnit3.Text = "ft"
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label318.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label318.Location = New System.Drawing.Point(5, 134)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(155, 17)
        Me.Label318.TabIndex = 358
        Me.Label318.Text = "Detector#3 Length Unit"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label320.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label320.Location = New System.Drawing.Point(5, 162)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(126, 17)
        Me.Label320.TabIndex = 357
        Me.Label320.Text = "Detector#3 Length"
        '
        'txtDetectorLength3
        '
        Me.txtDetectorLength3.Location = New System.Drawing.Point(227, 160)
        Me.txtDetectorLength3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength3.Name = "txtDetectorLength3"
        Me.txtDetectorLength3.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength3.TabIndex = 355
        Me.txtDetectorLength3.Text = "0"
        '
        'cbxDetectorLengthUnit2
        '
        Me.cbxDetectorLengthUnit2.FormattingEnabled = True
        Me.cbxDetectorLengthUnit2.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit2.Location = New System.Drawing.Point(227, 78)
        Me.cbxDetectorLengthUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit2.Name = "cbxDetectorLengthUnit2"
        Me.cbxDetectorLengthUnit2.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit2.TabIndex = 352
        Me.cbxDetectorLengthUnit2.Text = "ft"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label331.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label331.Location = New System.Drawing.Point(5, 80)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(155, 17)
        Me.Label331.TabIndex = 354
        Me.Label331.Text = "Detector#2 Length Unit"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label333.Location = New System.Drawing.Point(5, 107)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(126, 17)
        Me.Label333.TabIndex = 353
        Me.Label333.Text = "Detector#2 Length"
        '
        'txtDetectorLength2
        '
        Me.txtDetectorLength2.Location = New System.Drawing.Point(227, 106)
        Me.txtDetectorLength2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength2.Name = "txtDetectorLength2"
        Me.txtDetectorLength2.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength2.TabIndex = 351
        Me.txtDetectorLength2.Text = "0"
        '
        'cbxDetectorLengthUnit1
        '
        Me.cbxDetectorLengthUnit1.FormattingEnabled = True
        Me.cbxDetectorLengthUnit1.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit1.Location = New System.Drawing.Point(227, 23)
        Me.cbxDetectorLengthUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit1.Name = "cbxDetectorLengthUnit1"
        Me.cbxDetectorLengthUnit1.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit1.TabIndex = 288
        Me.cbxDetectorLengthUnit1.Text = "ft"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label336.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label336.Location = New System.Drawing.Point(5, 26)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(155, 17)
        Me.Label336.TabIndex = 350
        Me.Label336.Text = "Detector#1 Length Unit"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label337.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label337.Location = New System.Drawing.Point(5, 53)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(126, 17)
        Me.Label337.TabIndex = 347
        Me.Label337.Text = "Detector#1 Length"
        '
        'txtDetectorLength1
        '
        Me.txtDetectorLength1.Location = New System.Drawing.Point(227, 51)
        Me.txtDetectorLength1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength1.Name = "txtDetectorLength1"
        Me.txtDetectorLength1.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength1.TabIndex = 285
        Me.txtDetectorLength1.Text = "0"
        '
        'cbxLevelType
        '
        Me.cbxLevelType.Enabled = False
        Me.cbxLevelType.FormattingEnabled = True
        Me.cbxLevelType.Items.AddRange(New Object() {"General Level", "Cascade Level"})
        Me.cbxLevelType.Location = New System.Drawing.Point(228, 8)
        Me.cbxLevelType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelType.Name = "cbxLevelType"
        Me.cbxLevelType.Size = New System.Drawing.Size(139, 24)
        Me.cbxLevelType.TabIndex = 0
        Me.cbxLevelType.Text = "General Level"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(8, 14)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(78, 17)
        Me.Label330.TabIndex = 225
        Me.Label330.Text = "Level Type"
        '
        'cbxVaporComp
        '
        Me.cbxVaporComp.FormattingEnabled = True
        Me.cbxVaporComp.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxVaporComp.Location = New System.Drawing.Point(571, 226)
        Me.cbxVaporComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxVaporComp.Name = "cbxVaporComp"
        Me.cbxVaporComp.Size = New System.Drawing.Size(105, 24)
        Me.cbxVaporComp.TabIndex = 9
        Me.cbxVaporComp.Text = "No"
        '
        'lblDetStatus
        '
        Me.lblDetStatus.AutoSize = True
        Me.lblDetStatus.ForeColor = System.Drawing.Color.Green
        Me.lblDetStatus.Location = New System.Drawing.Point(8, 286)
        Me.lblDetStatus.Name = "lblDetStatus"
        Me.lblDetStatus.Size = New System.Drawing.Size(51, 17)
        Me.lblDetStatus.TabIndex = 223
        Me.lblDetStatus.Text = "Label3"
        Me.lblDetStatus.Visible = False
        '
        'cbxLevelUnit
        '
        Me.cbxLevelUnit.FormattingEnabled = True
        Me.cbxLevelUnit.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit.Location = New System.Drawing.Point(571, 140)
        Me.cbxLevelUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit.Name = "cbxLevelUnit"
        Me.cbxLevelUnit.Size = New System.Drawing.Size(105, 24)
        Me.cbxLevelUnit.TabIndex = 6
        Me.cbxLevelUnit.Text = "%"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(8, 50)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(148, 17)
        Me.Label332.TabIndex = 49
        Me.Label332.Text = "Select Cascade Level "
        Me.Label332.Visible = False
        '
        'cbxCascadeLevel
        '
        Me.cbxCascadeLevel.FormattingEnabled = True
        Me.cbxCascadeLevel.Items.AddRange(New Object() {"Detector #1", "Detector #1 and Detector #2", "Detector #1, Detector #2 and Detector #3"})
        Me.cbxCascadeLevel.Location = New System.Drawing.Point(228, 43)
        Me.cbxCascadeLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCascadeLevel.Name = "cbxCascadeLevel"
        Me.cbxCascadeLevel.Size = New System.Drawing.Size(312, 24)
        Me.cbxCascadeLevel.TabIndex = 1
        Me.cbxCascadeLevel.Text = "Detector #1"
        Me.cbxCascadeLevel.Visible = False
        '
        'lblMaxSpanUnit
        '
        Me.lblMaxSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaxSpanUnit.Location = New System.Drawing.Point(678, 170)
        Me.lblMaxSpanUnit.Name = "lblMaxSpanUnit"
        Me.lblMaxSpanUnit.Size = New System.Drawing.Size(58, 18)
        Me.lblMaxSpanUnit.TabIndex = 47
        Me.lblMaxSpanUnit.Text = "%"
        '
        'lblMinSpanUnit
        '
        Me.lblMinSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMinSpanUnit.Location = New System.Drawing.Point(680, 201)
        Me.lblMinSpanUnit.Name = "lblMinSpanUnit"
        Me.lblMinSpanUnit.Size = New System.Drawing.Size(60, 21)
        Me.lblMinSpanUnit.TabIndex = 46
        Me.lblMinSpanUnit.Text = "%"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label329.Location = New System.Drawing.Point(340, 225)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(195, 17)
        Me.Label329.TabIndex = 45
        Me.Label329.Text = "Vapor Density Compensation "
        '
        'txtMaxSpan
        '
        Me.txtMaxSpan.Location = New System.Drawing.Point(571, 198)
        Me.txtMaxSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan.Name = "txtMaxSpan"
        Me.txtMaxSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMaxSpan.TabIndex = 8
        Me.txtMaxSpan.Text = "0"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label328.Location = New System.Drawing.Point(340, 196)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(103, 17)
        Me.Label328.TabIndex = 43
        Me.Label328.Text = "Maximum Span"
        '
        'txtMinSpan
        '
        Me.txtMinSpan.Location = New System.Drawing.Point(571, 170)
        Me.txtMinSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan.Name = "txtMinSpan"
        Me.txtMinSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMinSpan.TabIndex = 7
        Me.txtMinSpan.Text = "0"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label327.Location = New System.Drawing.Point(340, 167)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(100, 17)
        Me.Label327.TabIndex = 41
        Me.Label327.Text = "Minimum Span"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label326.Location = New System.Drawing.Point(340, 138)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(71, 17)
        Me.Label326.TabIndex = 39
        Me.Label326.Text = "Level Unit"
        '
        'tpStandardization
        '
        Me.tpStandardization.Controls.Add(Me.Panel1)
        Me.tpStandardization.Controls.Add(Me.chkSTD)
        Me.tpStandardization.Location = New System.Drawing.Point(4, 28)
        Me.tpStandardization.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpStandardization.Name = "tpStandardization"
        Me.tpStandardization.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpStandardization.Size = New System.Drawing.Size(757, 428)
        Me.tpStandardization.TabIndex = 1
        Me.tpStandardization.Text = "STD"
        Me.tpStandardization.ToolTipText = "Standardization"
        Me.tpStandardization.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox28)
        Me.Panel1.Controls.Add(Me.btnReadSTDOnce)
        Me.Panel1.Controls.Add(Me.lblAutoAbortSTD)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.btnAbortSTD)
        Me.Panel1.Controls.Add(Me.btnStartSTD)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 386)
        Me.Panel1.TabIndex = 136
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.txtDensitySTD)
        Me.GroupBox28.Controls.Add(Me.lblSTDValue)
        Me.GroupBox28.Controls.Add(Me.lblSTDUnit)
        Me.GroupBox28.Controls.Add(Me.txtCycleTimeSTD)
        Me.GroupBox28.Controls.Add(Me.Label47)
        Me.GroupBox28.Controls.Add(Me.Label41)
        Me.GroupBox28.Controls.Add(Me.cboSTDType)
        Me.GroupBox28.Location = New System.Drawing.Point(14, 3)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(658, 142)
        Me.GroupBox28.TabIndex = 348
        Me.GroupBox28.TabStop = False
        '
        'txtDensitySTD
        '
        Me.txtDensitySTD.Location = New System.Drawing.Point(166, 93)
        Me.txtDensitySTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensitySTD.Name = "txtDensitySTD"
        Me.txtDensitySTD.Size = New System.Drawing.Size(122, 22)
        Me.txtDensitySTD.TabIndex = 2
        Me.txtDensitySTD.Text = "3"
        '
        'lblSTDValue
        '
        Me.lblSTDValue.Location = New System.Drawing.Point(17, 89)
        Me.lblSTDValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTDValue.Name = "lblSTDValue"
        Me.lblSTDValue.Size = New System.Drawing.Size(141, 30)
        Me.lblSTDValue.TabIndex = 128
        Me.lblSTDValue.Text = "STD value"
        Me.lblSTDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSTDUnit
        '
        Me.lblSTDUnit.AutoSize = True
        Me.lblSTDUnit.Location = New System.Drawing.Point(296, 96)
        Me.lblSTDUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTDUnit.Name = "lblSTDUnit"
        Me.lblSTDUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblSTDUnit.TabIndex = 210
        Me.lblSTDUnit.Text = "g/cc"
        '
        'txtCycleTimeSTD
        '
        Me.txtCycleTimeSTD.Location = New System.Drawing.Point(501, 38)
        Me.txtCycleTimeSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeSTD.Name = "txtCycleTimeSTD"
        Me.txtCycleTimeSTD.Size = New System.Drawing.Size(128, 22)
        Me.txtCycleTimeSTD.TabIndex = 1
        Me.txtCycleTimeSTD.Text = "8"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(333, 34)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(160, 30)
        Me.Label47.TabIndex = 127
        Me.Label47.Text = "STD Sample Time(sec)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(17, 35)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(141, 30)
        Me.Label41.TabIndex = 129
        Me.Label41.Text = "Standardization On"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSTDType
        '
        Me.cboSTDType.ItemHeight = 16
        Me.cboSTDType.Items.AddRange(New Object() {"None", "Pipe Empty", "Pipe Full", "Bypassed"})
        Me.cboSTDType.Location = New System.Drawing.Point(166, 38)
        Me.cboSTDType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSTDType.Name = "cboSTDType"
        Me.cboSTDType.Size = New System.Drawing.Size(122, 24)
        Me.cboSTDType.TabIndex = 0
        Me.cboSTDType.Text = "Pipe Full"
        '
        'btnReadSTDOnce
        '
        Me.btnReadSTDOnce.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReadSTDOnce.Location = New System.Drawing.Point(574, 358)
        Me.btnReadSTDOnce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReadSTDOnce.Name = "btnReadSTDOnce"
        Me.btnReadSTDOnce.Size = New System.Drawing.Size(83, 22)
        Me.btnReadSTDOnce.TabIndex = 345
        Me.btnReadSTDOnce.Text = "&Refresh"
        '
        'lblAutoAbortSTD
        '
        Me.lblAutoAbortSTD.AutoSize = True
        Me.lblAutoAbortSTD.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortSTD.Location = New System.Drawing.Point(407, 151)
        Me.lblAutoAbortSTD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortSTD.Name = "lblAutoAbortSTD"
        Me.lblAutoAbortSTD.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortSTD.TabIndex = 213
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label109)
        Me.Panel4.Controls.Add(Me.btnAccept)
        Me.Panel4.Controls.Add(Me.txtLastSTDCount)
        Me.Panel4.Controls.Add(Me.btnReject)
        Me.Panel4.Controls.Add(Me.Label110)
        Me.Panel4.Controls.Add(Me.txtLastSTDDT)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtDetAVGCount)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.txtTimeLeftSTD)
        Me.Panel4.Location = New System.Drawing.Point(14, 208)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(658, 142)
        Me.Panel4.TabIndex = 212
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(320, 64)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(171, 30)
        Me.Label109.TabIndex = 215
        Me.Label109.Text = "Last STD Count"
        '
        'btnAccept
        '
        Me.btnAccept.Enabled = False
        Me.btnAccept.Location = New System.Drawing.Point(8, 107)
        Me.btnAccept.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(115, 26)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "&Accept STD"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'txtLastSTDCount
        '
        Me.txtLastSTDCount.Location = New System.Drawing.Point(499, 60)
        Me.txtLastSTDCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDCount.Name = "txtLastSTDCount"
        Me.txtLastSTDCount.ReadOnly = True
        Me.txtLastSTDCount.Size = New System.Drawing.Size(144, 22)
        Me.txtLastSTDCount.TabIndex = 216
        Me.txtLastSTDCount.TabStop = False
        Me.txtLastSTDCount.Text = "0"
        '
        'btnReject
        '
        Me.btnReject.Enabled = False
        Me.btnReject.Location = New System.Drawing.Point(209, 107)
        Me.btnReject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(115, 26)
        Me.btnReject.TabIndex = 0
        Me.btnReject.Text = "R&eject STD"
        Me.btnReject.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(320, 14)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(171, 30)
        Me.Label110.TabIndex = 213
        Me.Label110.Text = "Last STD Date/Time"
        '
        'txtLastSTDDT
        '
        Me.txtLastSTDDT.Location = New System.Drawing.Point(498, 14)
        Me.txtLastSTDDT.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDDT.Name = "txtLastSTDDT"
        Me.txtLastSTDDT.ReadOnly = True
        Me.txtLastSTDDT.Size = New System.Drawing.Size(144, 22)
        Me.txtLastSTDDT.TabIndex = 214
        Me.txtLastSTDDT.TabStop = False
        Me.txtLastSTDDT.Text = "0"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 30)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Detector Avg Count"
        '
        'txtDetAVGCount
        '
        Me.txtDetAVGCount.Location = New System.Drawing.Point(184, 62)
        Me.txtDetAVGCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCount.Name = "txtDetAVGCount"
        Me.txtDetAVGCount.Size = New System.Drawing.Size(102, 22)
        Me.txtDetAVGCount.TabIndex = 208
        Me.txtDetAVGCount.Text = "0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(4, 14)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(171, 30)
        Me.Label38.TabIndex = 132
        Me.Label38.Text = "Time Remaining(sec)"
        '
        'txtTimeLeftSTD
        '
        Me.txtTimeLeftSTD.Location = New System.Drawing.Point(183, 11)
        Me.txtTimeLeftSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftSTD.Name = "txtTimeLeftSTD"
        Me.txtTimeLeftSTD.ReadOnly = True
        Me.txtTimeLeftSTD.Size = New System.Drawing.Size(103, 22)
        Me.txtTimeLeftSTD.TabIndex = 133
        Me.txtTimeLeftSTD.TabStop = False
        Me.txtTimeLeftSTD.Text = "0"
        '
        'btnAbortSTD
        '
        Me.btnAbortSTD.Enabled = False
        Me.btnAbortSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortSTD.Location = New System.Drawing.Point(225, 162)
        Me.btnAbortSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortSTD.Name = "btnAbortSTD"
        Me.btnAbortSTD.Size = New System.Drawing.Size(115, 26)
        Me.btnAbortSTD.TabIndex = 3
        Me.btnAbortSTD.Text = "A&bort STD"
        '
        'btnStartSTD
        '
        Me.btnStartSTD.Location = New System.Drawing.Point(23, 162)
        Me.btnStartSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartSTD.Name = "btnStartSTD"
        Me.btnStartSTD.Size = New System.Drawing.Size(115, 26)
        Me.btnStartSTD.TabIndex = 4
        Me.btnStartSTD.Text = "S&tart STD"
        '
        'chkSTD
        '
        Me.chkSTD.AutoSize = True
        Me.chkSTD.Location = New System.Drawing.Point(667, 384)
        Me.chkSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSTD.Name = "chkSTD"
        Me.chkSTD.Size = New System.Drawing.Size(113, 21)
        Me.chkSTD.TabIndex = 344
        Me.chkSTD.Text = "Auto Refresh"
        Me.chkSTD.UseVisualStyleBackColor = True
        Me.chkSTD.Visible = False
        '
        'tpGaugeCalibrate
        '
        Me.tpGaugeCalibrate.Controls.Add(Me.btnCALDataB)
        Me.tpGaugeCalibrate.Controls.Add(Me.Panel2)
        Me.tpGaugeCalibrate.Location = New System.Drawing.Point(4, 28)
        Me.tpGaugeCalibrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpGaugeCalibrate.Name = "tpGaugeCalibrate"
        Me.tpGaugeCalibrate.Size = New System.Drawing.Size(757, 428)
        Me.tpGaugeCalibrate.TabIndex = 2
        Me.tpGaugeCalibrate.Text = "Gauge Calibration   "
        Me.tpGaugeCalibrate.ToolTipText = "Gauge Calibration"
        Me.tpGaugeCalibrate.UseVisualStyleBackColor = True
        '
        'btnCALDataB
        '
        Me.btnCALDataB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCALDataB.Location = New System.Drawing.Point(680, 291)
        Me.btnCALDataB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCALDataB.Name = "btnCALDataB"
        Me.btnCALDataB.Size = New System.Drawing.Size(78, 26)
        Me.btnCALDataB.TabIndex = 0
        Me.btnCALDataB.Text = "&Submit"
        Me.btnCALDataB.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TabControl4)
        Me.Panel2.Location = New System.Drawing.Point(3, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(707, 424)
        Me.Panel2.TabIndex = 151
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage1)
        Me.TabControl4.Controls.Add(Me.TabPage2)
        Me.TabControl4.Location = New System.Drawing.Point(4, 5)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(695, 411)
        Me.TabControl4.TabIndex = 68
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox29)
        Me.TabPage1.Controls.Add(Me.lblAutoAbortCAL)
        Me.TabPage1.Controls.Add(Me.btnAbortCAL)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.btnStartCAL)
        Me.TabPage1.Controls.Add(Me.txtTimeLeftCAL)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(687, 382)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CAL Data"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.cbxCALMethod)
        Me.GroupBox29.Controls.Add(Me.lblCALUnit)
        Me.GroupBox29.Controls.Add(Me.Label3)
        Me.GroupBox29.Controls.Add(Me.txtCycleTimeCAL)
        Me.GroupBox29.Controls.Add(Me.Label51)
        Me.GroupBox29.Controls.Add(Me.Label68)
        Me.GroupBox29.Controls.Add(Me.txtCALDensity)
        Me.GroupBox29.Controls.Add(Me.lblCALvalue)
        Me.GroupBox29.Controls.Add(Me.cbxCALPoint)
        Me.GroupBox29.Location = New System.Drawing.Point(10, 14)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(644, 132)
        Me.GroupBox29.TabIndex = 243
        Me.GroupBox29.TabStop = False
        '
        'cbxCALMethod
        '
        Me.cbxCALMethod.FormattingEnabled = True
        Me.cbxCALMethod.Items.AddRange(New Object() {"Polynomial", "Breakpoint Table"})
        Me.cbxCALMethod.Location = New System.Drawing.Point(182, 32)
        Me.cbxCALMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxCALMethod.Name = "cbxCALMethod"
        Me.cbxCALMethod.Size = New System.Drawing.Size(135, 24)
        Me.cbxCALMethod.TabIndex = 0
        Me.cbxCALMethod.Text = "Polynomial"
        '
        'lblCALUnit
        '
        Me.lblCALUnit.AutoSize = True
        Me.lblCALUnit.Location = New System.Drawing.Point(501, 35)
        Me.lblCALUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALUnit.Name = "lblCALUnit"
        Me.lblCALUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblCALUnit.TabIndex = 240
        Me.lblCALUnit.Text = "g/cc"
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(15, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 30)
        Me.Label3.TabIndex = 206
        Me.Label3.Text = "CAL Method"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCycleTimeCAL
        '
        Me.txtCycleTimeCAL.Location = New System.Drawing.Point(182, 81)
        Me.txtCycleTimeCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeCAL.Name = "txtCycleTimeCAL"
        Me.txtCycleTimeCAL.Size = New System.Drawing.Size(135, 22)
        Me.txtCycleTimeCAL.TabIndex = 2
        Me.txtCycleTimeCAL.Text = "8"
        '
        'Label51
        '
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(15, 74)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(159, 30)
        Me.Label51.TabIndex = 130
        Me.Label51.Text = "CAL Sample Time(sec)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(345, 77)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(71, 30)
        Me.Label68.TabIndex = 234
        Me.Label68.Text = "CAL Point"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCALDensity
        '
        Me.txtCALDensity.Location = New System.Drawing.Point(424, 32)
        Me.txtCALDensity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensity.Name = "txtCALDensity"
        Me.txtCALDensity.Size = New System.Drawing.Size(69, 22)
        Me.txtCALDensity.TabIndex = 1
        Me.txtCALDensity.Text = "0"
        '
        'lblCALvalue
        '
        Me.lblCALvalue.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALvalue.Location = New System.Drawing.Point(345, 28)
        Me.lblCALvalue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALvalue.Name = "lblCALvalue"
        Me.lblCALvalue.Size = New System.Drawing.Size(78, 30)
        Me.lblCALvalue.TabIndex = 232
        Me.lblCALvalue.Text = "CAL Value"
        Me.lblCALvalue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxCALPoint
        '
        Me.cbxCALPoint.FormattingEnabled = True
        Me.cbxCALPoint.Items.AddRange(New Object() {"1"})
        Me.cbxCALPoint.Location = New System.Drawing.Point(424, 80)
        Me.cbxCALPoint.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxCALPoint.Name = "cbxCALPoint"
        Me.cbxCALPoint.Size = New System.Drawing.Size(69, 24)
        Me.cbxCALPoint.TabIndex = 3
        Me.cbxCALPoint.Text = "1"
        '
        'lblAutoAbortCAL
        '
        Me.lblAutoAbortCAL.AutoSize = True
        Me.lblAutoAbortCAL.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortCAL.Location = New System.Drawing.Point(328, 153)
    End Sub

End Class
