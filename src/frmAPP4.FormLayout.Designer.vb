Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.Label236.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label236.Location = New System.Drawing.Point(876, 3)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(263, 27)
        Me.Label236.TabIndex = 3078
        Me.Label236.Text = "#13 Current Output EU Hold Value "
        Me.Label236.Visible = False
        '
        'txtHoldValue13
        '
        Me.txtHoldValue13.Location = New System.Drawing.Point(1144, 4)
        Me.txtHoldValue13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue13.Name = "txtHoldValue13"
        Me.txtHoldValue13.Size = New System.Drawing.Size(84, 22)
        Me.txtHoldValue13.TabIndex = 5
        Me.txtHoldValue13.Text = "0"
        Me.txtHoldValue13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoldValue13.Visible = False
        '
        'Label237
        '
        Me.Label237.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label237.Location = New System.Drawing.Point(787, 491)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(261, 27)
        Me.Label237.TabIndex = 3091
        Me.Label237.Text = "#14 Current Output EU Hold Value "
        Me.Label237.Visible = False
        '
        'txtHoldValue14
        '
        Me.txtHoldValue14.Location = New System.Drawing.Point(1055, 493)
        Me.txtHoldValue14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue14.Name = "txtHoldValue14"
        Me.txtHoldValue14.Size = New System.Drawing.Size(84, 22)
        Me.txtHoldValue14.TabIndex = 13
        Me.txtHoldValue14.Text = "0"
        Me.txtHoldValue14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoldValue14.Visible = False
        '
        'Label241
        '
        Me.Label241.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label241.Location = New System.Drawing.Point(928, 287)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(200, 28)
        Me.Label241.TabIndex = 3077
        Me.Label241.Text = "#13 MSG Number"
        Me.Label241.Visible = False
        '
        'Label242
        '
        Me.Label242.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label242.Location = New System.Drawing.Point(909, 366)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(199, 28)
        Me.Label242.TabIndex = 3093
        Me.Label242.Text = "#14 MSG Number"
        Me.Label242.Visible = False
        '
        'cbxMSG14
        '
        Me.cbxMSG14.ItemHeight = 16
        Me.cbxMSG14.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG14.Location = New System.Drawing.Point(1179, 367)
        Me.cbxMSG14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG14.Name = "cbxMSG14"
        Me.cbxMSG14.Size = New System.Drawing.Size(84, 24)
        Me.cbxMSG14.TabIndex = 11
        Me.cbxMSG14.Text = "None"
        Me.cbxMSG14.Visible = False
        '
        'cbxMSG13
        '
        Me.cbxMSG13.ItemHeight = 16
        Me.cbxMSG13.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG13.Location = New System.Drawing.Point(1199, 289)
        Me.cbxMSG13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG13.Name = "cbxMSG13"
        Me.cbxMSG13.Size = New System.Drawing.Size(84, 24)
        Me.cbxMSG13.TabIndex = 3
        Me.cbxMSG13.Text = "None"
        Me.cbxMSG13.Visible = False
        '
        'Label252
        '
        Me.Label252.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label252.Location = New System.Drawing.Point(876, 503)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(263, 27)
        Me.Label252.TabIndex = 3078
        Me.Label252.Text = "#15 Current Output EU Hold Value "
        Me.Label252.Visible = False
        '
        'txtHoldValue15
        '
        Me.txtHoldValue15.Location = New System.Drawing.Point(1145, 503)
        Me.txtHoldValue15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue15.Name = "txtHoldValue15"
        Me.txtHoldValue15.Size = New System.Drawing.Size(84, 22)
        Me.txtHoldValue15.TabIndex = 5
        Me.txtHoldValue15.Text = "0"
        Me.txtHoldValue15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoldValue15.Visible = False
        '
        'Label253
        '
        Me.Label253.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label253.Location = New System.Drawing.Point(964, 397)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(242, 27)
        Me.Label253.TabIndex = 3091
        Me.Label253.Text = "#16 Current Output EU Hold Value "
        Me.Label253.Visible = False
        '
        'txtHoldValue16
        '
        Me.txtHoldValue16.Location = New System.Drawing.Point(1228, 393)
        Me.txtHoldValue16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue16.Name = "txtHoldValue16"
        Me.txtHoldValue16.Size = New System.Drawing.Size(84, 22)
        Me.txtHoldValue16.TabIndex = 13
        Me.txtHoldValue16.Text = "0"
        Me.txtHoldValue16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoldValue16.Visible = False
        '
        'Label257
        '
        Me.Label257.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label257.Location = New System.Drawing.Point(917, 25)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(189, 28)
        Me.Label257.TabIndex = 3077
        Me.Label257.Text = "#15 MSG Number"
        Me.Label257.Visible = False
        '
        'Label258
        '
        Me.Label258.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label258.Location = New System.Drawing.Point(928, 362)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(174, 28)
        Me.Label258.TabIndex = 3093
        Me.Label258.Text = "#16 MSG Number"
        Me.Label258.Visible = False
        '
        'cbxMSG16
        '
        Me.cbxMSG16.ItemHeight = 16
        Me.cbxMSG16.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG16.Location = New System.Drawing.Point(1197, 362)
        Me.cbxMSG16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG16.Name = "cbxMSG16"
        Me.cbxMSG16.Size = New System.Drawing.Size(84, 24)
        Me.cbxMSG16.TabIndex = 11
        Me.cbxMSG16.Text = "None"
        Me.cbxMSG16.Visible = False
        '
        'cbxMSG15
        '
        Me.cbxMSG15.ItemHeight = 16
        Me.cbxMSG15.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG15.Location = New System.Drawing.Point(1188, 25)
        Me.cbxMSG15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG15.Name = "cbxMSG15"
        Me.cbxMSG15.Size = New System.Drawing.Size(84, 24)
        Me.cbxMSG15.TabIndex = 3
        Me.cbxMSG15.Text = "None"
        Me.cbxMSG15.Visible = False
        '
        'btnRefreshArm
        '
        Me.btnRefreshArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshArm.Location = New System.Drawing.Point(504, 473)
        Me.btnRefreshArm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshArm.Name = "btnRefreshArm"
        Me.btnRefreshArm.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshArm.TabIndex = 1
        Me.btnRefreshArm.Text = "&Refresh"
        '
        'btnSubmitArm
        '
        Me.btnSubmitArm.Enabled = False
        Me.btnSubmitArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitArm.Location = New System.Drawing.Point(639, 472)
        Me.btnSubmitArm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitArm.Name = "btnSubmitArm"
        Me.btnSubmitArm.Size = New System.Drawing.Size(82, 28)
        Me.btnSubmitArm.TabIndex = 0
        Me.btnSubmitArm.Text = "&Submit"
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'txtAssayT
        '
        Me.txtAssayT.Location = New System.Drawing.Point(1285, 11)
        Me.txtAssayT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAssayT.Name = "txtAssayT"
        Me.txtAssayT.Size = New System.Drawing.Size(64, 22)
        Me.txtAssayT.TabIndex = 308
        Me.txtAssayT.Visible = False
        '
        'frmAPP4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 506)
        Me.Controls.Add(Me.txtAssayT)
        Me.Controls.Add(Me.chkAutoCAL)
        Me.Controls.Add(Me.btnRefreshArm)
        Me.Controls.Add(Me.btnRefreshSTD)
        Me.Controls.Add(Me.chkAutoSTD)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.btnFreshCal)
        Me.Controls.Add(Me.label91)
        Me.Controls.Add(Me.btnSubmitArm)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.cbxMea1OutputSelection)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.label90)
        Me.Controls.Add(Me.cbxDensityUnit4)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.cbxDensityUnit3)
        Me.Controls.Add(Me.lblTempInputSource)
        Me.Controls.Add(Me.cbxTempInputSource)
        Me.Controls.Add(Me.cbxDensityUnit2)
        Me.Controls.Add(Me.lblRTDUnit)
        Me.Controls.Add(Me.lblDensityUnit1)
        Me.Controls.Add(Me.cbxMSG1)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.Label204)
        Me.Controls.Add(Me.Label205)
        Me.Controls.Add(Me.Label252)
        Me.Controls.Add(Me.txtHoldValue9)
        Me.Controls.Add(Me.Label253)
        Me.Controls.Add(Me.txtHoldValue10)
        Me.Controls.Add(Me.Label236)
        Me.Controls.Add(Me.txtHoldValue15)
        Me.Controls.Add(Me.Label237)
        Me.Controls.Add(Me.txtHoldValue16)
        Me.Controls.Add(Me.Label220)
        Me.Controls.Add(Me.txtHoldValue13)
        Me.Controls.Add(Me.Label221)
        Me.Controls.Add(Me.txtHoldValue14)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.Label210)
        Me.Controls.Add(Me.cbxMSG10)
        Me.Controls.Add(Me.txtHoldValue11)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.txtHoldValue12)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label209)
        Me.Controls.Add(Me.Label258)
        Me.Controls.Add(Me.cbxMSG16)
        Me.Controls.Add(Me.cbxMSG9)
        Me.Controls.Add(Me.txtHoldValue7)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.txtHoldValue8)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label257)
        Me.Controls.Add(Me.Label242)
        Me.Controls.Add(Me.cbxMSG14)
        Me.Controls.Add(Me.cbxMSG15)
        Me.Controls.Add(Me.txtHoldValue5)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.txtHoldValue6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label241)
        Me.Controls.Add(Me.Label226)
        Me.Controls.Add(Me.cbxMSG12)
        Me.Controls.Add(Me.cbxMSG13)
        Me.Controls.Add(Me.txtHoldValue3)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.txtHoldValue4)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label225)
        Me.Controls.Add(Me.Label194)
        Me.Controls.Add(Me.cbxMSG8)
        Me.Controls.Add(Me.cbxMSG11)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.txtRTDTemp)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label193)
        Me.Controls.Add(Me.Label178)
        Me.Controls.Add(Me.cbxMSG6)
        Me.Controls.Add(Me.cbxMSG7)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtManualMass)
        Me.Controls.Add(Me.txtM1Read20)
        Me.Controls.Add(Me.cbxMSG2)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label158)
        Me.Controls.Add(Me.cbxMSG4)
        Me.Controls.Add(Me.cbxMSG5)
        Me.Controls.Add(Me.txtHoldValue2)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.txtM1Read4)
        Me.Controls.Add(Me.txtManualFlow)
        Me.Controls.Add(Me.Label157)
        Me.Controls.Add(Me.txtReferenceDensity)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.cbxMSG3)
        Me.Controls.Add(Me.Label113)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.txtHoldValue1)
        Me.Controls.Add(Me.txtManualPressure)
        Me.Controls.Add(Me.txtManualTemp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAPP4"
        Me.Text = "Application #4"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.tpSetup.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabDensitySetup.ResumeLayout(False)
        Me.TabDensitySetup.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.TabInputConfig.ResumeLayout(False)
        Me.TabInputConfig.PerformLayout()
        Me.TabTempComp.ResumeLayout(False)
        Me.TabTempComp.PerformLayout()
        Me.TabTimeConstant.ResumeLayout(False)
        Me.TabTimeConstant.PerformLayout()
        Me.TabAdditionMeas.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.txtDecimalPlace4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimalPlace3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimalPlace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimalPlace1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDensity.ResumeLayout(False)
        Me.gbDensity.PerformLayout()
        Me.gbLevel.ResumeLayout(False)
        Me.gbLevel.PerformLayout()
        Me.TabGeneral.ResumeLayout(False)
        Me.TabGeneral.PerformLayout()
        Me.TabLevelSetup.ResumeLayout(False)
        Me.TabLevelSetup.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.tpStandardization.ResumeLayout(False)
        Me.tpStandardization.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tpGaugeCalibrate.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.panPoly.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.PanBreakTable1.ResumeLayout(False)
        Me.PanBreakTable1.PerformLayout()
        Me.panSpan.ResumeLayout(False)
        Me.panSpan.PerformLayout()
        Me.panB10.ResumeLayout(False)
        Me.panB10.PerformLayout()
        Me.panB9.ResumeLayout(False)
        Me.panB9.PerformLayout()
        Me.panB8.ResumeLayout(False)
        Me.panB8.PerformLayout()
        Me.panB7.ResumeLayout(False)
        Me.panB7.PerformLayout()
        Me.panB6.ResumeLayout(False)
        Me.panB6.PerformLayout()
        Me.panB5.ResumeLayout(False)
        Me.panB5.PerformLayout()
        Me.panB4.ResumeLayout(False)
        Me.panB4.PerformLayout()
        Me.panB3.ResumeLayout(False)
        Me.panB3.PerformLayout()
        Me.panB2.ResumeLayout(False)
        Me.panB2.PerformLayout()
        Me.panB1.ResumeLayout(False)
        Me.panB1.PerformLayout()
        Me.tpTotal.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tpAction.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpMeasurementData.ResumeLayout(False)
        Me.tpMeasurementData.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.tpProcessAlarm.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
