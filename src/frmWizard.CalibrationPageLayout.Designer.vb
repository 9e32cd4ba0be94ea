Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TabPage12
        '
        Me.TabPage12.Size = New System.Drawing.Size(631, 205)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'lblTemp20mA
        '
        Me.lblTemp20mA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemp20mA.Location = New System.Drawing.Point(8, 135)
        Me.lblTemp20mA.Name = "lblTemp20mA"
        Me.lblTemp20mA.Size = New System.Drawing.Size(200, 27)
        Me.lblTemp20mA.TabIndex = 121
        Me.lblTemp20mA.Text = "Temperature at 20mA"
        '
        'txtTemp20mA
        '
        Me.txtTemp20mA.Location = New System.Drawing.Point(235, 134)
        Me.txtTemp20mA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTemp20mA.Name = "txtTemp20mA"
        Me.txtTemp20mA.Size = New System.Drawing.Size(201, 22)
        Me.txtTemp20mA.TabIndex = 4
        Me.txtTemp20mA.Text = "0"
        '
        'lblTemp4mA
        '
        Me.lblTemp4mA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemp4mA.Location = New System.Drawing.Point(8, 105)
        Me.lblTemp4mA.Name = "lblTemp4mA"
        Me.lblTemp4mA.Size = New System.Drawing.Size(200, 27)
        Me.lblTemp4mA.TabIndex = 119
        Me.lblTemp4mA.Text = "Temperature at 4mA"
        '
        'txtTemp4mA
        '
        Me.txtTemp4mA.Location = New System.Drawing.Point(235, 105)
        Me.txtTemp4mA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTemp4mA.Name = "txtTemp4mA"
        Me.txtTemp4mA.Size = New System.Drawing.Size(201, 22)
        Me.txtTemp4mA.TabIndex = 3
        Me.txtTemp4mA.Text = "0"
        '
        'cbxTemperatureUnit
        '
        Me.cbxTemperatureUnit.BackColor = System.Drawing.SystemColors.Window
        Me.cbxTemperatureUnit.ItemHeight = 16
        Me.cbxTemperatureUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTemperatureUnit.Location = New System.Drawing.Point(235, 44)
        Me.cbxTemperatureUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTemperatureUnit.Name = "cbxTemperatureUnit"
        Me.cbxTemperatureUnit.Size = New System.Drawing.Size(201, 24)
        Me.cbxTemperatureUnit.TabIndex = 1
        Me.cbxTemperatureUnit.Text = "°F"
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(8, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(179, 27)
        Me.Label26.TabIndex = 85
        Me.Label26.Text = "Temp. Input Source"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(8, 43)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(165, 27)
        Me.Label28.TabIndex = 84
        Me.Label28.Text = "Temperature unit"
        '
        'lblTempHoldTC
        '
        Me.lblTempHoldTC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTempHoldTC.Location = New System.Drawing.Point(8, 74)
        Me.lblTempHoldTC.Name = "lblTempHoldTC"
        Me.lblTempHoldTC.Size = New System.Drawing.Size(179, 28)
        Me.lblTempHoldTC.TabIndex = 83
        Me.lblTempHoldTC.Text = "Temp Hold Constant(°C)"
        '
        'cbxTempInputSourceTC
        '
        Me.cbxTempInputSourceTC.ItemHeight = 16
        Me.cbxTempInputSourceTC.Items.AddRange(New Object() {"Not Used", "Manual Value", "Detector RTD Input", "Detector 4-20mA Input"})
        Me.cbxTempInputSourceTC.Location = New System.Drawing.Point(235, 13)
        Me.cbxTempInputSourceTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInputSourceTC.Name = "cbxTempInputSourceTC"
        Me.cbxTempInputSourceTC.Size = New System.Drawing.Size(201, 24)
        Me.cbxTempInputSourceTC.TabIndex = 0
        Me.cbxTempInputSourceTC.Text = "Not Used"
        '
        'txtTempHoldTC
        '
        Me.txtTempHoldTC.Location = New System.Drawing.Point(235, 75)
        Me.txtTempHoldTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTempHoldTC.Name = "txtTempHoldTC"
        Me.txtTempHoldTC.Size = New System.Drawing.Size(201, 22)
        Me.txtTempHoldTC.TabIndex = 2
        Me.txtTempHoldTC.Text = "20"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.cbxUseTempComp)
        Me.TabPage13.Controls.Add(Me.Label111)
        Me.TabPage13.Controls.Add(Me.txtTempCoFactor)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.cboPolyeq2)
        Me.TabPage13.Controls.Add(Me.cboPolyeq1)
        Me.TabPage13.Controls.Add(Me.Label27)
        Me.TabPage13.Controls.Add(Me.Label31)
        Me.TabPage13.Controls.Add(Me.Label33)
        Me.TabPage13.Controls.Add(Me.txtReferenceTemp)
        Me.TabPage13.Location = New System.Drawing.Point(4, 25)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(631, 205)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'cbxUseTempComp
        '
        Me.cbxUseTempComp.ItemHeight = 16
        Me.cbxUseTempComp.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxUseTempComp.Location = New System.Drawing.Point(259, 160)
        Me.cbxUseTempComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxUseTempComp.Name = "cbxUseTempComp"
        Me.cbxUseTempComp.Size = New System.Drawing.Size(146, 24)
        Me.cbxUseTempComp.TabIndex = 4
        Me.cbxUseTempComp.Text = "No"
        '
        'Label111
        '
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(8, 160)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(221, 27)
        Me.Label111.TabIndex = 133
        Me.Label111.Text = "Use Temp Comp during STD"
        '
        'txtTempCoFactor
        '
        Me.txtTempCoFactor.Location = New System.Drawing.Point(259, 124)
        Me.txtTempCoFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTempCoFactor.Name = "txtTempCoFactor"
        Me.txtTempCoFactor.Size = New System.Drawing.Size(144, 22)
        Me.txtTempCoFactor.TabIndex = 3
        Me.txtTempCoFactor.Text = "0"
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(8, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 28)
        Me.Label21.TabIndex = 132
        Me.Label21.Text = "Temp Offset correction"
        '
        'cboPolyeq2
        '
        Me.cboPolyeq2.ItemHeight = 16
        Me.cboPolyeq2.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20", "Not Used"})
        Me.cboPolyeq2.Location = New System.Drawing.Point(259, 50)
        Me.cboPolyeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPolyeq2.Name = "cboPolyeq2"
        Me.cboPolyeq2.Size = New System.Drawing.Size(144, 24)
        Me.cboPolyeq2.TabIndex = 1
        Me.cboPolyeq2.Text = "Not Used"
        '
        'cboPolyeq1
        '
        Me.cboPolyeq1.ItemHeight = 16
        Me.cboPolyeq1.Items.AddRange(New Object() {"User defined", "H2O,<90 C,REF 20"})
        Me.cboPolyeq1.Location = New System.Drawing.Point(259, 13)
        Me.cboPolyeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPolyeq1.Name = "cboPolyeq1"
        Me.cboPolyeq1.Size = New System.Drawing.Size(144, 24)
        Me.cboPolyeq1.TabIndex = 0
        Me.cboPolyeq1.Text = "H2O,<90 C,REF 20"
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(201, 28)
        Me.Label27.TabIndex = 116
        Me.Label27.Text = "Temp  Comp Poly(eq1)"
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(8, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(201, 28)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = "Reference Temperature(°C)"
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(8, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(201, 28)
        Me.Label33.TabIndex = 114
        Me.Label33.Text = "Temp Comp Poly(eq2)"
        '
        'txtReferenceTemp
        '
        Me.txtReferenceTemp.Location = New System.Drawing.Point(259, 88)
        Me.txtReferenceTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtReferenceTemp.Name = "txtReferenceTemp"
        Me.txtReferenceTemp.Size = New System.Drawing.Size(144, 22)
        Me.txtReferenceTemp.TabIndex = 2
        Me.txtReferenceTemp.Text = "20.0"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.txtCoefBeq2)
        Me.TabPage14.Controls.Add(Me.txtCoefCeq2)
        Me.TabPage14.Controls.Add(Me.txtCoefAeq2)
        Me.TabPage14.Controls.Add(Me.lblCoefCeq2)
        Me.TabPage14.Controls.Add(Me.lblCoefBeq2)
        Me.TabPage14.Controls.Add(Me.lblCoefAeq2)
        Me.TabPage14.Controls.Add(Me.txtCoefBeq1)
        Me.TabPage14.Controls.Add(Me.lblCoefDeq1)
        Me.TabPage14.Controls.Add(Me.lblCoefCeq1)
        Me.TabPage14.Controls.Add(Me.txtCoefCeq1)
        Me.TabPage14.Controls.Add(Me.txtCoefAeq1)
        Me.TabPage14.Controls.Add(Me.lblCoefBeq1)
        Me.TabPage14.Controls.Add(Me.lblCoefAeq1)
        Me.TabPage14.Controls.Add(Me.txtCoefDeq1)
        Me.TabPage14.Location = New System.Drawing.Point(4, 25)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(631, 205)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'txtCoefBeq2
        '
        Me.txtCoefBeq2.Location = New System.Drawing.Point(493, 53)
        Me.txtCoefBeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefBeq2.Name = "txtCoefBeq2"
        Me.txtCoefBeq2.Size = New System.Drawing.Size(65, 22)
        Me.txtCoefBeq2.TabIndex = 5
        Me.txtCoefBeq2.Text = "0"
        '
        'txtCoefCeq2
        '
        Me.txtCoefCeq2.Location = New System.Drawing.Point(493, 90)
        Me.txtCoefCeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefCeq2.Name = "txtCoefCeq2"
        Me.txtCoefCeq2.Size = New System.Drawing.Size(65, 22)
        Me.txtCoefCeq2.TabIndex = 6
        Me.txtCoefCeq2.Text = "0"
        '
        'txtCoefAeq2
        '
        Me.txtCoefAeq2.Location = New System.Drawing.Point(493, 16)
        Me.txtCoefAeq2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefAeq2.Name = "txtCoefAeq2"
        Me.txtCoefAeq2.Size = New System.Drawing.Size(65, 22)
        Me.txtCoefAeq2.TabIndex = 4
        Me.txtCoefAeq2.Text = "0"
        '
        'lblCoefCeq2
        '
        Me.lblCoefCeq2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefCeq2.Location = New System.Drawing.Point(280, 90)
        Me.lblCoefCeq2.Name = "lblCoefCeq2"
        Me.lblCoefCeq2.Size = New System.Drawing.Size(192, 28)
        Me.lblCoefCeq2.TabIndex = 130
        Me.lblCoefCeq2.Text = "Temp Comp Coeff C(eq2)"
        '
        'lblCoefBeq2
        '
        Me.lblCoefBeq2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefBeq2.Location = New System.Drawing.Point(280, 53)
        Me.lblCoefBeq2.Name = "lblCoefBeq2"
        Me.lblCoefBeq2.Size = New System.Drawing.Size(192, 27)
        Me.lblCoefBeq2.TabIndex = 129
        Me.lblCoefBeq2.Text = "Temp Comp Coeff B(eq2)"
        '
        'lblCoefAeq2
        '
        Me.lblCoefAeq2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefAeq2.Location = New System.Drawing.Point(280, 16)
        Me.lblCoefAeq2.Name = "lblCoefAeq2"
        Me.lblCoefAeq2.Size = New System.Drawing.Size(192, 27)
        Me.lblCoefAeq2.TabIndex = 128
        Me.lblCoefAeq2.Text = "Temp Comp Coeff A(eq2)"
        '
        'txtCoefBeq1
        '
        Me.txtCoefBeq1.Location = New System.Drawing.Point(216, 53)
        Me.txtCoefBeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefBeq1.Name = "txtCoefBeq1"
        Me.txtCoefBeq1.Size = New System.Drawing.Size(57, 22)
        Me.txtCoefBeq1.TabIndex = 1
        Me.txtCoefBeq1.Text = "0"
        '
        'lblCoefDeq1
        '
        Me.lblCoefDeq1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefDeq1.Location = New System.Drawing.Point(8, 126)
        Me.lblCoefDeq1.Name = "lblCoefDeq1"
        Me.lblCoefDeq1.Size = New System.Drawing.Size(203, 28)
        Me.lblCoefDeq1.TabIndex = 126
        Me.lblCoefDeq1.Text = "Temp Comp Coeff D(eq1)"
        '
        'lblCoefCeq1
        '
        Me.lblCoefCeq1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefCeq1.Location = New System.Drawing.Point(8, 90)
        Me.lblCoefCeq1.Name = "lblCoefCeq1"
        Me.lblCoefCeq1.Size = New System.Drawing.Size(203, 28)
        Me.lblCoefCeq1.TabIndex = 125
        Me.lblCoefCeq1.Text = "Temp Comp Coeff C(eq1)"
        '
        'txtCoefCeq1
        '
        Me.txtCoefCeq1.Location = New System.Drawing.Point(216, 90)
        Me.txtCoefCeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefCeq1.Name = "txtCoefCeq1"
        Me.txtCoefCeq1.Size = New System.Drawing.Size(57, 22)
        Me.txtCoefCeq1.TabIndex = 2
        Me.txtCoefCeq1.Text = "0"
        '
        'txtCoefAeq1
        '
        Me.txtCoefAeq1.Location = New System.Drawing.Point(216, 16)
        Me.txtCoefAeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefAeq1.Name = "txtCoefAeq1"
        Me.txtCoefAeq1.Size = New System.Drawing.Size(57, 22)
        Me.txtCoefAeq1.TabIndex = 0
        Me.txtCoefAeq1.Text = "0"
        '
        'lblCoefBeq1
        '
        Me.lblCoefBeq1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefBeq1.Location = New System.Drawing.Point(8, 53)
        Me.lblCoefBeq1.Name = "lblCoefBeq1"
        Me.lblCoefBeq1.Size = New System.Drawing.Size(203, 28)
        Me.lblCoefBeq1.TabIndex = 124
        Me.lblCoefBeq1.Text = "Temp Comp Coeff B(eq1)"
        '
        'lblCoefAeq1
        '
        Me.lblCoefAeq1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCoefAeq1.Location = New System.Drawing.Point(8, 16)
        Me.lblCoefAeq1.Name = "lblCoefAeq1"
        Me.lblCoefAeq1.Size = New System.Drawing.Size(203, 28)
        Me.lblCoefAeq1.TabIndex = 123
        Me.lblCoefAeq1.Text = "Temp Comp Coeff A(eq1)"
        '
        'txtCoefDeq1
        '
        Me.txtCoefDeq1.Location = New System.Drawing.Point(216, 126)
        Me.txtCoefDeq1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCoefDeq1.Name = "txtCoefDeq1"
        Me.txtCoefDeq1.Size = New System.Drawing.Size(57, 22)
        Me.txtCoefDeq1.TabIndex = 3
        Me.txtCoefDeq1.Text = "0"
        '
        'TabPage15
        '
        Me.TabPage15.Location = New System.Drawing.Point(4, 25)
        Me.TabPage15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(631, 205)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'TabPage16
        '
        Me.TabPage16.Location = New System.Drawing.Point(4, 25)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(631, 205)
        Me.TabPage16.TabIndex = 15
        Me.TabPage16.Text = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.GroupBox10)
        Me.TabPage17.Controls.Add(Me.txtDensityCAL)
        Me.TabPage17.Controls.Add(Me.Label50)
        Me.TabPage17.Location = New System.Drawing.Point(4, 25)
        Me.TabPage17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(631, 205)
        Me.TabPage17.TabIndex = 16
        Me.TabPage17.Text = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cbxCALMethod)
        Me.GroupBox10.Controls.Add(Me.lblCALMethod)
        Me.GroupBox10.Controls.Add(Me.lblSampleTime)
        Me.GroupBox10.Controls.Add(Me.txtCycleTimeCAL)
        Me.GroupBox10.Location = New System.Drawing.Point(28, 51)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(579, 93)
        Me.GroupBox10.TabIndex = 174
        Me.GroupBox10.TabStop = False
        '
        'cbxCALMethod
        '
        Me.cbxCALMethod.FormattingEnabled = True
        Me.cbxCALMethod.Items.AddRange(New Object() {"Polynomial", "Breakpoint Table"})
        Me.cbxCALMethod.Location = New System.Drawing.Point(334, 19)
        Me.cbxCALMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxCALMethod.Name = "cbxCALMethod"
        Me.cbxCALMethod.Size = New System.Drawing.Size(159, 24)
        Me.cbxCALMethod.TabIndex = 0
        Me.cbxCALMethod.Text = "Polynomial"
        '
        'lblCALMethod
        '
        Me.lblCALMethod.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALMethod.Location = New System.Drawing.Point(123, 16)
        Me.lblCALMethod.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALMethod.Name = "lblCALMethod"
        Me.lblCALMethod.Size = New System.Drawing.Size(155, 30)
        Me.lblCALMethod.TabIndex = 166
        Me.lblCALMethod.Text = "CAL Method"
        Me.lblCALMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSampleTime
        '
        Me.lblSampleTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSampleTime.Location = New System.Drawing.Point(123, 50)
        Me.lblSampleTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleTime.Name = "lblSampleTime"
        Me.lblSampleTime.Size = New System.Drawing.Size(155, 30)
        Me.lblSampleTime.TabIndex = 170
        Me.lblSampleTime.Text = "CAL Sample Time(sec)"
        Me.lblSampleTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCycleTimeCAL
        '
        Me.txtCycleTimeCAL.Location = New System.Drawing.Point(334, 54)
        Me.txtCycleTimeCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeCAL.Name = "txtCycleTimeCAL"
        Me.txtCycleTimeCAL.Size = New System.Drawing.Size(159, 22)
        Me.txtCycleTimeCAL.TabIndex = 1
        Me.txtCycleTimeCAL.Text = "60"
        '
        'txtDensityCAL
        '
        Me.txtDensityCAL.Location = New System.Drawing.Point(240, 156)
        Me.txtDensityCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensityCAL.Name = "txtDensityCAL"
        Me.txtDensityCAL.Size = New System.Drawing.Size(159, 22)
        Me.txtDensityCAL.TabIndex = 173
        Me.txtDensityCAL.Text = "1"
        Me.txtDensityCAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDensityCAL.Visible = False
        '
        'Label50
        '
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(25, 153)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(184, 30)
        Me.Label50.TabIndex = 171
        Me.Label50.Text = "CAL Density"
        Me.Label50.Visible = False
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.GroupBox11)
        Me.TabPage18.Controls.Add(Me.lblStatus)
        Me.TabPage18.Controls.Add(Me.Label97)
        Me.TabPage18.Controls.Add(Me.lblAutoAbortCAL)
        Me.TabPage18.Controls.Add(Me.Panel3)
        Me.TabPage18.Location = New System.Drawing.Point(4, 25)
        Me.TabPage18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(631, 205)
        Me.TabPage18.TabIndex = 17
        Me.TabPage18.Text = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lblCALValue)
        Me.GroupBox11.Controls.Add(Me.lblWizCALDenUnit)
        Me.GroupBox11.Controls.Add(Me.Label35)
        Me.GroupBox11.Controls.Add(Me.txtTimeLeftCAL)
        Me.GroupBox11.Controls.Add(Me.btnFreshCal)
        Me.GroupBox11.Controls.Add(Me.lblSampleTimeNP)
        Me.GroupBox11.Controls.Add(Me.btnStartCAL)
        Me.GroupBox11.Controls.Add(Me.txtCycleTimeCALNP)
        Me.GroupBox11.Controls.Add(Me.btnAbortCAL)
        Me.GroupBox11.Controls.Add(Me.chkAutoCAL)
        Me.GroupBox11.Controls.Add(Me.cbxCALPoint)
        Me.GroupBox11.Controls.Add(Me.txtCALDensity)
        Me.GroupBox11.Controls.Add(Me.Label68)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(318, 177)
        Me.GroupBox11.TabIndex = 248
        Me.GroupBox11.TabStop = False
        '
        'lblCALValue
        '
        Me.lblCALValue.AutoSize = True
        Me.lblCALValue.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALValue.Location = New System.Drawing.Point(7, 18)
        Me.lblCALValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALValue.Name = "lblCALValue"
        Me.lblCALValue.Size = New System.Drawing.Size(74, 17)
        Me.lblCALValue.TabIndex = 228
        Me.lblCALValue.Text = "CAL Value"
        '
        'lblWizCALDenUnit
        '
        Me.lblWizCALDenUnit.AutoSize = True
        Me.lblWizCALDenUnit.Location = New System.Drawing.Point(168, 18)
        Me.lblWizCALDenUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWizCALDenUnit.Name = "lblWizCALDenUnit"
        Me.lblWizCALDenUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblWizCALDenUnit.TabIndex = 247
        Me.lblWizCALDenUnit.Text = "g/cc"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(7, 98)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(146, 17)
        Me.Label35.TabIndex = 221
        Me.Label35.Text = "Time Remaining (sec)"
        '
        'txtTimeLeftCAL
        '
        Me.txtTimeLeftCAL.Location = New System.Drawing.Point(230, 95)
        Me.txtTimeLeftCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftCAL.Name = "txtTimeLeftCAL"
        Me.txtTimeLeftCAL.ReadOnly = True
        Me.txtTimeLeftCAL.Size = New System.Drawing.Size(71, 22)
        Me.txtTimeLeftCAL.TabIndex = 3
        Me.txtTimeLeftCAL.TabStop = False
        Me.txtTimeLeftCAL.Text = "0"
        '
        'btnFreshCal
        '
        Me.btnFreshCal.Location = New System.Drawing.Point(123, 144)
        Me.btnFreshCal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnFreshCal.Name = "btnFreshCal"
        Me.btnFreshCal.Size = New System.Drawing.Size(87, 26)
        Me.btnFreshCal.TabIndex = 223
        Me.btnFreshCal.Text = "&Refresh"
        Me.btnFreshCal.UseVisualStyleBackColor = True
        Me.btnFreshCal.Visible = False
        '
        'lblSampleTimeNP
        '
        Me.lblSampleTimeNP.AutoSize = True
        Me.lblSampleTimeNP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSampleTimeNP.Location = New System.Drawing.Point(7, 71)
        Me.lblSampleTimeNP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleTimeNP.Name = "lblSampleTimeNP"
        Me.lblSampleTimeNP.Size = New System.Drawing.Size(218, 17)
        Me.lblSampleTimeNP.TabIndex = 244
        Me.lblSampleTimeNP.Text = "Histogram CAL Period Time (sec)"
        '
        'btnStartCAL
        '
        Me.btnStartCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStartCAL.Location = New System.Drawing.Point(18, 138)
        Me.btnStartCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartCAL.Name = "btnStartCAL"
        Me.btnStartCAL.Size = New System.Drawing.Size(93, 28)
        Me.btnStartCAL.TabIndex = 3
        Me.btnStartCAL.Text = "S&tart CAL"
        '
        'txtCycleTimeCALNP
        '
        Me.txtCycleTimeCALNP.Location = New System.Drawing.Point(230, 68)
        Me.txtCycleTimeCALNP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeCALNP.Name = "txtCycleTimeCALNP"
        Me.txtCycleTimeCALNP.Size = New System.Drawing.Size(71, 22)
        Me.txtCycleTimeCALNP.TabIndex = 2
        Me.txtCycleTimeCALNP.Text = "60"
        '
        'btnAbortCAL
        '
        Me.btnAbortCAL.Enabled = False
        Me.btnAbortCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortCAL.Location = New System.Drawing.Point(218, 138)
        Me.btnAbortCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortCAL.Name = "btnAbortCAL"
        Me.btnAbortCAL.Size = New System.Drawing.Size(93, 28)
        Me.btnAbortCAL.TabIndex = 4
        Me.btnAbortCAL.Text = "Ab&ort CAL"
        '
        'chkAutoCAL
        '
        Me.chkAutoCAL.AutoSize = True
        Me.chkAutoCAL.Location = New System.Drawing.Point(133, 120)
        Me.chkAutoCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAutoCAL.Name = "chkAutoCAL"
        Me.chkAutoCAL.Size = New System.Drawing.Size(113, 21)
        Me.chkAutoCAL.TabIndex = 226
        Me.chkAutoCAL.Text = "Auto Refresh"
        Me.chkAutoCAL.UseVisualStyleBackColor = True
        Me.chkAutoCAL.Visible = False
        '
        'cbxCALPoint
        '
        Me.cbxCALPoint.FormattingEnabled = True
        Me.cbxCALPoint.Items.AddRange(New Object() {"1"})
        Me.cbxCALPoint.Location = New System.Drawing.Point(88, 40)
        Me.cbxCALPoint.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxCALPoint.Name = "cbxCALPoint"
        Me.cbxCALPoint.Size = New System.Drawing.Size(71, 24)
        Me.cbxCALPoint.TabIndex = 1
        Me.cbxCALPoint.Text = "1"
        '
        'txtCALDensity
        '
        Me.txtCALDensity.Location = New System.Drawing.Point(89, 15)
        Me.txtCALDensity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensity.Name = "txtCALDensity"
        Me.txtCALDensity.Size = New System.Drawing.Size(71, 22)
        Me.txtCALDensity.TabIndex = 0
        Me.txtCALDensity.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(7, 44)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(70, 17)
        Me.Label68.TabIndex = 230
        Me.Label68.Text = "CAL Point"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(72, 175)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.ReadOnly = True
        Me.lblStatus.Size = New System.Drawing.Size(243, 22)
        Me.lblStatus.TabIndex = 246
        Me.lblStatus.TabStop = False
        Me.lblStatus.Text = "Idle"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(2, 175)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(52, 17)
        Me.Label97.TabIndex = 245
        Me.Label97.Text = " Status"
        '
        'lblAutoAbortCAL
        '
        Me.lblAutoAbortCAL.AutoSize = True
        Me.lblAutoAbortCAL.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortCAL.Location = New System.Drawing.Point(330, 178)
        Me.lblAutoAbortCAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortCAL.Name = "lblAutoAbortCAL"
        Me.lblAutoAbortCAL.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortCAL.TabIndex = 240
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblCALDT)
        Me.Panel3.Controls.Add(Me.txtLastCALDT)
        Me.Panel3.Controls.Add(Me.lblCALRef)
        Me.Panel3.Controls.Add(Me.txtCALSTDRatioLatest)
        Me.Panel3.Controls.Add(Me.btnAcceptCAL)
        Me.Panel3.Controls.Add(Me.btnRejectCAL)
        Me.Panel3.Controls.Add(Me.txtTemperatureCAL)
        Me.Panel3.Controls.Add(Me.lblAVGCount)
        Me.Panel3.Controls.Add(Me.txtDetAVGCountCAL)
        Me.Panel3.Controls.Add(Me.lblCALTemp)
        Me.Panel3.Location = New System.Drawing.Point(333, 6)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(281, 177)
        Me.Panel3.TabIndex = 5
        '
        'lblCALDT
        '
        Me.lblCALDT.AutoSize = True
        Me.lblCALDT.Location = New System.Drawing.Point(11, 107)
        Me.lblCALDT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALDT.Name = "lblCALDT"
        Me.lblCALDT.Size = New System.Drawing.Size(134, 17)
        Me.lblCALDT.TabIndex = 245
        Me.lblCALDT.Text = "Last CAL Date/Time"
        '
        'txtLastCALDT
        '
        Me.txtLastCALDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastCALDT.Location = New System.Drawing.Point(161, 104)
        Me.txtLastCALDT.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastCALDT.Name = "txtLastCALDT"
        Me.txtLastCALDT.ReadOnly = True
        Me.txtLastCALDT.Size = New System.Drawing.Size(114, 21)
        Me.txtLastCALDT.TabIndex = 244
        Me.txtLastCALDT.TabStop = False
        Me.txtLastCALDT.Text = "0"
        '
        'lblCALRef
        '
        Me.lblCALRef.AutoSize = True
        Me.lblCALRef.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALRef.Location = New System.Drawing.Point(11, 78)
        Me.lblCALRef.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALRef.Name = "lblCALRef"
        Me.lblCALRef.Size = New System.Drawing.Size(135, 17)
        Me.lblCALRef.TabIndex = 214
        Me.lblCALRef.Text = "CAL/Ref from Latest"
        '
        'txtCALSTDRatioLatest
        '
        Me.txtCALSTDRatioLatest.Location = New System.Drawing.Point(161, 76)
        Me.txtCALSTDRatioLatest.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioLatest.Name = "txtCALSTDRatioLatest"
        Me.txtCALSTDRatioLatest.Size = New System.Drawing.Size(114, 22)
        Me.txtCALSTDRatioLatest.TabIndex = 2
        Me.txtCALSTDRatioLatest.Text = "1"
        '
        'btnAcceptCAL
        '
        Me.btnAcceptCAL.Enabled = False
        Me.btnAcceptCAL.Location = New System.Drawing.Point(13, 138)
        Me.btnAcceptCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAcceptCAL.Name = "btnAcceptCAL"
        Me.btnAcceptCAL.Size = New System.Drawing.Size(107, 28)
        Me.btnAcceptCAL.TabIndex = 3
        Me.btnAcceptCAL.Text = "&Accept CAL"
        Me.btnAcceptCAL.UseVisualStyleBackColor = True
        '
        'btnRejectCAL
        '
        Me.btnRejectCAL.Enabled = False
        Me.btnRejectCAL.Location = New System.Drawing.Point(162, 138)
        Me.btnRejectCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRejectCAL.Name = "btnRejectCAL"
        Me.btnRejectCAL.Size = New System.Drawing.Size(114, 28)
        Me.btnRejectCAL.TabIndex = 4
        Me.btnRejectCAL.Text = "R&eject CAL"
        Me.btnRejectCAL.UseVisualStyleBackColor = True
        '
        'txtTemperatureCAL
        '
        Me.txtTemperatureCAL.Enabled = False
        Me.txtTemperatureCAL.Location = New System.Drawing.Point(161, 49)
        Me.txtTemperatureCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTemperatureCAL.Name = "txtTemperatureCAL"
        Me.txtTemperatureCAL.Size = New System.Drawing.Size(114, 22)
        Me.txtTemperatureCAL.TabIndex = 1
        Me.txtTemperatureCAL.Text = "0"
        '
        'lblAVGCount
        '
        Me.lblAVGCount.AutoSize = True
        Me.lblAVGCount.Location = New System.Drawing.Point(11, 18)
        Me.lblAVGCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAVGCount.Name = "lblAVGCount"
        Me.lblAVGCount.Size = New System.Drawing.Size(88, 17)
        Me.lblAVGCount.TabIndex = 207
        Me.lblAVGCount.Text = "Total Counts"
        '
        'txtDetAVGCountCAL
        '
        Me.txtDetAVGCountCAL.Location = New System.Drawing.Point(161, 17)
        Me.txtDetAVGCountCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCountCAL.Name = "txtDetAVGCountCAL"
        Me.txtDetAVGCountCAL.Size = New System.Drawing.Size(114, 22)
        Me.txtDetAVGCountCAL.TabIndex = 0
        Me.txtDetAVGCountCAL.Text = "0"
        '
        'lblCALTemp
        '
        Me.lblCALTemp.AutoSize = True
        Me.lblCALTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALTemp.Location = New System.Drawing.Point(11, 48)
        Me.lblCALTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCALTemp.Name = "lblCALTemp"
        Me.lblCALTemp.Size = New System.Drawing.Size(120, 17)
        Me.lblCALTemp.TabIndex = 168
        Me.lblCALTemp.Text = "CAL Temperature"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.panPoly)
        Me.TabPage19.Location = New System.Drawing.Point(4, 25)
        Me.TabPage19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(636, 205)
        Me.TabPage19.TabIndex = 18
        Me.TabPage19.Text = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'panPoly
        '
        Me.panPoly.Controls.Add(Me.GroupBox9)
        Me.panPoly.Controls.Add(Me.GroupBox8)
        Me.panPoly.Controls.Add(Me.GroupBox7)
        Me.panPoly.Controls.Add(Me.btnRefreshPOL)
        Me.panPoly.Location = New System.Drawing.Point(4, 5)
        Me.panPoly.Margin = New System.Windows.Forms.Padding(4)
        Me.panPoly.Name = "panPoly"
        Me.panPoly.Size = New System.Drawing.Size(632, 186)
        Me.panPoly.TabIndex = 2
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.txtDensitySlope)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 132)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(298, 51)
        Me.GroupBox9.TabIndex = 232
        Me.GroupBox9.TabStop = False
        '
        'Label36
        '
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(7, 15)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(160, 30)
        Me.Label36.TabIndex = 231
        Me.Label36.Text = "Slope Correction Factor"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDensitySlope
        '
        Me.txtDensitySlope.Location = New System.Drawing.Point(178, 19)
        Me.txtDensitySlope.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensitySlope.Name = "txtDensitySlope"
        Me.txtDensitySlope.Size = New System.Drawing.Size(96, 22)
        Me.txtDensitySlope.TabIndex = 230
        Me.txtDensitySlope.Text = "0"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblTab19CAL1Unit)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.txtCountP1)
        Me.GroupBox8.Controls.Add(Me.txtCALDensityP1)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.txtCALSTDRatioP1)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(311, 119)
        Me.GroupBox8.TabIndex = 229
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "CAL Point #1"
        '
        'lblTab19CAL1Unit
        '
        Me.lblTab19CAL1Unit.AutoSize = True
        Me.lblTab19CAL1Unit.Location = New System.Drawing.Point(175, 23)
        Me.lblTab19CAL1Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTab19CAL1Unit.Name = "lblTab19CAL1Unit"
        Me.lblTab19CAL1Unit.Size = New System.Drawing.Size(34, 17)
        Me.lblTab19CAL1Unit.TabIndex = 248
        Me.lblTab19CAL1Unit.Text = "g/cc"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(7, 23)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 17)
        Me.Label24.TabIndex = 162
        Me.Label24.Text = "CAL Value"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(7, 81)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(79, 17)
        Me.Label32.TabIndex = 218
        Me.Label32.Text = "Count Rate"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCountP1
        '
        Me.txtCountP1.Location = New System.Drawing.Point(89, 78)
        Me.txtCountP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountP1.Name = "txtCountP1"
        Me.txtCountP1.Size = New System.Drawing.Size(78, 22)
        Me.txtCountP1.TabIndex = 2
        Me.txtCountP1.Text = "0"
        '
        'txtCALDensityP1
        '
        Me.txtCALDensityP1.Location = New System.Drawing.Point(89, 20)
        Me.txtCALDensityP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensityP1.Name = "txtCALDensityP1"
        Me.txtCALDensityP1.Size = New System.Drawing.Size(78, 22)
        Me.txtCALDensityP1.TabIndex = 0
        Me.txtCALDensityP1.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(7, 52)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.TabIndex = 216
        Me.Label25.Text = "CAL/Ref"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCALSTDRatioP1
        '
        Me.txtCALSTDRatioP1.Location = New System.Drawing.Point(89, 49)
        Me.txtCALSTDRatioP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioP1.Name = "txtCALSTDRatioP1"
        Me.txtCALSTDRatioP1.Size = New System.Drawing.Size(78, 22)
        Me.txtCALSTDRatioP1.TabIndex = 1
        Me.txtCALSTDRatioP1.Text = "0"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblTab19CAL2Unit)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.txtCALSTDRatioP2)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.txtCALDensityP2)
        Me.GroupBox7.Controls.Add(Me.txtCountP2)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Location = New System.Drawing.Point(316, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(311, 119)
        Me.GroupBox7.TabIndex = 228
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "CAL Point #2"
        '
        'lblTab19CAL2Unit
        '
        Me.lblTab19CAL2Unit.AutoSize = True
        Me.lblTab19CAL2Unit.Location = New System.Drawing.Point(178, 23)
        Me.lblTab19CAL2Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTab19CAL2Unit.Name = "lblTab19CAL2Unit"
        Me.lblTab19CAL2Unit.Size = New System.Drawing.Size(34, 17)
        Me.lblTab19CAL2Unit.TabIndex = 249
        Me.lblTab19CAL2Unit.Text = "g/cc"
        '
        'Label43
        '
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(7, 16)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(78, 30)
        Me.Label43.TabIndex = 219
        Me.Label43.Text = "CAL Value"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCALSTDRatioP2
        '
        Me.txtCALSTDRatioP2.Location = New System.Drawing.Point(93, 50)
        Me.txtCALSTDRatioP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioP2.Name = "txtCALSTDRatioP2"
        Me.txtCALSTDRatioP2.Size = New System.Drawing.Size(77, 22)
        Me.txtCALSTDRatioP2.TabIndex = 5
        Me.txtCALSTDRatioP2.Text = "0"
        '
        'Label40
        '
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(7, 46)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 30)
        Me.Label40.TabIndex = 222
        Me.Label40.Text = "CAL/Ref"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCALDensityP2
        '
        Me.txtCALDensityP2.Location = New System.Drawing.Point(93, 20)
        Me.txtCALDensityP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensityP2.Name = "txtCALDensityP2"
        Me.txtCALDensityP2.Size = New System.Drawing.Size(77, 22)
        Me.txtCALDensityP2.TabIndex = 4
        Me.txtCALDensityP2.Text = "0"
        '
        'txtCountP2
        '
        Me.txtCountP2.Location = New System.Drawing.Point(93, 79)
        Me.txtCountP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountP2.Name = "txtCountP2"
        Me.txtCountP2.Size = New System.Drawing.Size(77, 22)
        Me.txtCountP2.TabIndex = 6
        Me.txtCountP2.Text = "0"
        '
        'Label39
        '
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(7, 75)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 30)
        Me.Label39.TabIndex = 225
        Me.Label39.Text = "Count Rate"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefreshPOL
        '
        Me.btnRefreshPOL.Location = New System.Drawing.Point(496, 147)
        Me.btnRefreshPOL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshPOL.Name = "btnRefreshPOL"
        Me.btnRefreshPOL.Size = New System.Drawing.Size(87, 26)
        Me.btnRefreshPOL.TabIndex = 7
        Me.btnRefreshPOL.Text = "&Refresh"
        Me.btnRefreshPOL.UseVisualStyleBackColor = True
        Me.btnRefreshPOL.Visible = False
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.panTalratraPro1)
        Me.TabPage20.Controls.Add(Me.PanBreakTable1)
        Me.TabPage20.Location = New System.Drawing.Point(4, 25)
        Me.TabPage20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    End Sub

End Class
