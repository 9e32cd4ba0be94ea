Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblVesselOuterDiameter
        '
        Me.lblVesselOuterDiameter.Size = New System.Drawing.Size(75, 17)
        Me.lblVesselOuterDiameter.TabIndex = 523
        Me.lblVesselOuterDiameter.Text = "Vessel OD"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(14, 162)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(124, 17)
        Me.Label67.TabIndex = 518
        Me.Label67.Text = "Correction Method"
        '
        'txtVesselWallThickness
        '
        Me.txtVesselWallThickness.Location = New System.Drawing.Point(299, 62)
        Me.txtVesselWallThickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtVesselWallThickness.Name = "txtVesselWallThickness"
        Me.txtVesselWallThickness.Size = New System.Drawing.Size(200, 22)
        Me.txtVesselWallThickness.TabIndex = 2
        Me.txtVesselWallThickness.Text = "0.5"
        '
        'lblInsulationThickness
        '
        Me.lblInsulationThickness.AutoSize = True
        Me.lblInsulationThickness.Location = New System.Drawing.Point(14, 87)
        Me.lblInsulationThickness.Name = "lblInsulationThickness"
        Me.lblInsulationThickness.Size = New System.Drawing.Size(182, 17)
        Me.lblInsulationThickness.TabIndex = 526
        Me.lblInsulationThickness.Text = "Vessel Insulation Thickness"
        '
        'txtInsulationThickness
        '
        Me.txtInsulationThickness.Location = New System.Drawing.Point(299, 87)
        Me.txtInsulationThickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsulationThickness.Name = "txtInsulationThickness"
        Me.txtInsulationThickness.Size = New System.Drawing.Size(200, 22)
        Me.txtInsulationThickness.TabIndex = 3
        Me.txtInsulationThickness.Text = "0"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label95)
        Me.TabPage1.Controls.Add(Me.cbxType4)
        Me.TabPage1.Controls.Add(Me.Label96)
        Me.TabPage1.Controls.Add(Me.cbxType3)
        Me.TabPage1.Controls.Add(Me.Label94)
        Me.TabPage1.Controls.Add(Me.cbxType2)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.cbxType1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.lbldet4)
        Me.TabPage1.Controls.Add(Me.lbldet3)
        Me.TabPage1.Controls.Add(Me.lbldet2)
        Me.TabPage1.Controls.Add(Me.lbldet1)
        Me.TabPage1.Controls.Add(Me.rbApp5)
        Me.TabPage1.Controls.Add(Me.rbApp4)
        Me.TabPage1.Controls.Add(Me.rbApp3)
        Me.TabPage1.Controls.Add(Me.rbApp2)
        Me.TabPage1.Controls.Add(Me.rbApp1)
        Me.TabPage1.Controls.Add(Me.cbxApplication5)
        Me.TabPage1.Controls.Add(Me.cbxApplication4)
        Me.TabPage1.Controls.Add(Me.cbxApplication3)
        Me.TabPage1.Controls.Add(Me.cbxApplication2)
        Me.TabPage1.Controls.Add(Me.rbDet5)
        Me.TabPage1.Controls.Add(Me.rbDet4)
        Me.TabPage1.Controls.Add(Me.rbDet3)
        Me.TabPage1.Controls.Add(Me.rbDet2)
        Me.TabPage1.Controls.Add(Me.cbxApplication1)
        Me.TabPage1.Controls.Add(Me.rbDet1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(631, 205)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(361, 118)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 17)
        Me.Label95.TabIndex = 109
        Me.Label95.Text = "Type"
        Me.Label95.Visible = False
        '
        'cbxType4
        '
        Me.cbxType4.Items.AddRange(New Object() {"Auto"})
        Me.cbxType4.Location = New System.Drawing.Point(434, 118)
        Me.cbxType4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxType4.Name = "cbxType4"
        Me.cbxType4.Size = New System.Drawing.Size(97, 24)
        Me.cbxType4.TabIndex = 11
        Me.cbxType4.Text = "Auto"
        Me.cbxType4.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(361, 86)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 17)
        Me.Label96.TabIndex = 107
        Me.Label96.Text = "Type"
        Me.Label96.Visible = False
        '
        'cbxType3
        '
        Me.cbxType3.Items.AddRange(New Object() {"Auto"})
        Me.cbxType3.Location = New System.Drawing.Point(434, 86)
        Me.cbxType3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxType3.Name = "cbxType3"
        Me.cbxType3.Size = New System.Drawing.Size(97, 24)
        Me.cbxType3.TabIndex = 9
        Me.cbxType3.Text = "Auto"
        Me.cbxType3.Visible = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(361, 55)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 17)
        Me.Label94.TabIndex = 105
        Me.Label94.Text = "Type"
        Me.Label94.Visible = False
        '
        'cbxType2
        '
        Me.cbxType2.Items.AddRange(New Object() {"Auto"})
        Me.cbxType2.Location = New System.Drawing.Point(434, 55)
        Me.cbxType2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxType2.Name = "cbxType2"
        Me.cbxType2.Size = New System.Drawing.Size(97, 24)
        Me.cbxType2.TabIndex = 7
        Me.cbxType2.Text = "Auto"
        Me.cbxType2.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(361, 24)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(40, 17)
        Me.Label93.TabIndex = 103
        Me.Label93.Text = "Type"
        Me.Label93.Visible = False
        '
        'cbxType1
        '
        Me.cbxType1.Items.AddRange(New Object() {"Auto"})
        Me.cbxType1.Location = New System.Drawing.Point(434, 24)
        Me.cbxType1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxType1.Name = "cbxType1"
        Me.cbxType1.Size = New System.Drawing.Size(97, 24)
        Me.cbxType1.TabIndex = 5
        Me.cbxType1.Text = "Auto"
        Me.cbxType1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(300, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 17)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Green"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(341, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 17)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "color"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(28, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(269, 17)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "*Detector exist when shows color in "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(7, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 17)
        Me.Label11.TabIndex = 98
        Me.Label11.Text = "Det5"
        Me.Label11.Visible = False
        '
        'lbldet4
        '
        Me.lbldet4.AutoSize = True
        Me.lbldet4.ForeColor = System.Drawing.Color.Green
        Me.lbldet4.Location = New System.Drawing.Point(7, 115)
        Me.lbldet4.Name = "lbldet4"
        Me.lbldet4.Size = New System.Drawing.Size(42, 17)
        Me.lbldet4.TabIndex = 97
        Me.lbldet4.Text = "Det 4"
        '
        'lbldet3
        '
        Me.lbldet3.AutoSize = True
        Me.lbldet3.ForeColor = System.Drawing.Color.Green
        Me.lbldet3.Location = New System.Drawing.Point(7, 85)
        Me.lbldet3.Name = "lbldet3"
        Me.lbldet3.Size = New System.Drawing.Size(42, 17)
        Me.lbldet3.TabIndex = 96
        Me.lbldet3.Text = "Det 3"
        '
        'lbldet2
        '
        Me.lbldet2.AutoSize = True
        Me.lbldet2.ForeColor = System.Drawing.Color.Green
        Me.lbldet2.Location = New System.Drawing.Point(7, 54)
        Me.lbldet2.Name = "lbldet2"
        Me.lbldet2.Size = New System.Drawing.Size(42, 17)
        Me.lbldet2.TabIndex = 95
        Me.lbldet2.Text = "Det 2"
        '
        'lbldet1
        '
        Me.lbldet1.AutoSize = True
        Me.lbldet1.ForeColor = System.Drawing.Color.Green
        Me.lbldet1.Location = New System.Drawing.Point(7, 24)
        Me.lbldet1.Name = "lbldet1"
        Me.lbldet1.Size = New System.Drawing.Size(42, 17)
        Me.lbldet1.TabIndex = 94
        Me.lbldet1.Text = "Det 1"
        '
        'rbApp5
        '
        Me.rbApp5.AutoSize = True
        Me.rbApp5.Location = New System.Drawing.Point(111, 152)
        Me.rbApp5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbApp5.Name = "rbApp5"
        Me.rbApp5.Size = New System.Drawing.Size(106, 21)
        Me.rbApp5.TabIndex = 93
        Me.rbApp5.Text = "Application5"
        Me.rbApp5.UseVisualStyleBackColor = True
        Me.rbApp5.Visible = False
        '
        'rbApp4
        '
        Me.rbApp4.AutoSize = True
        Me.rbApp4.Location = New System.Drawing.Point(114, 118)
        Me.rbApp4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbApp4.Name = "rbApp4"
        Me.rbApp4.Size = New System.Drawing.Size(110, 21)
        Me.rbApp4.TabIndex = 3
        Me.rbApp4.Text = "Application 4"
        Me.rbApp4.UseVisualStyleBackColor = True
        '
        'rbApp3
        '
        Me.rbApp3.AutoSize = True
        Me.rbApp3.Location = New System.Drawing.Point(114, 86)
        Me.rbApp3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbApp3.Name = "rbApp3"
        Me.rbApp3.Size = New System.Drawing.Size(110, 21)
        Me.rbApp3.TabIndex = 2
        Me.rbApp3.Text = "Application 3"
        Me.rbApp3.UseVisualStyleBackColor = True
        '
        'rbApp2
        '
        Me.rbApp2.AutoSize = True
        Me.rbApp2.Location = New System.Drawing.Point(114, 55)
        Me.rbApp2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbApp2.Name = "rbApp2"
        Me.rbApp2.Size = New System.Drawing.Size(110, 21)
        Me.rbApp2.TabIndex = 1
        Me.rbApp2.Text = "Application 2"
        Me.rbApp2.UseVisualStyleBackColor = True
        '
        'rbApp1
        '
        Me.rbApp1.AutoSize = True
        Me.rbApp1.Checked = True
        Me.rbApp1.Location = New System.Drawing.Point(114, 24)
        Me.rbApp1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbApp1.Name = "rbApp1"
        Me.rbApp1.Size = New System.Drawing.Size(110, 21)
        Me.rbApp1.TabIndex = 0
        Me.rbApp1.TabStop = True
        Me.rbApp1.Text = "Application 1"
        Me.rbApp1.UseVisualStyleBackColor = True
        '
        'cbxApplication5
        '
        Me.cbxApplication5.FormattingEnabled = True
        Me.cbxApplication5.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication5.Location = New System.Drawing.Point(244, 154)
        Me.cbxApplication5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication5.Name = "cbxApplication5"
        Me.cbxApplication5.Size = New System.Drawing.Size(97, 24)
        Me.cbxApplication5.TabIndex = 9
        Me.cbxApplication5.Text = "None"
        Me.cbxApplication5.Visible = False
        '
        'cbxApplication4
        '
        Me.cbxApplication4.FormattingEnabled = True
        Me.cbxApplication4.Items.AddRange(New Object() {"Density", "Level", "Not Used"})
        Me.cbxApplication4.Location = New System.Drawing.Point(240, 118)
        Me.cbxApplication4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication4.Name = "cbxApplication4"
        Me.cbxApplication4.Size = New System.Drawing.Size(97, 24)
        Me.cbxApplication4.TabIndex = 10
        Me.cbxApplication4.Text = "Not Used"
        '
        'cbxApplication3
        '
        Me.cbxApplication3.FormattingEnabled = True
        Me.cbxApplication3.Items.AddRange(New Object() {"Density", "Level", "Not Used"})
        Me.cbxApplication3.Location = New System.Drawing.Point(240, 86)
        Me.cbxApplication3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication3.Name = "cbxApplication3"
        Me.cbxApplication3.Size = New System.Drawing.Size(97, 24)
        Me.cbxApplication3.TabIndex = 8
        Me.cbxApplication3.Text = "Not Used"
        '
        'cbxApplication2
        '
        Me.cbxApplication2.FormattingEnabled = True
        Me.cbxApplication2.Items.AddRange(New Object() {"Density", "Level", "Not Used"})
        Me.cbxApplication2.Location = New System.Drawing.Point(240, 55)
        Me.cbxApplication2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication2.Name = "cbxApplication2"
        Me.cbxApplication2.Size = New System.Drawing.Size(97, 24)
        Me.cbxApplication2.TabIndex = 6
        Me.cbxApplication2.Text = "Not Used"
        '
        'rbDet5
        '
        Me.rbDet5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDet5.AutoSize = True
        Me.rbDet5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbDet5.Location = New System.Drawing.Point(484, 166)
        Me.rbDet5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet5.Name = "rbDet5"
        Me.rbDet5.Size = New System.Drawing.Size(48, 27)
        Me.rbDet5.TabIndex = 8
        Me.rbDet5.Text = "Det5"
        Me.rbDet5.UseVisualStyleBackColor = True
        Me.rbDet5.Visible = False
        '
        'rbDet4
        '
        Me.rbDet4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDet4.AutoSize = True
        Me.rbDet4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbDet4.Location = New System.Drawing.Point(372, 166)
        Me.rbDet4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet4.Name = "rbDet4"
        Me.rbDet4.Size = New System.Drawing.Size(48, 27)
        Me.rbDet4.TabIndex = 6
        Me.rbDet4.Text = "Det4"
        Me.rbDet4.UseVisualStyleBackColor = True
        Me.rbDet4.Visible = False
        '
        'rbDet3
        '
        Me.rbDet3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDet3.AutoSize = True
        Me.rbDet3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbDet3.Location = New System.Drawing.Point(504, 178)
        Me.rbDet3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet3.Name = "rbDet3"
        Me.rbDet3.Size = New System.Drawing.Size(48, 27)
        Me.rbDet3.TabIndex = 4
        Me.rbDet3.Text = "Det3"
        Me.rbDet3.UseVisualStyleBackColor = True
        Me.rbDet3.Visible = False
        '
        'rbDet2
        '
        Me.rbDet2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDet2.AutoSize = True
        Me.rbDet2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbDet2.Location = New System.Drawing.Point(430, 166)
        Me.rbDet2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet2.Name = "rbDet2"
        Me.rbDet2.Size = New System.Drawing.Size(48, 27)
        Me.rbDet2.TabIndex = 2
        Me.rbDet2.Text = "Det2"
        Me.rbDet2.UseVisualStyleBackColor = True
        Me.rbDet2.Visible = False
        '
        'cbxApplication1
        '
        Me.cbxApplication1.Items.AddRange(New Object() {"Density", "Level", "TalratraPRO", "Not Used"})
        Me.cbxApplication1.Location = New System.Drawing.Point(240, 24)
        Me.cbxApplication1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication1.Name = "cbxApplication1"
        Me.cbxApplication1.Size = New System.Drawing.Size(97, 24)
        Me.cbxApplication1.TabIndex = 4
        Me.cbxApplication1.Text = "Density"
        '
        'rbDet1
        '
        Me.rbDet1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDet1.AutoSize = True
        Me.rbDet1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbDet1.Location = New System.Drawing.Point(541, 166)
        Me.rbDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet1.Name = "rbDet1"
        Me.rbDet1.Size = New System.Drawing.Size(48, 27)
        Me.rbDet1.TabIndex = 0
        Me.rbDet1.Text = "Det1"
        Me.rbDet1.UseVisualStyleBackColor = True
        Me.rbDet1.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnSaveAndDownload)
        Me.TabPage2.Controls.Add(Me.btnSaveFile)
        Me.TabPage2.Controls.Add(Me.lblComplete)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(631, 205)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnSaveAndDownload
        '
        Me.btnSaveAndDownload.Location = New System.Drawing.Point(142, 105)
        Me.btnSaveAndDownload.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveAndDownload.Name = "btnSaveAndDownload"
        Me.btnSaveAndDownload.Size = New System.Drawing.Size(274, 32)
        Me.btnSaveAndDownload.TabIndex = 6
        Me.btnSaveAndDownload.Text = "S&ave to File and Download to Gauge"
        Me.btnSaveAndDownload.UseVisualStyleBackColor = True
        '
        'btnSaveFile
        '
        Me.btnSaveFile.Location = New System.Drawing.Point(452, 105)
        Me.btnSaveFile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(139, 32)
        Me.btnSaveFile.TabIndex = 5
        Me.btnSaveFile.Text = "Save to &File Only"
        Me.btnSaveFile.UseVisualStyleBackColor = True
        '
        'lblComplete
        '
        Me.lblComplete.AutoSize = True
        Me.lblComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplete.ForeColor = System.Drawing.Color.Green
        Me.lblComplete.Location = New System.Drawing.Point(5, 30)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Size = New System.Drawing.Size(102, 24)
        Me.lblComplete.TabIndex = 0
        Me.lblComplete.Text = "Completed"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnUpload)
        Me.TabPage3.Controls.Add(Me.btnViewFile)
        Me.TabPage3.Controls.Add(Me.btnDownLoad)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.txtFileName)
        Me.TabPage3.Controls.Add(Me.btnOpenFileDownload)
        Me.TabPage3.Controls.Add(Me.rbStandardization)
        Me.TabPage3.Controls.Add(Me.rbGaugeCalibration)
        Me.TabPage3.Controls.Add(Me.rbTempCompensation)
        Me.TabPage3.Controls.Add(Me.rbDensitySetup)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(631, 205)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnUpload
        '
        Me.btnUpload.Location = New System.Drawing.Point(392, 16)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(199, 33)
        Me.btnUpload.TabIndex = 5
        Me.btnUpload.Text = "&Upload CFG from Gauge"
        Me.btnUpload.UseVisualStyleBackColor = True
        '
        'btnViewFile
        '
        Me.btnViewFile.Enabled = False
        Me.btnViewFile.Location = New System.Drawing.Point(274, 133)
        Me.btnViewFile.Margin = New System.Windows.Forms.Padding(4)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(114, 25)
        Me.btnViewFile.TabIndex = 7
        Me.btnViewFile.Text = "View CFG File"
        Me.btnViewFile.Visible = False
        '
        'btnDownLoad
        '
        Me.btnDownLoad.Enabled = False
        Me.btnDownLoad.Location = New System.Drawing.Point(393, 126)
        Me.btnDownLoad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDownLoad.Name = "btnDownLoad"
        Me.btnDownLoad.Size = New System.Drawing.Size(197, 32)
        Me.btnDownLoad.TabIndex = 6
        Me.btnDownLoad.Text = "&Download File to Gauge"
        Me.btnDownLoad.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(276, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 27)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "File Name"
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Location = New System.Drawing.Point(393, 64)
        Me.txtFileName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(197, 22)
        Me.txtFileName.TabIndex = 6
        Me.txtFileName.Text = " "
        Me.txtFileName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOpenFileDownload
        '
        Me.btnOpenFileDownload.Location = New System.Drawing.Point(274, 16)
        Me.btnOpenFileDownload.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnOpenFileDownload.Name = "btnOpenFileDownload"
        Me.btnOpenFileDownload.Size = New System.Drawing.Size(114, 33)
        Me.btnOpenFileDownload.TabIndex = 4
        Me.btnOpenFileDownload.Text = "&Open File "
        Me.btnOpenFileDownload.UseVisualStyleBackColor = True
        '
        'rbStandardization
        '
        Me.rbStandardization.AutoSize = True
        Me.rbStandardization.Location = New System.Drawing.Point(41, 88)
        Me.rbStandardization.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbStandardization.Name = "rbStandardization"
        Me.rbStandardization.Size = New System.Drawing.Size(128, 21)
        Me.rbStandardization.TabIndex = 2
        Me.rbStandardization.TabStop = True
        Me.rbStandardization.Text = "Standardization"
        Me.rbStandardization.UseVisualStyleBackColor = True
        '
        'rbGaugeCalibration
        '
        Me.rbGaugeCalibration.AutoSize = True
        Me.rbGaugeCalibration.Location = New System.Drawing.Point(41, 124)
        Me.rbGaugeCalibration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbGaugeCalibration.Name = "rbGaugeCalibration"
        Me.rbGaugeCalibration.Size = New System.Drawing.Size(143, 21)
        Me.rbGaugeCalibration.TabIndex = 3
        Me.rbGaugeCalibration.TabStop = True
        Me.rbGaugeCalibration.Text = "Gauge Calibration"
        Me.rbGaugeCalibration.UseVisualStyleBackColor = True
        '
        'rbTempCompensation
        '
        Me.rbTempCompensation.AutoSize = True
        Me.rbTempCompensation.Location = New System.Drawing.Point(41, 52)
        Me.rbTempCompensation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbTempCompensation.Name = "rbTempCompensation"
        Me.rbTempCompensation.Size = New System.Drawing.Size(205, 21)
        Me.rbTempCompensation.TabIndex = 1
        Me.rbTempCompensation.TabStop = True
        Me.rbTempCompensation.Text = "Temperature Compensation"
        Me.rbTempCompensation.UseVisualStyleBackColor = True
        '
        'rbDensitySetup
        '
        Me.rbDensitySetup.AutoSize = True
        Me.rbDensitySetup.Checked = True
        Me.rbDensitySetup.Location = New System.Drawing.Point(41, 16)
        Me.rbDensitySetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDensitySetup.Name = "rbDensitySetup"
        Me.rbDensitySetup.Size = New System.Drawing.Size(117, 21)
        Me.rbDensitySetup.TabIndex = 0
        Me.rbDensitySetup.TabStop = True
        Me.rbDensitySetup.Text = "Density Setup"
        Me.rbDensitySetup.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbLD)
        Me.TabPage4.Controls.Add(Me.gbTalratraPro3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(631, 205)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gbLD
        '
        Me.gbLD.BackColor = System.Drawing.Color.Transparent
        Me.gbLD.Controls.Add(Me.cbxisotope)
        Me.gbLD.Controls.Add(Me.lblSourceHead)
        Me.gbLD.Controls.Add(Me.lblMaterialType)
        Me.gbLD.Controls.Add(Me.Label7)
        Me.gbLD.Controls.Add(Me.cbxMaterialType)
        Me.gbLD.Controls.Add(Me.cbxSourceHead)
        Me.gbLD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbLD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbLD.Location = New System.Drawing.Point(68, 26)
        Me.gbLD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLD.Name = "gbLD"
        Me.gbLD.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLD.Size = New System.Drawing.Size(469, 154)
        Me.gbLD.TabIndex = 538
        Me.gbLD.TabStop = False
        Me.gbLD.Visible = False
        '
        'cbxisotope
        '
        Me.cbxisotope.ItemHeight = 16
        Me.cbxisotope.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxisotope.Location = New System.Drawing.Point(257, 56)
        Me.cbxisotope.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxisotope.Name = "cbxisotope"
        Me.cbxisotope.Size = New System.Drawing.Size(164, 24)
        Me.cbxisotope.TabIndex = 1
        Me.cbxisotope.Text = "Cs137"
        '
        'lblSourceHead
        '
        Me.lblSourceHead.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSourceHead.Location = New System.Drawing.Point(35, 19)
        Me.lblSourceHead.Name = "lblSourceHead"
        Me.lblSourceHead.Size = New System.Drawing.Size(217, 27)
        Me.lblSourceHead.TabIndex = 46
        Me.lblSourceHead.Text = "Source Head Geometry"
        '
        'lblMaterialType
        '
        Me.lblMaterialType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaterialType.Location = New System.Drawing.Point(35, 97)
        Me.lblMaterialType.Name = "lblMaterialType"
        Me.lblMaterialType.Size = New System.Drawing.Size(153, 28)
        Me.lblMaterialType.TabIndex = 47
        Me.lblMaterialType.Text = "Material Type"
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(35, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 27)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Isotope"
        '
        'cbxMaterialType
        '
        Me.cbxMaterialType.ItemHeight = 16
        Me.cbxMaterialType.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialType.Location = New System.Drawing.Point(257, 100)
        Me.cbxMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialType.Name = "cbxMaterialType"
        Me.cbxMaterialType.Size = New System.Drawing.Size(164, 24)
        Me.cbxMaterialType.TabIndex = 2
        Me.cbxMaterialType.Text = "Slurry"
        '
        'cbxSourceHead
        '
        Me.cbxSourceHead.ItemHeight = 16
        Me.cbxSourceHead.Items.AddRange(New Object() {"5176 source head", "5190 source head", "5193 source head", "5200 source head", "5201 source head", "5202 source head", "5203 source head", "5204 source head", "5206 source head", "5207 source head", "5208 source head", "5210 source head", "5211 source head", "6000 source head"})
        Me.cbxSourceHead.Location = New System.Drawing.Point(257, 15)
        Me.cbxSourceHead.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceHead.Name = "cbxSourceHead"
        Me.cbxSourceHead.Size = New System.Drawing.Size(164, 24)
        Me.cbxSourceHead.TabIndex = 0
        Me.cbxSourceHead.Text = "5201 source head"
        '
        'gbTalratraPro3
        '
        Me.gbTalratraPro3.BackColor = System.Drawing.Color.Transparent
        Me.gbTalratraPro3.Controls.Add(Me.cbxDetectorLengthUnit)
        Me.gbTalratraPro3.Controls.Add(Me.cbxDensityUnitNP)
        Me.gbTalratraPro3.Controls.Add(Me.Label77)
        Me.gbTalratraPro3.Controls.Add(Me.txtSampleTime)
        Me.gbTalratraPro3.Controls.Add(Me.Label72)
        Me.gbTalratraPro3.Controls.Add(Me.cbxBinSize)
        Me.gbTalratraPro3.Controls.Add(Me.Label321)
        Me.gbTalratraPro3.Controls.Add(Me.Label71)
        Me.gbTalratraPro3.Controls.Add(Me.Label79)
        Me.gbTalratraPro3.Controls.Add(Me.cbxSourceType)
        Me.gbTalratraPro3.Controls.Add(Me.cbxNumberofDetector)
        Me.gbTalratraPro3.Controls.Add(Me.cbxDetectorLength)
        Me.gbTalratraPro3.Controls.Add(Me.Label73)
        Me.gbTalratraPro3.Controls.Add(Me.Label70)
        Me.gbTalratraPro3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbTalratraPro3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbTalratraPro3.Location = New System.Drawing.Point(28, 3)
        Me.gbTalratraPro3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro3.Name = "gbTalratraPro3"
        Me.gbTalratraPro3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro3.Size = New System.Drawing.Size(501, 198)
        Me.gbTalratraPro3.TabIndex = 537
        Me.gbTalratraPro3.TabStop = False
        Me.gbTalratraPro3.Visible = False
        '
        'cbxDetectorLengthUnit
        '
        Me.cbxDetectorLengthUnit.FormattingEnabled = True
        Me.cbxDetectorLengthUnit.Items.AddRange(New Object() {"in", "ft", "mm", "cm", "m"})
        Me.cbxDetectorLengthUnit.Location = New System.Drawing.Point(292, 162)
        Me.cbxDetectorLengthUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit.Name = "cbxDetectorLengthUnit"
        Me.cbxDetectorLengthUnit.Size = New System.Drawing.Size(148, 24)
        Me.cbxDetectorLengthUnit.TabIndex = 5
        Me.cbxDetectorLengthUnit.Text = "ft"
        '
        'cbxDensityUnitNP
        '
        Me.cbxDensityUnitNP.FormattingEnabled = True
        Me.cbxDensityUnitNP.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", " g/cu in", "lb/cu yd", "kg/cu m", "deg API       ", "deg Baum lt", "deg Baum hv", "deg Twaddle"})
        Me.cbxDensityUnitNP.Location = New System.Drawing.Point(292, 137)
        Me.cbxDensityUnitNP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnitNP.Name = "cbxDensityUnitNP"
        Me.cbxDensityUnitNP.Size = New System.Drawing.Size(148, 24)
        Me.cbxDensityUnitNP.TabIndex = 4
        Me.cbxDensityUnitNP.Text = "g/cc"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(28, 137)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(84, 17)
        Me.Label77.TabIndex = 508
        Me.Label77.Text = "Density Unit"
        '
        'txtSampleTime
        '
        Me.txtSampleTime.Location = New System.Drawing.Point(292, 112)
        Me.txtSampleTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSampleTime.Name = "txtSampleTime"
        Me.txtSampleTime.Size = New System.Drawing.Size(148, 22)
        Me.txtSampleTime.TabIndex = 3
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(28, 162)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 17)
        Me.Label72.TabIndex = 502
        Me.Label72.Text = "Distance Unit"
        '
        'cbxBinSize
        '
        Me.cbxBinSize.ItemHeight = 16
        Me.cbxBinSize.Items.AddRange(New Object() {"0.50 in", "0.75 in", "1.00 in", "2.00 in", "3.00 in"})
        Me.cbxBinSize.Location = New System.Drawing.Point(292, 87)
        Me.cbxBinSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxBinSize.Name = "cbxBinSize"
        Me.cbxBinSize.Size = New System.Drawing.Size(148, 24)
        Me.cbxBinSize.TabIndex = 2
        Me.cbxBinSize.Text = "0.50 in"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label321.Location = New System.Drawing.Point(28, 38)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(54, 17)
        Me.Label321.TabIndex = 501
        Me.Label321.Text = "Isotope"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(28, 13)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(139, 17)
        Me.Label71.TabIndex = 513
        Me.Label71.Text = "Number of Detectors"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(28, 87)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(115, 17)
        Me.Label79.TabIndex = 511
        Me.Label79.Text = "Profile Point Size"
        '
        'cbxSourceType
        '
        Me.cbxSourceType.FormattingEnabled = True
        Me.cbxSourceType.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxSourceType.Location = New System.Drawing.Point(292, 38)
        Me.cbxSourceType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceType.Name = "cbxSourceType"
        Me.cbxSourceType.Size = New System.Drawing.Size(148, 24)
        Me.cbxSourceType.TabIndex = 1
        Me.cbxSourceType.Text = "Cs137"
        '
        'cbxNumberofDetector
        '
        Me.cbxNumberofDetector.ItemHeight = 16
        Me.cbxNumberofDetector.Items.AddRange(New Object() {"1"})
        Me.cbxNumberofDetector.Location = New System.Drawing.Point(292, 13)
        Me.cbxNumberofDetector.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxNumberofDetector.Name = "cbxNumberofDetector"
        Me.cbxNumberofDetector.Size = New System.Drawing.Size(148, 24)
        Me.cbxNumberofDetector.TabIndex = 0
        Me.cbxNumberofDetector.Text = "1"
        '
        'cbxDetectorLength
        '
        Me.cbxDetectorLength.FormattingEnabled = True
        Me.cbxDetectorLength.Items.AddRange(New Object() {"1 ft", "2 ft", "3 ft", "4 ft", "5 ft", "6 ft", "7 ft", "8 ft"})
        Me.cbxDetectorLength.Location = New System.Drawing.Point(292, 62)
        Me.cbxDetectorLength.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLength.Name = "cbxDetectorLength"
        Me.cbxDetectorLength.Size = New System.Drawing.Size(148, 24)
        Me.cbxDetectorLength.TabIndex = 1
        Me.cbxDetectorLength.Text = "4 ft"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(28, 62)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(110, 17)
        Me.Label73.TabIndex = 503
        Me.Label73.Text = "Detector Length"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(28, 112)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(126, 17)
        Me.Label70.TabIndex = 516
        Me.Label70.Text = "Sample Time (sec)"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.panD1)
        Me.TabPage5.Controls.Add(Me.gbLevel)
        Me.TabPage5.Controls.Add(Me.panTalratraProD1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(631, 205)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'panD1
        '
        Me.panD1.Controls.Add(Me.lblCarrierGravity)
        Me.panD1.Controls.Add(Me.txtSolidGravity)
        Me.panD1.Controls.Add(Me.lblSolidMAC)
        Me.panD1.Controls.Add(Me.txtCarrierGravity)
        Me.panD1.Controls.Add(Me.lblCarrierMAC)
        Me.panD1.Controls.Add(Me.lblSolidGravity)
        Me.panD1.Controls.Add(Me.txtCarrierMAC)
        Me.panD1.Controls.Add(Me.txtSolidMAC)
        Me.panD1.Location = New System.Drawing.Point(3, 2)
        Me.panD1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panD1.Name = "panD1"
        Me.panD1.Size = New System.Drawing.Size(317, 182)
        Me.panD1.TabIndex = 362
        '
        'lblCarrierGravity
        '
        Me.lblCarrierGravity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCarrierGravity.Location = New System.Drawing.Point(4, 18)
        Me.lblCarrierGravity.Name = "lblCarrierGravity"
        Me.lblCarrierGravity.Size = New System.Drawing.Size(155, 27)
        Me.lblCarrierGravity.TabIndex = 47
        Me.lblCarrierGravity.Text = "Carrier Density(g/cc)"
        '
        'txtSolidGravity
        '
        Me.txtSolidGravity.Location = New System.Drawing.Point(219, 55)
        Me.txtSolidGravity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolidGravity.Name = "txtSolidGravity"
        Me.txtSolidGravity.Size = New System.Drawing.Size(92, 22)
        Me.txtSolidGravity.TabIndex = 1
        Me.txtSolidGravity.Text = "2.65"
        Me.txtSolidGravity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSolidMAC
        '
        Me.lblSolidMAC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolidMAC.Location = New System.Drawing.Point(4, 127)
        Me.lblSolidMAC.Name = "lblSolidMAC"
        Me.lblSolidMAC.Size = New System.Drawing.Size(199, 27)
        Me.lblSolidMAC.TabIndex = 52
        Me.lblSolidMAC.Text = "Solid Attenuation(cm2/g)"
        '
        'txtCarrierGravity
        '
        Me.txtCarrierGravity.Location = New System.Drawing.Point(219, 18)
        Me.txtCarrierGravity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCarrierGravity.Name = "txtCarrierGravity"
        Me.txtCarrierGravity.Size = New System.Drawing.Size(92, 22)
        Me.txtCarrierGravity.TabIndex = 0
        Me.txtCarrierGravity.Text = "1.00"
        Me.txtCarrierGravity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCarrierMAC
        '
        Me.lblCarrierMAC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCarrierMAC.Location = New System.Drawing.Point(4, 90)
        Me.lblCarrierMAC.Name = "lblCarrierMAC"
        Me.lblCarrierMAC.Size = New System.Drawing.Size(199, 27)
        Me.lblCarrierMAC.TabIndex = 51
        Me.lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
        '
        'lblSolidGravity
        '
        Me.lblSolidGravity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolidGravity.Location = New System.Drawing.Point(4, 55)
        Me.lblSolidGravity.Name = "lblSolidGravity"
        Me.lblSolidGravity.Size = New System.Drawing.Size(155, 27)
        Me.lblSolidGravity.TabIndex = 48
        Me.lblSolidGravity.Text = "Solid  Density(g/cc"
        '
        'txtCarrierMAC
        '
        Me.txtCarrierMAC.Location = New System.Drawing.Point(219, 90)
        Me.txtCarrierMAC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCarrierMAC.Name = "txtCarrierMAC"
        Me.txtCarrierMAC.Size = New System.Drawing.Size(92, 22)
        Me.txtCarrierMAC.TabIndex = 2
        Me.txtCarrierMAC.Text = "0.086"
        Me.txtCarrierMAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSolidMAC
        '
        Me.txtSolidMAC.Location = New System.Drawing.Point(219, 127)
        Me.txtSolidMAC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolidMAC.Name = "txtSolidMAC"
        Me.txtSolidMAC.Size = New System.Drawing.Size(92, 22)
        Me.txtSolidMAC.TabIndex = 3
        Me.txtSolidMAC.Text = "0.077"
        Me.txtSolidMAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbLevel
        '
        Me.gbLevel.BackColor = System.Drawing.Color.Transparent
        Me.gbLevel.Controls.Add(Me.panDetAll)
        Me.gbLevel.Controls.Add(Me.panDetOne)
        Me.gbLevel.Controls.Add(Me.cbxCascadeLevel)
        Me.gbLevel.Controls.Add(Me.lblCascade)
        Me.gbLevel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbLevel.Location = New System.Drawing.Point(11, 0)
        Me.gbLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLevel.Name = "gbLevel"
        Me.gbLevel.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbLevel.Size = New System.Drawing.Size(600, 202)
        Me.gbLevel.TabIndex = 361
        Me.gbLevel.TabStop = False
        Me.gbLevel.Visible = False
        '
        'panDetAll
        '
        Me.panDetAll.Controls.Add(Me.cbxDetectorLengthUnit3)
        Me.panDetAll.Controls.Add(Me.Label318)
        Me.panDetAll.Controls.Add(Me.txtDetectorLength2)
        Me.panDetAll.Controls.Add(Me.Label320)
        Me.panDetAll.Controls.Add(Me.Label333)
        Me.panDetAll.Controls.Add(Me.txtDetectorLength3)
        Me.panDetAll.Controls.Add(Me.Label331)
        Me.panDetAll.Controls.Add(Me.cbxDetectorLengthUnit2)
        Me.panDetAll.Location = New System.Drawing.Point(322, 38)
        Me.panDetAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panDetAll.Name = "panDetAll"
        Me.panDetAll.Size = New System.Drawing.Size(271, 132)
        Me.panDetAll.TabIndex = 170
        '
        'cbxDetectorLengthUnit3
        '
        Me.cbxDetectorLengthUnit3.FormattingEnabled = True
        Me.cbxDetectorLengthUnit3.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit3.Location = New System.Drawing.Point(197, 76)
        Me.cbxDetectorLengthUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit3.Name = "cbxDetectorLengthUnit3"
        Me.cbxDetectorLengthUnit3.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit3.TabIndex = 356
        Me.cbxDetectorLengthUnit3.Text = "ft"
    End Sub
End Class
