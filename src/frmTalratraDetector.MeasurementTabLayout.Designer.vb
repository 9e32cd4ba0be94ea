Partial Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart4()
        '
        'Label27
        '
        Label27.Size = New System.Drawing.Size(184, 23)
        Label27.TabIndex = 413
        Label27.Text = "Mea#3 Decimal Place"
        '
        'txtDecimalPlace2
        '
        txtDecimalPlace2.Location = New System.Drawing.Point(680, 448)
        txtDecimalPlace2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtDecimalPlace2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace2.Name = "txtDecimalPlace2"
        txtDecimalPlace2.Size = New System.Drawing.Size(120, 26)
        txtDecimalPlace2.TabIndex = 412
        txtDecimalPlace2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label26
        '
        Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label26.Location = New System.Drawing.Point(416, 448)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(184, 23)
        Label26.TabIndex = 411
        Label26.Text = "Mea#2 Decimal Place"
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(txtDBCPElevation4)
        GroupBox3.Controls.Add(cbxMeasurementType4)
        GroupBox3.Controls.Add(Label18)
        GroupBox3.Controls.Add(Label19)
        GroupBox3.Controls.Add(Label20)
        GroupBox3.Controls.Add(txtEBCPDensityLessthan4)
        GroupBox3.Controls.Add(Label23)
        GroupBox3.Controls.Add(Label24)
        GroupBox3.Controls.Add(EBCPDensityEqual4)
        GroupBox3.Controls.Add(Label25)
        GroupBox3.Controls.Add(txtEBCPDensityGreaterthan4)
        GroupBox3.Controls.Add(txtEBCPDensityEqualTolerance4)
        GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GroupBox3.ForeColor = System.Drawing.Color.Green
        GroupBox3.Location = New System.Drawing.Point(8, 340)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(800, 104)
        GroupBox3.TabIndex = 410
        GroupBox3.TabStop = False
        GroupBox3.Text = "Measurement #4"
        '
        'txtDBCPElevation4
        '
        txtDBCPElevation4.Location = New System.Drawing.Point(248, 22)
        txtDBCPElevation4.Name = "txtDBCPElevation4"
        txtDBCPElevation4.Size = New System.Drawing.Size(145, 26)
        txtDBCPElevation4.TabIndex = 408
        txtDBCPElevation4.Text = "0"
        txtDBCPElevation4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxMeasurementType4
        '
        cbxMeasurementType4.ItemHeight = 20
        cbxMeasurementType4.Items.AddRange(New Object() {"Elevation Based Check point", "Density Based Check Point", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness"})
        cbxMeasurementType4.Location = New System.Drawing.Point(536, 18)
        cbxMeasurementType4.Name = "cbxMeasurementType4"
        cbxMeasurementType4.Size = New System.Drawing.Size(256, 28)
        cbxMeasurementType4.TabIndex = 401
        cbxMeasurementType4.Text = "Rag Layer Top Elevation"
        '
        'Label18
        '
        Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label18.Location = New System.Drawing.Point(408, 22)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(88, 26)
        Label18.TabIndex = 402
        Label18.Text = "Type"
        '
        'Label19
        '
        Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label19.Location = New System.Drawing.Point(408, 74)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(256, 23)
        Label19.TabIndex = 407
        Label19.Text = "EBCP Density Equal Tolerance"
        '
        'Label20
        '
        Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label20.Location = New System.Drawing.Point(408, 48)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(232, 23)
        Label20.TabIndex = 113
        Label20.Text = "EBCP Density Less than"
        '
        'txtEBCPDensityLessthan4
        '
        txtEBCPDensityLessthan4.Location = New System.Drawing.Point(672, 48)
        txtEBCPDensityLessthan4.Name = "txtEBCPDensityLessthan4"
        txtEBCPDensityLessthan4.Size = New System.Drawing.Size(121, 26)
        txtEBCPDensityLessthan4.TabIndex = 404
        txtEBCPDensityLessthan4.Text = "0"
        txtEBCPDensityLessthan4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label23.Location = New System.Drawing.Point(8, 74)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(232, 23)
        Label23.TabIndex = 112
        Label23.Text = "EBCP Density Greater than"
        '
        'Label24
        '
        Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label24.Location = New System.Drawing.Point(8, 48)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(232, 23)
        Label24.TabIndex = 406
        Label24.Text = "EBCP Density Equal"
        '
        'EBCPDensityEqual4
        '
        EBCPDensityEqual4.Location = New System.Drawing.Point(248, 48)
        EBCPDensityEqual4.Name = "EBCPDensityEqual4"
        EBCPDensityEqual4.Size = New System.Drawing.Size(145, 26)
        EBCPDensityEqual4.TabIndex = 109
        EBCPDensityEqual4.Text = "0"
        EBCPDensityEqual4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label25.Location = New System.Drawing.Point(8, 22)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(224, 23)
        Label25.TabIndex = 110
        Label25.Text = "DBCP Elevation"
        '
        'txtEBCPDensityGreaterthan4
        '
        txtEBCPDensityGreaterthan4.Location = New System.Drawing.Point(248, 74)
        txtEBCPDensityGreaterthan4.Name = "txtEBCPDensityGreaterthan4"
        txtEBCPDensityGreaterthan4.Size = New System.Drawing.Size(145, 26)
        txtEBCPDensityGreaterthan4.TabIndex = 405
        txtEBCPDensityGreaterthan4.Text = "0"
        txtEBCPDensityGreaterthan4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEBCPDensityEqualTolerance4
        '
        txtEBCPDensityEqualTolerance4.Location = New System.Drawing.Point(672, 74)
        txtEBCPDensityEqualTolerance4.Name = "txtEBCPDensityEqualTolerance4"
        txtEBCPDensityEqualTolerance4.Size = New System.Drawing.Size(120, 26)
        txtEBCPDensityEqualTolerance4.TabIndex = 114
        txtEBCPDensityEqualTolerance4.Text = "0"
        txtEBCPDensityEqualTolerance4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDecimalPlace1
        '
        txtDecimalPlace1.Location = New System.Drawing.Point(256, 448)
        txtDecimalPlace1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtDecimalPlace1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        txtDecimalPlace1.Name = "txtDecimalPlace1"
        txtDecimalPlace1.Size = New System.Drawing.Size(144, 26)
        txtDecimalPlace1.TabIndex = 397
        txtDecimalPlace1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label309
        '
        Label309.ForeColor = System.Drawing.SystemColors.ControlText
        Label309.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label309.Location = New System.Drawing.Point(8, 448)
        Label309.Name = "Label309"
        Label309.Size = New System.Drawing.Size(184, 23)
        Label309.TabIndex = 78
        Label309.Text = "Mea#1 Decimal Place"
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(txtDBCPElevation3)
        GroupBox2.Controls.Add(cbxMeasurementType3)
        GroupBox2.Controls.Add(Label9)
        GroupBox2.Controls.Add(Label10)
        GroupBox2.Controls.Add(Label11)
        GroupBox2.Controls.Add(txtEBCPDensityLessthan3)
        GroupBox2.Controls.Add(Label12)
        GroupBox2.Controls.Add(Label13)
        GroupBox2.Controls.Add(EBCPDensityEqual3)
        GroupBox2.Controls.Add(Label16)
        GroupBox2.Controls.Add(txtEBCPDensityGreaterthan3)
        GroupBox2.Controls.Add(txtEBCPDensityEqualTolerance3)
        GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GroupBox2.ForeColor = System.Drawing.Color.Green
        GroupBox2.Location = New System.Drawing.Point(8, 228)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(800, 104)
        GroupBox2.TabIndex = 409
        GroupBox2.TabStop = False
        GroupBox2.Text = "Measurement #3"
        '
        'txtDBCPElevation3
        '
        txtDBCPElevation3.Location = New System.Drawing.Point(248, 22)
        txtDBCPElevation3.Name = "txtDBCPElevation3"
        txtDBCPElevation3.Size = New System.Drawing.Size(145, 26)
        txtDBCPElevation3.TabIndex = 408
        txtDBCPElevation3.Text = "0"
        txtDBCPElevation3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxMeasurementType3
        '
        cbxMeasurementType3.ItemHeight = 20
        cbxMeasurementType3.Items.AddRange(New Object() {"Elevation Based Check point", "Density Based Check Point", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness"})
        cbxMeasurementType3.Location = New System.Drawing.Point(536, 18)
        cbxMeasurementType3.Name = "cbxMeasurementType3"
        cbxMeasurementType3.Size = New System.Drawing.Size(256, 28)
        cbxMeasurementType3.TabIndex = 401
        cbxMeasurementType3.Text = "Rag Layer Top Elevation"
        '
        'Label9
        '
        Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label9.Location = New System.Drawing.Point(408, 22)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(88, 26)
        Label9.TabIndex = 402
        Label9.Text = "Type"
        '
        'Label10
        '
        Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label10.Location = New System.Drawing.Point(408, 74)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(256, 23)
        Label10.TabIndex = 407
        Label10.Text = "EBCP Density Equal Tolerance"
        '
        'Label11
        '
        Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label11.Location = New System.Drawing.Point(408, 48)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(232, 23)
        Label11.TabIndex = 113
        Label11.Text = "EBCP Density Less than"
        '
        'txtEBCPDensityLessthan3
        '
        txtEBCPDensityLessthan3.Location = New System.Drawing.Point(672, 48)
        txtEBCPDensityLessthan3.Name = "txtEBCPDensityLessthan3"
        txtEBCPDensityLessthan3.Size = New System.Drawing.Size(121, 26)
        txtEBCPDensityLessthan3.TabIndex = 404
        txtEBCPDensityLessthan3.Text = "0"
        txtEBCPDensityLessthan3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label12.Location = New System.Drawing.Point(8, 74)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(232, 23)
        Label12.TabIndex = 112
        Label12.Text = "EBCP Density Greater than"
        '
        'Label13
        '
        Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label13.Location = New System.Drawing.Point(8, 48)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(232, 23)
        Label13.TabIndex = 406
        Label13.Text = "EBCP Density Equal"
        '
        'EBCPDensityEqual3
        '
        EBCPDensityEqual3.Location = New System.Drawing.Point(248, 48)
        EBCPDensityEqual3.Name = "EBCPDensityEqual3"
        EBCPDensityEqual3.Size = New System.Drawing.Size(145, 26)
        EBCPDensityEqual3.TabIndex = 109
        EBCPDensityEqual3.Text = "0"
        EBCPDensityEqual3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label16.Location = New System.Drawing.Point(8, 22)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(224, 23)
        Label16.TabIndex = 110
        Label16.Text = "DBCP Elevation"
        '
        'txtEBCPDensityGreaterthan3
        '
        txtEBCPDensityGreaterthan3.Location = New System.Drawing.Point(248, 74)
        txtEBCPDensityGreaterthan3.Name = "txtEBCPDensityGreaterthan3"
        txtEBCPDensityGreaterthan3.Size = New System.Drawing.Size(145, 26)
        txtEBCPDensityGreaterthan3.TabIndex = 405
        txtEBCPDensityGreaterthan3.Text = "0"
        txtEBCPDensityGreaterthan3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEBCPDensityEqualTolerance3
        '
        txtEBCPDensityEqualTolerance3.Location = New System.Drawing.Point(672, 74)
        txtEBCPDensityEqualTolerance3.Name = "txtEBCPDensityEqualTolerance3"
        txtEBCPDensityEqualTolerance3.Size = New System.Drawing.Size(120, 26)
        txtEBCPDensityEqualTolerance3.TabIndex = 114
        txtEBCPDensityEqualTolerance3.Text = "0"
        txtEBCPDensityEqualTolerance3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(txtDBCPElevation2)
        GroupBox1.Controls.Add(cbxMeasurementType2)
        GroupBox1.Controls.Add(Label3)
        GroupBox1.Controls.Add(Label4)
        GroupBox1.Controls.Add(Label5)
        GroupBox1.Controls.Add(txtEBCPDensityLessthan2)
        GroupBox1.Controls.Add(Label6)
        GroupBox1.Controls.Add(Label7)
        GroupBox1.Controls.Add(EBCPDensityEqual2)
        GroupBox1.Controls.Add(Label8)
        GroupBox1.Controls.Add(txtEBCPDensityGreaterthan2)
        GroupBox1.Controls.Add(txtEBCPDensityEqualTolerance2)
        GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        GroupBox1.ForeColor = System.Drawing.Color.Green
        GroupBox1.Location = New System.Drawing.Point(8, 116)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(800, 104)
        GroupBox1.TabIndex = 408
        GroupBox1.TabStop = False
        GroupBox1.Text = "Measurement #2"
        '
        'txtDBCPElevation2
        '
        txtDBCPElevation2.Location = New System.Drawing.Point(248, 22)
        txtDBCPElevation2.Name = "txtDBCPElevation2"
        txtDBCPElevation2.Size = New System.Drawing.Size(145, 26)
        txtDBCPElevation2.TabIndex = 408
        txtDBCPElevation2.Text = "0"
        txtDBCPElevation2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxMeasurementType2
        '
        cbxMeasurementType2.ItemHeight = 20
        cbxMeasurementType2.Items.AddRange(New Object() {"Elevation Based Check point", "Density Based Check Point", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness"})
        cbxMeasurementType2.Location = New System.Drawing.Point(536, 18)
        cbxMeasurementType2.Name = "cbxMeasurementType2"
        cbxMeasurementType2.Size = New System.Drawing.Size(256, 28)
        cbxMeasurementType2.TabIndex = 401
        cbxMeasurementType2.Text = "Rag Layer Top Elevation"
        '
        'Label3
        '
        Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(408, 22)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(88, 26)
        Label3.TabIndex = 402
        Label3.Text = "Type"
        '
        'Label4
        '
        Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(408, 74)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(256, 23)
        Label4.TabIndex = 407
        Label4.Text = "EBCP Density Equal Tolerance"
        '
        'Label5
        '
        Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(408, 48)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(232, 23)
        Label5.TabIndex = 113
        Label5.Text = "EBCP Density Less than"
        '
        'txtEBCPDensityLessthan2
        '
        txtEBCPDensityLessthan2.Location = New System.Drawing.Point(672, 48)
        txtEBCPDensityLessthan2.Name = "txtEBCPDensityLessthan2"
        txtEBCPDensityLessthan2.Size = New System.Drawing.Size(121, 26)
        txtEBCPDensityLessthan2.TabIndex = 404
        txtEBCPDensityLessthan2.Text = "0"
        txtEBCPDensityLessthan2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label6.Location = New System.Drawing.Point(8, 74)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(232, 23)
        Label6.TabIndex = 112
        Label6.Text = "EBCP Density Greater than"
        '
        'Label7
        '
        Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label7.Location = New System.Drawing.Point(8, 48)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(232, 23)
        Label7.TabIndex = 406
        Label7.Text = "EBCP Density Equal"
        '
        'EBCPDensityEqual2
        '
        EBCPDensityEqual2.Location = New System.Drawing.Point(248, 48)
        EBCPDensityEqual2.Name = "EBCPDensityEqual2"
        EBCPDensityEqual2.Size = New System.Drawing.Size(145, 26)
        EBCPDensityEqual2.TabIndex = 109
        EBCPDensityEqual2.Text = "0"
        EBCPDensityEqual2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label8.Location = New System.Drawing.Point(8, 22)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(224, 23)
        Label8.TabIndex = 110
        Label8.Text = "DBCP Elevation"
        '
        'txtEBCPDensityGreaterthan2
        '
        txtEBCPDensityGreaterthan2.Location = New System.Drawing.Point(248, 74)
        txtEBCPDensityGreaterthan2.Name = "txtEBCPDensityGreaterthan2"
        txtEBCPDensityGreaterthan2.Size = New System.Drawing.Size(145, 26)
        txtEBCPDensityGreaterthan2.TabIndex = 405
        txtEBCPDensityGreaterthan2.Text = "0"
        txtEBCPDensityGreaterthan2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEBCPDensityEqualTolerance2
        '
        txtEBCPDensityEqualTolerance2.Location = New System.Drawing.Point(672, 74)
        txtEBCPDensityEqualTolerance2.Name = "txtEBCPDensityEqualTolerance2"
        txtEBCPDensityEqualTolerance2.Size = New System.Drawing.Size(120, 26)
        txtEBCPDensityEqualTolerance2.TabIndex = 114
        txtEBCPDensityEqualTolerance2.Text = "0"
        txtEBCPDensityEqualTolerance2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxRagLayerDensity
        '
        txtMaxRagLayerDensity.Location = New System.Drawing.Point(256, 544)
        txtMaxRagLayerDensity.Name = "txtMaxRagLayerDensity"
        txtMaxRagLayerDensity.Size = New System.Drawing.Size(144, 26)
        txtMaxRagLayerDensity.TabIndex = 407
        txtMaxRagLayerDensity.Text = "0"
        txtMaxRagLayerDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label1.Location = New System.Drawing.Point(8, 512)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(208, 23)
        Label1.TabIndex = 405
        Label1.Text = "Min Rag Layer Density"
        '
        'txtMinRagLayerDensity
        '
        txtMinRagLayerDensity.Location = New System.Drawing.Point(256, 512)
        txtMinRagLayerDensity.Name = "txtMinRagLayerDensity"
        txtMinRagLayerDensity.Size = New System.Drawing.Size(144, 26)
        txtMinRagLayerDensity.TabIndex = 404
        txtMinRagLayerDensity.Text = "0"
        txtMinRagLayerDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label2.Location = New System.Drawing.Point(8, 544)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(208, 23)
        Label2.TabIndex = 406
        Label2.Text = "Max Rag Layer Density"
        '
        'btnSubmitMeaSetup
        '
        btnSubmitMeaSetup.Enabled = False
        btnSubmitMeaSetup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitMeaSetup.Location = New System.Drawing.Point(720, 536)
        btnSubmitMeaSetup.Name = "btnSubmitMeaSetup"
        btnSubmitMeaSetup.Size = New System.Drawing.Size(86, 30)
        btnSubmitMeaSetup.TabIndex = 7
        btnSubmitMeaSetup.Text = "&Submit"
        '
        'btnRefreshMeaSetup
        '
        btnRefreshMeaSetup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshMeaSetup.Location = New System.Drawing.Point(520, 536)
        btnRefreshMeaSetup.Name = "btnRefreshMeaSetup"
        btnRefreshMeaSetup.Size = New System.Drawing.Size(86, 30)
        btnRefreshMeaSetup.TabIndex = 8
        btnRefreshMeaSetup.Text = "&Refresh"
        '
        'gbM1
        '
        gbM1.Controls.Add(txtDBCPElevation1)
        gbM1.Controls.Add(cbxMeasurementType1)
        gbM1.Controls.Add(Label82)
        gbM1.Controls.Add(Label14)
        gbM1.Controls.Add(Label17)
        gbM1.Controls.Add(txtEBCPDensityLessthan1)
        gbM1.Controls.Add(Label22)
        gbM1.Controls.Add(Label15)
        gbM1.Controls.Add(EBCPDensityEqual1)
        gbM1.Controls.Add(Label21)
        gbM1.Controls.Add(txtEBCPDensityGreaterthan1)
        gbM1.Controls.Add(txtEBCPDensityEqualTolerance1)
        gbM1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        gbM1.ForeColor = System.Drawing.Color.Green
        gbM1.Location = New System.Drawing.Point(8, 8)
        gbM1.Name = "gbM1"
        gbM1.Size = New System.Drawing.Size(800, 104)
        gbM1.TabIndex = 0
        gbM1.TabStop = False
        gbM1.Text = "Measurement #1"
        '
        'txtDBCPElevation1
        '
        txtDBCPElevation1.Location = New System.Drawing.Point(248, 22)
        txtDBCPElevation1.Name = "txtDBCPElevation1"
        txtDBCPElevation1.Size = New System.Drawing.Size(145, 26)
        txtDBCPElevation1.TabIndex = 408
        txtDBCPElevation1.Text = "0"
        txtDBCPElevation1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxMeasurementType1
        '
        cbxMeasurementType1.ItemHeight = 20
        cbxMeasurementType1.Items.AddRange(New Object() {"Elevation Based Check point", "Density Based Check Point", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness"})
        cbxMeasurementType1.Location = New System.Drawing.Point(536, 18)
        cbxMeasurementType1.Name = "cbxMeasurementType1"
        cbxMeasurementType1.Size = New System.Drawing.Size(256, 28)
        cbxMeasurementType1.TabIndex = 401
        cbxMeasurementType1.Text = "Rag Layer Top Elevation"
        '
        'Label82
        '
        Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label82.Location = New System.Drawing.Point(408, 22)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(88, 26)
        Label82.TabIndex = 402
        Label82.Text = "Type"
        '
        'Label14
        '
        Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label14.Location = New System.Drawing.Point(408, 74)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(256, 23)
        Label14.TabIndex = 407
        Label14.Text = "EBCP Density Equal Tolerance"
        '
        'Label17
        '
        Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label17.Location = New System.Drawing.Point(408, 48)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(232, 23)
        Label17.TabIndex = 113
        Label17.Text = "EBCP Density Less than"
        '
        'txtEBCPDensityLessthan1
        '
        txtEBCPDensityLessthan1.Location = New System.Drawing.Point(672, 48)
        txtEBCPDensityLessthan1.Name = "txtEBCPDensityLessthan1"
        txtEBCPDensityLessthan1.Size = New System.Drawing.Size(121, 26)
        txtEBCPDensityLessthan1.TabIndex = 404
        txtEBCPDensityLessthan1.Text = "0"
        txtEBCPDensityLessthan1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label22.Location = New System.Drawing.Point(8, 74)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(232, 23)
        Label22.TabIndex = 112
        Label22.Text = "EBCP Density Greater than"
        '
        'Label15
        '
        Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label15.Location = New System.Drawing.Point(8, 48)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(232, 23)
        Label15.TabIndex = 406
        Label15.Text = "EBCP Density Equal"
        '
        'EBCPDensityEqual1
        '
        EBCPDensityEqual1.Location = New System.Drawing.Point(248, 48)
        EBCPDensityEqual1.Name = "EBCPDensityEqual1"
        EBCPDensityEqual1.Size = New System.Drawing.Size(145, 26)
        EBCPDensityEqual1.TabIndex = 109
        EBCPDensityEqual1.Text = "0"
        EBCPDensityEqual1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label21.Location = New System.Drawing.Point(8, 22)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(224, 23)
        Label21.TabIndex = 110
        Label21.Text = "DBCP Elevation"
        '
        'txtEBCPDensityGreaterthan1
        '
        txtEBCPDensityGreaterthan1.Location = New System.Drawing.Point(248, 74)
        txtEBCPDensityGreaterthan1.Name = "txtEBCPDensityGreaterthan1"
        txtEBCPDensityGreaterthan1.Size = New System.Drawing.Size(145, 26)
        txtEBCPDensityGreaterthan1.TabIndex = 405
        txtEBCPDensityGreaterthan1.Text = "0"
        txtEBCPDensityGreaterthan1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEBCPDensityEqualTolerance1
        '
        txtEBCPDensityEqualTolerance1.Location = New System.Drawing.Point(672, 74)
        txtEBCPDensityEqualTolerance1.Name = "txtEBCPDensityEqualTolerance1"
        txtEBCPDensityEqualTolerance1.Size = New System.Drawing.Size(120, 26)
        txtEBCPDensityEqualTolerance1.TabIndex = 114
        txtEBCPDensityEqualTolerance1.Text = "0"
        txtEBCPDensityEqualTolerance1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label217.Location = New System.Drawing.Point(972, 456)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(182, 20)
        Label217.TabIndex = 295
        Label217.Text = "CAL/STD Control Status"
        Label217.Visible = False
        '
        'cbxCALSTDControl
        '
        cbxCALSTDControl.FormattingEnabled = True
        cbxCALSTDControl.Items.AddRange(New Object() {"Not in CAL or STD", "start CAL or STD", "CAL or STD done"})
        cbxCALSTDControl.Location = New System.Drawing.Point(1352, 384)
        cbxCALSTDControl.Name = "cbxCALSTDControl"
        cbxCALSTDControl.Size = New System.Drawing.Size(224, 28)
        cbxCALSTDControl.TabIndex = 4
        cbxCALSTDControl.Text = "Not in CAL or STD"
        cbxCALSTDControl.Visible = False
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label221.Location = New System.Drawing.Point(972, 384)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(232, 20)
        Label221.TabIndex = 290
        Label221.Text = "Force Hi Voltage #0 Hold Value"
        Label221.Visible = False
        '
        'cbxHV0
        '
        cbxHV0.FormattingEnabled = True
        cbxHV0.Items.AddRange(New Object() {"No", "Yes", "Hold Pre HV Auto Value"})
        cbxHV0.Location = New System.Drawing.Point(1336, 408)
        cbxHV0.Name = "cbxHV0"
        cbxHV0.Size = New System.Drawing.Size(224, 28)
        cbxHV0.TabIndex = 0
        cbxHV0.Text = "No"
        cbxHV0.Visible = False
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label219.Location = New System.Drawing.Point(1044, 424)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(191, 20)
        Label219.TabIndex = 292
        Label219.Text = "Hi Voltage #0  Hold Value"
        Label219.Visible = False
        '
        'txtHVValue0
        '
        txtHVValue0.Location = New System.Drawing.Point(1376, 240)
        txtHVValue0.Name = "txtHVValue0"
        txtHVValue0.Size = New System.Drawing.Size(140, 26)
        txtHVValue0.TabIndex = 1
        txtHVValue0.Visible = False
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label32.Location = New System.Drawing.Point(972, 261)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(117, 20)
        Label32.TabIndex = 305
        Label32.Text = "Histogram Flag"
        Label32.Visible = False
        '
        'txtHistogramFlag
        '
        txtHistogramFlag.Location = New System.Drawing.Point(1228, 261)
        txtHistogramFlag.Name = "txtHistogramFlag"
        txtHistogramFlag.Size = New System.Drawing.Size(140, 26)
        txtHistogramFlag.TabIndex = 304
        txtHistogramFlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtHistogramFlag.Visible = False
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label31.Location = New System.Drawing.Point(972, 229)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(210, 20)
        Label31.TabIndex = 303
        Label31.Text = "Histogram Calc Resolution #"
        Label31.Visible = False
        '
        'txtHistogramCalcResolution
        '
        txtHistogramCalcResolution.Location = New System.Drawing.Point(1228, 229)
        txtHistogramCalcResolution.Name = "txtHistogramCalcResolution"
        txtHistogramCalcResolution.Size = New System.Drawing.Size(140, 26)
        txtHistogramCalcResolution.TabIndex = 302
        txtHistogramCalcResolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtHistogramCalcResolution.Visible = False
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label30.Location = New System.Drawing.Point(972, 197)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(183, 20)
        Label30.TabIndex = 301
        Label30.Text = "Gate Time for Histogram"
        Label30.Visible = False
        '
        'txtGateTimeforHistogram
        '
        txtGateTimeforHistogram.Location = New System.Drawing.Point(1228, 197)
        txtGateTimeforHistogram.Name = "txtGateTimeforHistogram"
        txtGateTimeforHistogram.Size = New System.Drawing.Size(140, 26)
        txtGateTimeforHistogram.TabIndex = 300
        txtGateTimeforHistogram.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtGateTimeforHistogram.Visible = False
        '
        'cbxResetControl
        '
        cbxResetControl.FormattingEnabled = True
        cbxResetControl.Items.AddRange(New Object() {"Do Nothing", "Reset IBP Err,Staus", "Reset IBP"})
        cbxResetControl.Location = New System.Drawing.Point(1132, 309)
        cbxResetControl.Name = "cbxResetControl"
        cbxResetControl.Size = New System.Drawing.Size(224, 28)
        cbxResetControl.TabIndex = 298
        cbxResetControl.Text = "Do Nothing"
        cbxResetControl.Visible = False
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label29.Location = New System.Drawing.Point(988, 317)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(107, 20)
        Label29.TabIndex = 299
        Label29.Text = "Reset Control"
        Label29.Visible = False
        '
        'cbxHV1
        '
        cbxHV1.Enabled = False
        cbxHV1.FormattingEnabled = True
        cbxHV1.Items.AddRange(New Object() {"No", "Yes", "Hold Pre HV Auto Value"})
        cbxHV1.Location = New System.Drawing.Point(1288, 88)
        cbxHV1.Name = "cbxHV1"
        cbxHV1.Size = New System.Drawing.Size(224, 28)
        cbxHV1.TabIndex = 287
        cbxHV1.Text = "No"
        cbxHV1.Visible = False
        '
        'Label220
        '
        Label220.AutoSize = True
        Label220.Enabled = False
        Label220.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label220.Location = New System.Drawing.Point(1040, 88)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(232, 20)
        Label220.TabIndex = 291
        Label220.Text = "Force Hi Voltage #1 Hold Value"
        Label220.Visible = False
        '
        'Label218
        '
        Label218.AutoSize = True
        Label218.Enabled = False
        Label218.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label218.Location = New System.Drawing.Point(1064, 32)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(187, 20)
        Label218.TabIndex = 293
        Label218.Text = "Hi Voltage #1 Hold Value"
        Label218.Visible = False
        '
        'txtHVValue1
        '
        txtHVValue1.Enabled = False
        txtHVValue1.Location = New System.Drawing.Point(1272, 24)
        txtHVValue1.Name = "txtHVValue1"
        txtHVValue1.Size = New System.Drawing.Size(172, 26)
        txtHVValue1.TabIndex = 289
        txtHVValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtHVValue1.Visible = False
        '
        'cbxNumberofDetector
        '
        cbxNumberofDetector.ItemHeight = 20
        cbxNumberofDetector.Items.AddRange(New Object() {"1"})
        cbxNumberofDetector.Location = New System.Drawing.Point(1424, 64)
        cbxNumberofDetector.Name = "cbxNumberofDetector"
        cbxNumberofDetector.Size = New System.Drawing.Size(136, 28)
        cbxNumberofDetector.TabIndex = 406
        cbxNumberofDetector.Text = "1"
        cbxNumberofDetector.Visible = False
        '
        'txtCLENZ
        '
        txtCLENZ.Location = New System.Drawing.Point(1056, 56)
        txtCLENZ.Name = "txtCLENZ"
        txtCLENZ.Size = New System.Drawing.Size(216, 26)
        txtCLENZ.TabIndex = 457
        txtCLENZ.Visible = False
        txtCLENZ.WordWrap = False
        '
        'txtChannelFlexLoad
        '
        txtChannelFlexLoad.Location = New System.Drawing.Point(1280, 56)
        txtChannelFlexLoad.Name = "txtChannelFlexLoad"
        txtChannelFlexLoad.Size = New System.Drawing.Size(136, 26)
        txtChannelFlexLoad.TabIndex = 456
        txtChannelFlexLoad.Visible = False
        txtChannelFlexLoad.WordWrap = False
        '
        'txtBetaValue
        '
        txtBetaValue.Location = New System.Drawing.Point(1240, 120)
        txtBetaValue.Name = "txtBetaValue"
        txtBetaValue.Size = New System.Drawing.Size(216, 26)
        txtBetaValue.TabIndex = 455
        txtBetaValue.Visible = False
        txtBetaValue.WordWrap = False
        '
        'frmTalratraDetector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(971, 670)
        Me.Controls.Add(Label219)
        Me.Controls.Add(cbxHV0)
        Me.Controls.Add(cbxCALSTDControl)
        Me.Controls.Add(txtHVValue0)
        Me.Controls.Add(txtCLENZ)
        Me.Controls.Add(txtChannelFlexLoad)
        Me.Controls.Add(TabControl1)
        Me.Controls.Add(txtBetaValue)
        Me.Controls.Add(Label218)
        Me.Controls.Add(cbxNumberofDetector)
        Me.Controls.Add(txtHVValue1)
        Me.Controls.Add(Label220)
        Me.Controls.Add(cbxHV1)
        Me.Controls.Add(Label30)
        Me.Controls.Add(txtGateTimeforHistogram)
        Me.Controls.Add(txtHistogramCalcResolution)
        Me.Controls.Add(Label31)
        Me.Controls.Add(txtHistogramFlag)
        Me.Controls.Add(Label32)
        Me.Controls.Add(Label29)
        Me.Controls.Add(cbxResetControl)
        Me.Controls.Add(Label221)
        Me.Controls.Add(Label217)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTalratraDetector"
        Me.Text = "Detector #1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        GroupBox5.ResumeLayout(False)
        GroupBox5.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        GroupBox7.ResumeLayout(False)
        GroupBox7.PerformLayout()
        TabPage2.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        TabPage3.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        GroupBox6.ResumeLayout(False)
        GroupBox6.PerformLayout()
        TabPage4.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        TabPage5.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        TabPage6.ResumeLayout(False)
        panTalratraPro.ResumeLayout(False)
        panTalratraPro.PerformLayout()
        CType(txtDecimalPlace4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDecimalPlace3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDecimalPlace2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        CType(txtDecimalPlace1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        gbM1.ResumeLayout(False)
        gbM1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


End Class
