Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Me.rbDet6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet6.Name = "rbDet6"
        Me.rbDet6.Size = New System.Drawing.Size(59, 21)
        Me.rbDet6.TabIndex = 10
        Me.rbDet6.Text = "Det6"
        Me.rbDet6.UseVisualStyleBackColor = True
        Me.rbDet6.Visible = False
        '
        'txtBetaValue
        '
        Me.txtBetaValue.Location = New System.Drawing.Point(860, 102)
        Me.txtBetaValue.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBetaValue.Name = "txtBetaValue"
        Me.txtBetaValue.Size = New System.Drawing.Size(100, 22)
        Me.txtBetaValue.TabIndex = 517
        Me.txtBetaValue.Visible = False
        '
        'txtLinerThickness
        '
        Me.txtLinerThickness.Location = New System.Drawing.Point(668, 275)
        Me.txtLinerThickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLinerThickness.Name = "txtLinerThickness"
        Me.txtLinerThickness.Size = New System.Drawing.Size(157, 22)
        Me.txtLinerThickness.TabIndex = 529
        Me.txtLinerThickness.Text = "0"
        Me.txtLinerThickness.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(868, 314)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(117, 17)
        Me.Label65.TabIndex = 519
        Me.Label65.Text = "Correction Factor"
        Me.Label65.Visible = False
        '
        'txtCorrectionFactor
        '
        Me.txtCorrectionFactor.Location = New System.Drawing.Point(633, 288)
        Me.txtCorrectionFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCorrectionFactor.Name = "txtCorrectionFactor"
        Me.txtCorrectionFactor.Size = New System.Drawing.Size(64, 22)
        Me.txtCorrectionFactor.TabIndex = 520
        Me.txtCorrectionFactor.Visible = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(668, 256)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(154, 17)
        Me.Label66.TabIndex = 527
        Me.Label66.Text = "Vessel Liner Thickness"
        Me.Label66.Visible = False
        '
        'cbxMea1OutputSelection
        '
        Me.cbxMea1OutputSelection.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxMea1OutputSelection.ItemHeight = 16
        Me.cbxMea1OutputSelection.Items.AddRange(New Object() {"None", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxMea1OutputSelection.Location = New System.Drawing.Point(219, 38)
        Me.cbxMea1OutputSelection.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMea1OutputSelection.Name = "cbxMea1OutputSelection"
        Me.cbxMea1OutputSelection.Size = New System.Drawing.Size(151, 24)
        Me.cbxMea1OutputSelection.TabIndex = 97
        Me.cbxMea1OutputSelection.Text = "None"
        Me.cbxMea1OutputSelection.Visible = False
        '
        'Label100
        '
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(14, 38)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(192, 27)
        Me.Label100.TabIndex = 96
        Me.Label100.Text = "Mea#1 output Selection"
        Me.Label100.Visible = False
        '
        'lblDensityUnit1
        '
        Me.lblDensityUnit1.AutoSize = True
        Me.lblDensityUnit1.Location = New System.Drawing.Point(288, 114)
        Me.lblDensityUnit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDensityUnit1.Name = "lblDensityUnit1"
        Me.lblDensityUnit1.Size = New System.Drawing.Size(34, 17)
        Me.lblDensityUnit1.TabIndex = 77
        Me.lblDensityUnit1.Text = "g/cc"
        Me.lblDensityUnit1.Visible = False
        '
        'lblDensityUnit2
        '
        Me.lblDensityUnit2.AutoSize = True
        Me.lblDensityUnit2.Location = New System.Drawing.Point(288, 82)
        Me.lblDensityUnit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDensityUnit2.Name = "lblDensityUnit2"
        Me.lblDensityUnit2.Size = New System.Drawing.Size(34, 17)
        Me.lblDensityUnit2.TabIndex = 76
        Me.lblDensityUnit2.Text = "g/cc"
        Me.lblDensityUnit2.Visible = False
        '
        'txtM1Read4
        '
        Me.txtM1Read4.Location = New System.Drawing.Point(213, 109)
        Me.txtM1Read4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtM1Read4.Name = "txtM1Read4"
        Me.txtM1Read4.Size = New System.Drawing.Size(66, 22)
        Me.txtM1Read4.TabIndex = 1
        Me.txtM1Read4.Text = "1"
        Me.txtM1Read4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtM1Read4.Visible = False
        '
        'txtM1Read20
        '
        Me.txtM1Read20.Location = New System.Drawing.Point(213, 75)
        Me.txtM1Read20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtM1Read20.Name = "txtM1Read20"
        Me.txtM1Read20.Size = New System.Drawing.Size(66, 22)
        Me.txtM1Read20.TabIndex = 0
        Me.txtM1Read20.Text = "2.0"
        Me.txtM1Read20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtM1Read20.Visible = False
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(14, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(203, 27)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Mea#1 Reading @20mA"
        Me.Label17.Visible = False
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(14, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(203, 27)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "Mea#1 Reading @4mA"
        Me.Label6.Visible = False
        '
        'Label75
        '
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(982, 134)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(185, 18)
        Me.Label75.TabIndex = 534
        Me.Label75.Text = "Max Rag Layer Density"
        Me.Label75.Visible = False
        '
        'txtMaxRagLayerDensity
        '
        Me.txtMaxRagLayerDensity.Location = New System.Drawing.Point(1181, 134)
        Me.txtMaxRagLayerDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxRagLayerDensity.Name = "txtMaxRagLayerDensity"
        Me.txtMaxRagLayerDensity.Size = New System.Drawing.Size(128, 22)
        Me.txtMaxRagLayerDensity.TabIndex = 535
        Me.txtMaxRagLayerDensity.Text = "0"
        Me.txtMaxRagLayerDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMaxRagLayerDensity.Visible = False
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(982, 96)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(185, 18)
        Me.Label76.TabIndex = 533
        Me.Label76.Text = "Min Rag Layer Density"
        Me.Label76.Visible = False
        '
        'txtMinRagLayerDensity
        '
        Me.txtMinRagLayerDensity.Location = New System.Drawing.Point(1181, 96)
        Me.txtMinRagLayerDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinRagLayerDensity.Name = "txtMinRagLayerDensity"
        Me.txtMinRagLayerDensity.Size = New System.Drawing.Size(128, 22)
        Me.txtMinRagLayerDensity.TabIndex = 532
        Me.txtMinRagLayerDensity.Text = "0"
        Me.txtMinRagLayerDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMinRagLayerDensity.Visible = False
        '
        'txtBinNumberD
        '
        Me.txtBinNumberD.Location = New System.Drawing.Point(782, 339)
        Me.txtBinNumberD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBinNumberD.Name = "txtBinNumberD"
        Me.txtBinNumberD.Size = New System.Drawing.Size(200, 22)
        Me.txtBinNumberD.TabIndex = 509
        Me.txtBinNumberD.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(629, 338)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(118, 17)
        Me.Label78.TabIndex = 508
        Me.Label78.Text = "Total Bin Number"
        Me.Label78.Visible = False
        '
        'cbxTempInputSource
        '
        Me.cbxTempInputSource.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxTempInputSource.ItemHeight = 16
        Me.cbxTempInputSource.Items.AddRange(New Object() {"Not used", "100-ohm American RTD", "4-20mA", "Manual entry"})
        Me.cbxTempInputSource.Location = New System.Drawing.Point(654, 352)
        Me.cbxTempInputSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInputSource.Name = "cbxTempInputSource"
        Me.cbxTempInputSource.Size = New System.Drawing.Size(119, 24)
        Me.cbxTempInputSource.TabIndex = 5
        Me.cbxTempInputSource.Text = "Not used"
        Me.cbxTempInputSource.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(508, 332)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 34)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "&Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnSkip
        '
        Me.btnSkip.Location = New System.Drawing.Point(422, 335)
        Me.btnSkip.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(80, 34)
        Me.btnSkip.TabIndex = 1
        Me.btnSkip.Text = "&Skip"
        Me.btnSkip.UseVisualStyleBackColor = True
        Me.btnSkip.Visible = False
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(337, 335)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 34)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "&Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(6, 335)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 34)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnMain
        '
        Me.btnMain.Location = New System.Drawing.Point(100, 335)
        Me.btnMain.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnMain.Name = "btnMain"
        Me.btnMain.Size = New System.Drawing.Size(80, 34)
        Me.btnMain.TabIndex = 3
        Me.btnMain.Text = "&Home "
        Me.btnMain.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkOffline
        '
        Me.chkOffline.AutoSize = True
        Me.chkOffline.Location = New System.Drawing.Point(217, 343)
        Me.chkOffline.Margin = New System.Windows.Forms.Padding(4)
        Me.chkOffline.Name = "chkOffline"
        Me.chkOffline.Size = New System.Drawing.Size(71, 21)
        Me.chkOffline.TabIndex = 2
        Me.chkOffline.Text = "O&ffline"
        Me.chkOffline.UseVisualStyleBackColor = True
        '
        'cbxMassTimeUnit
        '
        Me.cbxMassTimeUnit.ItemHeight = 16
        Me.cbxMassTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxMassTimeUnit.Location = New System.Drawing.Point(673, 226)
        Me.cbxMassTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassTimeUnit.Name = "cbxMassTimeUnit"
        Me.cbxMassTimeUnit.Size = New System.Drawing.Size(138, 24)
        Me.cbxMassTimeUnit.TabIndex = 169
        Me.cbxMassTimeUnit.Text = "Minutes"
        Me.cbxMassTimeUnit.Visible = False
        '
        'cbxFlowTimeUnit
        '
        Me.cbxFlowTimeUnit.ItemHeight = 16
        Me.cbxFlowTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnit.Location = New System.Drawing.Point(673, 166)
        Me.cbxFlowTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowTimeUnit.Name = "cbxFlowTimeUnit"
        Me.cbxFlowTimeUnit.Size = New System.Drawing.Size(138, 24)
        Me.cbxFlowTimeUnit.TabIndex = 167
        Me.cbxFlowTimeUnit.Text = "Minutes"
        Me.cbxFlowTimeUnit.Visible = False
        '
        'cbxMassVolumeUnit
        '
        Me.cbxMassVolumeUnit.ItemHeight = 16
        Me.cbxMassVolumeUnit.Items.AddRange(New Object() {"Pounds", "Short Tons", "Long Tons", "Metric Tons", "Grams", "Kilograms", "Ounce"})
        Me.cbxMassVolumeUnit.Location = New System.Drawing.Point(673, 194)
        Me.cbxMassVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassVolumeUnit.Name = "cbxMassVolumeUnit"
        Me.cbxMassVolumeUnit.Size = New System.Drawing.Size(138, 24)
        Me.cbxMassVolumeUnit.TabIndex = 168
        Me.cbxMassVolumeUnit.Text = "Short Tons"
        Me.cbxMassVolumeUnit.Visible = False
        '
        'cbxFlowVolumeUnit
        '
        Me.cbxFlowVolumeUnit.ItemHeight = 16
        Me.cbxFlowVolumeUnit.Items.AddRange(New Object() {"US Gallon", "UK Gallon", "Cubic cm", "Cubic metre", "Cubic inch", "Cubic feet", "Cubic yard", "Custom Units"})
        Me.cbxFlowVolumeUnit.Location = New System.Drawing.Point(673, 136)
        Me.cbxFlowVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowVolumeUnit.Name = "cbxFlowVolumeUnit"
        Me.cbxFlowVolumeUnit.Size = New System.Drawing.Size(138, 24)
        Me.cbxFlowVolumeUnit.TabIndex = 166
        Me.cbxFlowVolumeUnit.Text = "US Gallon"
        Me.cbxFlowVolumeUnit.Visible = False
        '
        'txtDetectorLength4
        '
        Me.txtDetectorLength4.Location = New System.Drawing.Point(676, 307)
        Me.txtDetectorLength4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength4.Name = "txtDetectorLength4"
        Me.txtDetectorLength4.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength4.TabIndex = 353
        Me.txtDetectorLength4.Text = "0"
        Me.txtDetectorLength4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDetectorLength4.Visible = False
        '
        'cbxDetectorLengthUnit4
        '
        Me.cbxDetectorLengthUnit4.FormattingEnabled = True
        Me.cbxDetectorLengthUnit4.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit4.Location = New System.Drawing.Point(789, 307)
        Me.cbxDetectorLengthUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit4.Name = "cbxDetectorLengthUnit4"
        Me.cbxDetectorLengthUnit4.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit4.TabIndex = 354
        Me.cbxDetectorLengthUnit4.Text = "ft"
        Me.cbxDetectorLengthUnit4.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(668, 109)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(76, 17)
        Me.Label60.TabIndex = 496
        Me.Label60.Text = "Total Bin #"
        Me.Label60.Visible = False
        '
        'txtBinNumber
        '
        Me.txtBinNumber.Location = New System.Drawing.Point(747, 102)
        Me.txtBinNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBinNumber.Name = "txtBinNumber"
        Me.txtBinNumber.Size = New System.Drawing.Size(50, 22)
        Me.txtBinNumber.TabIndex = 495
        Me.txtBinNumber.Text = "96"
        Me.txtBinNumber.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDensityUnit2)
        Me.GroupBox1.Controls.Add(Me.lblDensityUnit1)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Controls.Add(Me.cbxMea1OutputSelection)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtM1Read20)
        Me.GroupBox1.Controls.Add(Me.txtM1Read4)
        Me.GroupBox1.Location = New System.Drawing.Point(818, 166)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(320, 154)
        Me.GroupBox1.TabIndex = 98
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'frmWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 401)
        Me.Controls.Add(Me.txtCorrectionFactor)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMaxRagLayerDensity)
        Me.Controls.Add(Me.txtLinerThickness)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.txtMinRagLayerDensity)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.txtBinNumber)
        Me.Controls.Add(Me.txtBinNumberD)
        Me.Controls.Add(Me.txtBetaValue)
        Me.Controls.Add(Me.cbxTempInputSource)
        Me.Controls.Add(Me.cbxApplication10)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.cbxApplication9)
        Me.Controls.Add(Me.txtDetectorLength4)
        Me.Controls.Add(Me.cbxApplication8)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.cbxApplication7)
        Me.Controls.Add(Me.cbxDetectorLengthUnit4)
        Me.Controls.Add(Me.cbxApplication6)
        Me.Controls.Add(Me.cbxMassTimeUnit)
        Me.Controls.Add(Me.cbxFlowTimeUnit)
        Me.Controls.Add(Me.cbxMassVolumeUnit)
        Me.Controls.Add(Me.cbxFlowVolumeUnit)
        Me.Controls.Add(Me.chkOffline)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnMain)
        Me.Controls.Add(Me.rbDet10)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.rbDet9)
        Me.Controls.Add(Me.btnSkip)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.rbDet8)
        Me.Controls.Add(Me.tcWizard)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rbDet7)
        Me.Controls.Add(Me.rbDet6)
        Me.Controls.Add(Me.Label18)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.Text = "Setup Wizard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcWizard.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.panD3.ResumeLayout(False)
        Me.panD3.PerformLayout()
        Me.panL1.ResumeLayout(False)
        Me.panL1.PerformLayout()
        Me.gbTalratraPro2.ResumeLayout(False)
        Me.gbTalratraPro2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.gbLD.ResumeLayout(False)
        Me.gbTalratraPro3.ResumeLayout(False)
        Me.gbTalratraPro3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.panD1.ResumeLayout(False)
        Me.panD1.PerformLayout()
        Me.gbLevel.ResumeLayout(False)
        Me.gbLevel.PerformLayout()
        Me.panDetAll.ResumeLayout(False)
        Me.panDetAll.PerformLayout()
        Me.panDetOne.ResumeLayout(False)
        Me.panDetOne.PerformLayout()
        Me.panTalratraProD1.ResumeLayout(False)
        Me.panTalratraProD1.PerformLayout()
        Me.gbBruteForce.ResumeLayout(False)
        Me.gbBruteForce.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.gbPolyData.ResumeLayout(False)
        Me.gbPolyData.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.gbTalratraPro4.ResumeLayout(False)
        Me.gbTalratraPro4.PerformLayout()
        Me.panL2.ResumeLayout(False)
        Me.panD2.ResumeLayout(False)
        Me.panD2.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.panOilfield.ResumeLayout(False)
        Me.panOilfield.PerformLayout()
        Me.panLevel.ResumeLayout(False)
        Me.panLevel.PerformLayout()
        Me.panDensity.ResumeLayout(False)
        Me.panDensity.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.panPoly.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.panTalratraPro1.ResumeLayout(False)
        Me.panTalratraPro1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBreakTable1.ResumeLayout(False)
        Me.PanBreakTable1.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.panTalratraPro2.ResumeLayout(False)
        Me.panTalratraPro2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBreakTable2.ResumeLayout(False)
        Me.PanBreakTable2.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.gbM1.ResumeLayout(False)
        Me.gbM1.PerformLayout()
        CType(Me.txtDecimalPlace1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage32.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtDecimalPlace2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage33.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtDecimalPlace3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage34.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.txtDecimalPlace4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
