Partial Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()


        'cbxDensityUnit2
        '
        cbxDensityUnit2.Text = "g/cc"
        cbxDensityUnit2.Visible = False
        '
        'Label169
        '
        Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label169.Location = New System.Drawing.Point(1074, 286)
        Label169.Name = "Label169"
        Label169.Size = New System.Drawing.Size(250, 34)
        Label169.TabIndex = 106
        Label169.Text = "Measurement #2 Density Unit"
        Label169.Visible = False
        '
        'cbxMeasurement4
        '
        cbxMeasurement4.ItemHeight = 20
        cbxMeasurement4.Location = New System.Drawing.Point(1335, 432)
        cbxMeasurement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement4.Name = "cbxMeasurement4"
        cbxMeasurement4.Size = New System.Drawing.Size(193, 28)
        cbxMeasurement4.TabIndex = 101
        cbxMeasurement4.Text = "Density"
        cbxMeasurement4.Visible = False
        '
        'Label170
        '
        Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label170.Location = New System.Drawing.Point(1074, 438)
        Label170.Name = "Label170"
        Label170.Size = New System.Drawing.Size(198, 35)
        Label170.TabIndex = 105
        Label170.Text = "Measurement #4"
        Label170.Visible = False
        '
        'cbxMeasurement3
        '
        cbxMeasurement3.ItemHeight = 20
        cbxMeasurement3.Location = New System.Drawing.Point(1335, 332)
        cbxMeasurement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement3.Name = "cbxMeasurement3"
        cbxMeasurement3.Size = New System.Drawing.Size(193, 28)
        cbxMeasurement3.TabIndex = 99
        cbxMeasurement3.Text = "Density"
        cbxMeasurement3.Visible = False
        '
        'Label171
        '
        Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label171.Location = New System.Drawing.Point(1074, 338)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(198, 35)
        Label171.TabIndex = 104
        Label171.Text = "Measurement #3"
        Label171.Visible = False
        '
        'cbxMeasurement2
        '
        cbxMeasurement2.ItemHeight = 20
        cbxMeasurement2.Location = New System.Drawing.Point(1335, 231)
        cbxMeasurement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMeasurement2.Name = "cbxMeasurement2"
        cbxMeasurement2.Size = New System.Drawing.Size(193, 28)
        cbxMeasurement2.TabIndex = 97
        cbxMeasurement2.Text = "Density"
        cbxMeasurement2.Visible = False
        '
        'Label172
        '
        Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label172.Location = New System.Drawing.Point(1074, 235)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(198, 35)
        Label172.TabIndex = 103
        Label172.Text = "Measurement #2"
        Label172.Visible = False
        '
        'cbxPrimary
        '
        cbxPrimary.ItemHeight = 20
        cbxPrimary.Items.AddRange(New Object() {"Density", "Solids content/vol", "Carrier content/vol", "Solids/carrier", "% by weight solids", "% by weight carrier", "% by volume solids", "% by volume carrier"})
        cbxPrimary.Location = New System.Drawing.Point(1302, 531)
        cbxPrimary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxPrimary.Name = "cbxPrimary"
        cbxPrimary.Size = New System.Drawing.Size(174, 28)
        cbxPrimary.TabIndex = 109
        cbxPrimary.Text = "Density"
        cbxPrimary.Visible = False
        '
        'lblPrimary
        '
        lblPrimary.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblPrimary.Location = New System.Drawing.Point(1095, 531)
        lblPrimary.Name = "lblPrimary"
        lblPrimary.Size = New System.Drawing.Size(198, 35)
        lblPrimary.TabIndex = 110
        lblPrimary.Text = "Primary measurement"
        lblPrimary.Visible = False
        '
        'cbxDensityUnit1
        '
        cbxDensityUnit1.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        cbxDensityUnit1.ItemHeight = 20
        cbxDensityUnit1.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        cbxDensityUnit1.Location = New System.Drawing.Point(1310, 594)
        cbxDensityUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDensityUnit1.Name = "cbxDensityUnit1"
        cbxDensityUnit1.Size = New System.Drawing.Size(169, 28)
        cbxDensityUnit1.TabIndex = 111
        cbxDensityUnit1.Text = "g/cc"
        cbxDensityUnit1.Visible = False
        '
        'lblDensityUnit
        '
        lblDensityUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblDensityUnit.Location = New System.Drawing.Point(1082, 598)
        lblDensityUnit.Name = "lblDensityUnit"
        lblDensityUnit.Size = New System.Drawing.Size(128, 34)
        lblDensityUnit.TabIndex = 112
        lblDensityUnit.Text = "Density Unit"
        lblDensityUnit.Visible = False
        '
        'cbxMaterialType
        '
        cbxMaterialType.ItemHeight = 20
        cbxMaterialType.Items.AddRange(New Object() {"None", "Slurry", "Solution", "Single Phase", "Emulsion"})
        cbxMaterialType.Location = New System.Drawing.Point(1324, 658)
        cbxMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxMaterialType.Name = "cbxMaterialType"
        cbxMaterialType.Size = New System.Drawing.Size(166, 28)
        cbxMaterialType.TabIndex = 113
        cbxMaterialType.Text = "Slurry"
        cbxMaterialType.Visible = False
        '
        'lblMaterialType
        '
        lblMaterialType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblMaterialType.Location = New System.Drawing.Point(1095, 655)
        lblMaterialType.Name = "lblMaterialType"
        lblMaterialType.Size = New System.Drawing.Size(198, 35)
        lblMaterialType.TabIndex = 114
        lblMaterialType.Text = "Material Type"
        lblMaterialType.Visible = False
        '
        'Timer1
        '
        Timer1.Interval = 3000
        '
        'frmIP2010Det1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 846)
        Me.Controls.Add(txtDetectorLength)
        Me.Controls.Add(cbxDetectorLengthUnit)
        Me.Controls.Add(Label261)
        Me.Controls.Add(cboInCalibrationR)
        Me.Controls.Add(cbxMaterialType)
        Me.Controls.Add(cboInCalibrationD)
        Me.Controls.Add(Label260)
        Me.Controls.Add(lblMaterialType)
        Me.Controls.Add(cbxDensityUnit1)
        Me.Controls.Add(lblDensityUnit)
        Me.Controls.Add(alarmThreshold2)
        Me.Controls.Add(cbxPrimary)
        Me.Controls.Add(lblPrimary)
        Me.Controls.Add(cbxDensityUnit4)
        Me.Controls.Add(Label167)
        Me.Controls.Add(cbxDensityUnit3)
        Me.Controls.Add(Label168)
        Me.Controls.Add(cbxDensityUnit2)
        Me.Controls.Add(Label169)
        Me.Controls.Add(cbxMeasurement4)
        Me.Controls.Add(Label170)
        Me.Controls.Add(cbxMeasurement3)
        Me.Controls.Add(Label171)
        Me.Controls.Add(cbxMeasurement2)
        Me.Controls.Add(Label172)
        Me.Controls.Add(TabControl2)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label5)
        Me.Controls.Add(alarmThreshold)
        Me.Controls.Add(TabControl3)
        Me.Controls.Add(valueA)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label6)
        Me.Controls.Add(simulatedMachineLabel)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIP2010Det1"
        Me.Text = "Detector #1"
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
