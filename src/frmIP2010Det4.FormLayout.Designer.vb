Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(1074, 338)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(198, 35)
        Me.Label171.TabIndex = 104
        Me.Label171.Text = "Measurement #3"
        Me.Label171.Visible = False
        '
        'cbxMeasurement2
        '
        Me.cbxMeasurement2.ItemHeight = 20
        Me.cbxMeasurement2.Location = New System.Drawing.Point(1335, 231)
        Me.cbxMeasurement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement2.Name = "cbxMeasurement2"
        Me.cbxMeasurement2.Size = New System.Drawing.Size(193, 28)
        Me.cbxMeasurement2.TabIndex = 97
        Me.cbxMeasurement2.Text = "Density"
        Me.cbxMeasurement2.Visible = False
        '
        'Label172
        '
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(1074, 235)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(198, 35)
        Me.Label172.TabIndex = 103
        Me.Label172.Text = "Measurement #2"
        Me.Label172.Visible = False
        '
        'cbxPrimary
        '
        Me.cbxPrimary.ItemHeight = 20
        Me.cbxPrimary.Items.AddRange(New Object() {"Density", "Solids content/vol", "Carrier content/vol", "Solids/carrier", "% by weight solids", "% by weight carrier", "% by volume solids", "% by volume carrier"})
        Me.cbxPrimary.Location = New System.Drawing.Point(1302, 531)
        Me.cbxPrimary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPrimary.Name = "cbxPrimary"
        Me.cbxPrimary.Size = New System.Drawing.Size(174, 28)
        Me.cbxPrimary.TabIndex = 109
        Me.cbxPrimary.Text = "Density"
        Me.cbxPrimary.Visible = False
        '
        'lblPrimary
        '
        Me.lblPrimary.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPrimary.Location = New System.Drawing.Point(1095, 531)
        Me.lblPrimary.Name = "lblPrimary"
        Me.lblPrimary.Size = New System.Drawing.Size(198, 35)
        Me.lblPrimary.TabIndex = 110
        Me.lblPrimary.Text = "Primary measurement"
        Me.lblPrimary.Visible = False
        '
        'cbxDensityUnit1
        '
        Me.cbxDensityUnit1.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit1.ItemHeight = 20
        Me.cbxDensityUnit1.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit1.Location = New System.Drawing.Point(1310, 594)
        Me.cbxDensityUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit1.Name = "cbxDensityUnit1"
        Me.cbxDensityUnit1.Size = New System.Drawing.Size(169, 28)
        Me.cbxDensityUnit1.TabIndex = 111
        Me.cbxDensityUnit1.Text = "g/cc"
        Me.cbxDensityUnit1.Visible = False
        '
        'lblDensityUnit
        '
        Me.lblDensityUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDensityUnit.Location = New System.Drawing.Point(1082, 598)
        Me.lblDensityUnit.Name = "lblDensityUnit"
        Me.lblDensityUnit.Size = New System.Drawing.Size(128, 34)
        Me.lblDensityUnit.TabIndex = 112
        Me.lblDensityUnit.Text = "Density Unit"
        Me.lblDensityUnit.Visible = False
        '
        'cbxMaterialType
        '
        Me.cbxMaterialType.ItemHeight = 20
        Me.cbxMaterialType.Items.AddRange(New Object() {"None", "Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialType.Location = New System.Drawing.Point(1324, 658)
        Me.cbxMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialType.Name = "cbxMaterialType"
        Me.cbxMaterialType.Size = New System.Drawing.Size(166, 28)
        Me.cbxMaterialType.TabIndex = 113
        Me.cbxMaterialType.Text = "Slurry"
        Me.cbxMaterialType.Visible = False
        '
        'lblMaterialType
        '
        Me.lblMaterialType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaterialType.Location = New System.Drawing.Point(1095, 655)
        Me.lblMaterialType.Name = "lblMaterialType"
        Me.lblMaterialType.Size = New System.Drawing.Size(198, 35)
        Me.lblMaterialType.TabIndex = 114
        Me.lblMaterialType.Text = "Material Type"
        Me.lblMaterialType.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'txtDetectorLength
        '
        Me.txtDetectorLength.Location = New System.Drawing.Point(1382, 741)
        Me.txtDetectorLength.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDetectorLength.Name = "txtDetectorLength"
        Me.txtDetectorLength.Size = New System.Drawing.Size(176, 26)
        Me.txtDetectorLength.TabIndex = 411
        Me.txtDetectorLength.Visible = False
        '
        'cbxDetectorLengthUnit
        '
        Me.cbxDetectorLengthUnit.FormattingEnabled = True
        Me.cbxDetectorLengthUnit.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit.Location = New System.Drawing.Point(1402, 710)
        Me.cbxDetectorLengthUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit.Name = "cbxDetectorLengthUnit"
        Me.cbxDetectorLengthUnit.Size = New System.Drawing.Size(178, 28)
        Me.cbxDetectorLengthUnit.TabIndex = 409
        Me.cbxDetectorLengthUnit.Text = "ft"
        Me.cbxDetectorLengthUnit.Visible = False
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label261.Location = New System.Drawing.Point(1251, 753)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(125, 20)
        Me.Label261.TabIndex = 412
        Me.Label261.Text = "Detector Length"
        Me.Label261.Visible = False
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label260.Location = New System.Drawing.Point(1246, 710)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(158, 20)
        Me.Label260.TabIndex = 410
        Me.Label260.Text = "Detector Length Unit"
        Me.Label260.Visible = False
        '
        'frmIP2010Det4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1056, 851)
        Me.Controls.Add(Me.txtDetectorLength)
        Me.Controls.Add(Me.cbxDetectorLengthUnit)
        Me.Controls.Add(Me.Label261)
        Me.Controls.Add(Me.Label260)
        Me.Controls.Add(Me.cboInCalibrationR)
        Me.Controls.Add(Me.cbxMaterialType)
        Me.Controls.Add(Me.cboInCalibrationD)
        Me.Controls.Add(Me.lblMaterialType)
        Me.Controls.Add(Me.cbxDensityUnit1)
        Me.Controls.Add(Me.lblDensityUnit)
        Me.Controls.Add(Me.cbxPrimary)
        Me.Controls.Add(Me.lblPrimary)
        Me.Controls.Add(Me.cbxDensityUnit4)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.cbxDensityUnit3)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.cbxDensityUnit2)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.cbxMeasurement4)
        Me.Controls.Add(Me.Label170)
        Me.Controls.Add(Me.cbxMeasurement3)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.cbxMeasurement2)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.alarmThreshold)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.valueA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.simulatedMachineLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIP2010Det4"
        Me.Text = "Detector #4"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl3.ResumeLayout(False)
        Me.tpDetector2.ResumeLayout(False)
        CType(Me.WinChartViewer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.samplePeriod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.alarmThreshold2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.leftPanel.ResumeLayout(False)
        CType(Me.nudDetector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.samplePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.alarmThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.WinChartViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.WinChartViewer6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDetectorRTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinChartViewer12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
