Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(191, 20)
        Label62.TabIndex = 150
        Label62.Text = "Sensor Under Range Alm"
        Label62.Visible = False
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Location = New System.Drawing.Point(839, 544)
        Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(180, 20)
        Label63.TabIndex = 149
        Label63.Text = "Sensor Over Range Alm"
        Label63.Visible = False
        '
        'Label64
        '
        Label64.AutoSize = True
        Label64.Location = New System.Drawing.Point(839, 507)
        Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(132, 20)
        Label64.TabIndex = 148
        Label64.Text = "CAL Aborted Alm"
        Label64.Visible = False
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(839, 470)
        Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(155, 20)
        Label65.TabIndex = 147
        Label65.Text = "Totalize Overrun Alm"
        Label65.Visible = False
        '
        'cbxIBPFailS
        '
        cbxIBPFailS.Enabled = False
        cbxIBPFailS.FormattingEnabled = True
        cbxIBPFailS.Items.AddRange(New Object() {"No", "Yes"})
        cbxIBPFailS.Location = New System.Drawing.Point(1090, 429)
        cbxIBPFailS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cbxIBPFailS.Name = "cbxIBPFailS"
        cbxIBPFailS.Size = New System.Drawing.Size(110, 28)
        cbxIBPFailS.TabIndex = 143
        cbxIBPFailS.Text = "No"
        cbxIBPFailS.Visible = False
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Location = New System.Drawing.Point(834, 429)
        Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(163, 20)
        Label68.TabIndex = 142
        Label68.Text = "IBP Comm Failed Alm"
        Label68.Visible = False
        '
        'cbxXrayModeS
        '
        cbxXrayModeS.Enabled = False
        cbxXrayModeS.FormattingEnabled = True
        cbxXrayModeS.Items.AddRange(New Object() {"No", "Yes"})
        cbxXrayModeS.Location = New System.Drawing.Point(1090, 390)
        cbxXrayModeS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cbxXrayModeS.Name = "cbxXrayModeS"
        cbxXrayModeS.Size = New System.Drawing.Size(110, 28)
        cbxXrayModeS.TabIndex = 139
        cbxXrayModeS.Text = "No"
        cbxXrayModeS.Visible = False
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.Location = New System.Drawing.Point(829, 395)
        Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(190, 20)
        Label70.TabIndex = 138
        Label70.Text = "X-ray Mode Engaged Alm"
        Label70.Visible = False
        '
        'cbxCALModeS
        '
        cbxCALModeS.Enabled = False
        cbxCALModeS.FormattingEnabled = True
        cbxCALModeS.Items.AddRange(New Object() {"No", "Yes"})
        cbxCALModeS.Location = New System.Drawing.Point(1088, 358)
        cbxCALModeS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cbxCALModeS.Name = "cbxCALModeS"
        cbxCALModeS.Size = New System.Drawing.Size(110, 28)
        cbxCALModeS.TabIndex = 133
        cbxCALModeS.Text = "No"
        cbxCALModeS.Visible = False
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(827, 350)
        Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(162, 20)
        Label73.TabIndex = 132
        Label73.Text = "CAL Mode Active Alm"
        Label73.Visible = False
        '
        'cbxSTDModeS
        '
        cbxSTDModeS.Enabled = False
        cbxSTDModeS.FormattingEnabled = True
        cbxSTDModeS.Items.AddRange(New Object() {"No", "Yes"})
        cbxSTDModeS.Location = New System.Drawing.Point(1088, 319)
        cbxSTDModeS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cbxSTDModeS.Name = "cbxSTDModeS"
        cbxSTDModeS.Size = New System.Drawing.Size(110, 28)
        cbxSTDModeS.TabIndex = 131
        cbxSTDModeS.Text = "No"
        cbxSTDModeS.Visible = False
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(832, 319)
        Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(163, 20)
        Label74.TabIndex = 130
        Label74.Text = "STD Mode Active Alm"
        Label74.Visible = False
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(969, 253)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(178, 20)
        Label7.TabIndex = 16
        Label7.Text = "X-ray  Safeguard Action"
        Label7.Visible = False
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(976, 108)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(156, 20)
        Label8.TabIndex = 13
        Label8.Text = "X-ray Safeguard Alm"
        Label8.Visible = False
        '
        'cbxXraySafeS
        '
        cbxXraySafeS.Enabled = False
        cbxXraySafeS.FormattingEnabled = True
        cbxXraySafeS.Items.AddRange(New Object() {"Disabled", "Enabled"})
        cbxXraySafeS.Location = New System.Drawing.Point(1039, 168)
        cbxXraySafeS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cbxXraySafeS.Name = "cbxXraySafeS"
        cbxXraySafeS.Size = New System.Drawing.Size(110, 28)
        cbxXraySafeS.TabIndex = 137
        cbxXraySafeS.Text = "Disabled"
        cbxXraySafeS.Visible = False
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Location = New System.Drawing.Point(868, 171)
        Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(156, 20)
        Label71.TabIndex = 136
        Label71.Text = "X-ray Safeguard Alm"
        Label71.Visible = False
        '
        'btnRefreshAI1
        '
        btnRefreshAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshAI1.Location = New System.Drawing.Point(578, 576)
        btnRefreshAI1.Name = "btnRefreshAI1"
        btnRefreshAI1.Size = New System.Drawing.Size(87, 32)
        btnRefreshAI1.TabIndex = 1
        btnRefreshAI1.Text = "&Refresh"
        '
        'btnCancel
        '
        btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnCancel.Location = New System.Drawing.Point(22, 576)
        btnCancel.Name = "btnCancel"
        btnCancel.Size = New System.Drawing.Size(93, 32)
        btnCancel.TabIndex = 2
        btnCancel.Text = "&Cancel"
        '
        'btnSubmit
        '
        btnSubmit.Enabled = False
        btnSubmit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmit.Location = New System.Drawing.Point(716, 576)
        btnSubmit.Name = "btnSubmit"
        btnSubmit.Size = New System.Drawing.Size(90, 32)
        btnSubmit.TabIndex = 0
        btnSubmit.Text = "&Submit"
        '
        'frmModeSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 611)
        Me.Controls.Add(btnRefreshAI1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Label71)
        Me.Controls.Add(cbxXraySafeS)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label74)
        Me.Controls.Add(cbxSTDModeS)
        Me.Controls.Add(Label73)
        Me.Controls.Add(cbxCALModeS)
        Me.Controls.Add(Label70)
        Me.Controls.Add(cbxXrayModeS)
        Me.Controls.Add(Label68)
        Me.Controls.Add(cbxIBPFailS)
        Me.Controls.Add(Label65)
        Me.Controls.Add(Label64)
        Me.Controls.Add(Label63)
        Me.Controls.Add(Label62)
        Me.Controls.Add(cbxTotalAlmS)
        Me.Controls.Add(cbxCALAbortAlmS)
        Me.Controls.Add(cbxSensorOverAlmS)
        Me.Controls.Add(cbxSensorUnderAlmS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModeSetup"
        Me.Text = "Mode/Fault Alarm Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
