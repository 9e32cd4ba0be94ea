Partial Class frmCalibrate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalibrate))
        Me.btnSubmit3 = New System.Windows.Forms.Button()
        Me.btnFreezeCount3 = New System.Windows.Forms.Button()
        Me.btnStartCAL3 = New System.Windows.Forms.Button()
        Me.txtRawMaxValue1 = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSubmit2 = New System.Windows.Forms.Button()
        Me.btnFreezeCount2 = New System.Windows.Forms.Button()
        Me.btnStartCAL2 = New System.Windows.Forms.Button()
        Me.txtRawMidValue1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEUMidValue1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSubmit1 = New System.Windows.Forms.Button()
        Me.btnFreezeCount1 = New System.Windows.Forms.Button()
        Me.btnStartCAL1 = New System.Windows.Forms.Button()
        Me.txtRawMinValue1 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtEUMinValue1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnRefreshAI1 = New System.Windows.Forms.Button()
        Me.btnSubmitAI1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb2PontCAL = New System.Windows.Forms.RadioButton()
        Me.rb3PontCAL = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbCALAOA = New System.Windows.Forms.RadioButton()
        Me.rbCALAOB = New System.Windows.Forms.RadioButton()
        Me.rbCALAOC = New System.Windows.Forms.RadioButton()
        Me.rbCALAI1 = New System.Windows.Forms.RadioButton()
        Me.rbCALAIRTD = New System.Windows.Forms.RadioButton()
        Me.rbCALAI2 = New System.Windows.Forms.RadioButton()
        Me.rbCALAIDet = New System.Windows.Forms.RadioButton()
        Me.rbCALAI3 = New System.Windows.Forms.RadioButton()
        Me.rbCALAI4 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSubmit4 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnFreezeCount4 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnStartCAL4 = New System.Windows.Forms.Button()
        Me.txtAOMinValue1 = New System.Windows.Forms.TextBox()
        Me.txtAORawMinValue1 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSubmit5 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnFreezeCount5 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnStartCAL5 = New System.Windows.Forms.Button()
        Me.txtAOMidValue1 = New System.Windows.Forms.TextBox()
        Me.txtAORawMidValue1 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnSubmit6 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnFreezeCount6 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnStartCAL6 = New System.Windows.Forms.Button()
        Me.txtAOMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtAORawMaxValue1 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.btnAccept = New System.Windows.Forms.Button()
        Me.btnReject = New System.Windows.Forms.Button()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.rbDet4 = New System.Windows.Forms.RadioButton()
        Me.rbDet3 = New System.Windows.Forms.RadioButton()
        Me.rbDet2 = New System.Windows.Forms.RadioButton()
        Me.rbDet1 = New System.Windows.Forms.RadioButton()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnMain = New System.Windows.Forms.Button()
        Me.txtCALType = New System.Windows.Forms.RichTextBox()
        Me.btnAbortCAL = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSubmit3
        '
        Me.btnSubmit3.Enabled = False
        Me.btnSubmit3.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit3.Name = "btnSubmit3"
        Me.btnSubmit3.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit3.TabIndex = 4
        Me.btnSubmit3.Text = "&Submit"
        Me.btnSubmit3.UseVisualStyleBackColor = True
        '
        'btnFreezeCount3
        '
        Me.btnFreezeCount3.Enabled = False
        Me.btnFreezeCount3.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount3.Name = "btnFreezeCount3"
        Me.btnFreezeCount3.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount3.TabIndex = 3
        Me.btnFreezeCount3.Text = "&Freeze Count"
        Me.btnFreezeCount3.UseVisualStyleBackColor = True
        '
        'btnStartCAL3
        '
        Me.btnStartCAL3.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL3.Name = "btnStartCAL3"
        Me.btnStartCAL3.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL3.TabIndex = 2
        Me.btnStartCAL3.Text = "S&tart Calibrate"
        Me.btnStartCAL3.UseVisualStyleBackColor = True
        '
        'txtRawMaxValue1
        '
        Me.txtRawMaxValue1.Enabled = False
        Me.txtRawMaxValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtRawMaxValue1.Name = "txtRawMaxValue1"
        Me.txtRawMaxValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtRawMaxValue1.TabIndex = 1
        Me.txtRawMaxValue1.Text = "0"
        Me.txtRawMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label11
        '
        Me.label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label11.Location = New System.Drawing.Point(18, 45)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(188, 34)
        Me.label11.TabIndex = 67
        Me.label11.Text = "Enter new Max Value"
        '
        'txtEUMaxValue1
        '
        Me.txtEUMaxValue1.Enabled = False
        Me.txtEUMaxValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtEUMaxValue1.Name = "txtEUMaxValue1"
        Me.txtEUMaxValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtEUMaxValue1.TabIndex = 0
        Me.txtEUMaxValue1.Text = "0"
        Me.txtEUMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(18, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 34)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Raw Max Value"
        '
        'btnSubmit2
        '
        Me.btnSubmit2.Enabled = False
        Me.btnSubmit2.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit2.Name = "btnSubmit2"
        Me.btnSubmit2.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit2.TabIndex = 4
        Me.btnSubmit2.Text = "&Submit"
        Me.btnSubmit2.UseVisualStyleBackColor = True
        '
        'btnFreezeCount2
        '
        Me.btnFreezeCount2.Enabled = False
        Me.btnFreezeCount2.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount2.Name = "btnFreezeCount2"
        Me.btnFreezeCount2.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount2.TabIndex = 3
        Me.btnFreezeCount2.Text = "&Freeze Count"
        Me.btnFreezeCount2.UseVisualStyleBackColor = True
        '
        'btnStartCAL2
        '
        Me.btnStartCAL2.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL2.Name = "btnStartCAL2"
        Me.btnStartCAL2.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL2.TabIndex = 2
        Me.btnStartCAL2.Text = "S&tart Calibrate"
        Me.btnStartCAL2.UseVisualStyleBackColor = True
        '
        'txtRawMidValue1
        '
        Me.txtRawMidValue1.Enabled = False
        Me.txtRawMidValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtRawMidValue1.Name = "txtRawMidValue1"
        Me.txtRawMidValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtRawMidValue1.TabIndex = 1
        Me.txtRawMidValue1.Text = "0"
        Me.txtRawMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(18, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 34)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "Enter new Mid Value"
        '
        'txtEUMidValue1
        '
        Me.txtEUMidValue1.Enabled = False
        Me.txtEUMidValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtEUMidValue1.Name = "txtEUMidValue1"
        Me.txtEUMidValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtEUMidValue1.TabIndex = 0
        Me.txtEUMidValue1.Text = "0"
        Me.txtEUMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(18, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 34)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Raw Mid Value"
        '
        'btnSubmit1
        '
        Me.btnSubmit1.Enabled = False
        Me.btnSubmit1.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit1.Name = "btnSubmit1"
        Me.btnSubmit1.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit1.TabIndex = 4
        Me.btnSubmit1.Text = "&Submit"
        Me.btnSubmit1.UseVisualStyleBackColor = True
        '
        'btnFreezeCount1
        '
        Me.btnFreezeCount1.Enabled = False
        Me.btnFreezeCount1.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount1.Name = "btnFreezeCount1"
        Me.btnFreezeCount1.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount1.TabIndex = 3
        Me.btnFreezeCount1.Text = "&Freeze Count"
        Me.btnFreezeCount1.UseVisualStyleBackColor = True
        '
        'btnStartCAL1
        '
        Me.btnStartCAL1.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL1.Name = "btnStartCAL1"
        Me.btnStartCAL1.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL1.TabIndex = 2
        Me.btnStartCAL1.Text = "S&tart Calibrate"
        Me.btnStartCAL1.UseVisualStyleBackColor = True
        '
        'txtRawMinValue1
        '
        Me.txtRawMinValue1.Enabled = False
        Me.txtRawMinValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtRawMinValue1.Name = "txtRawMinValue1"
        Me.txtRawMinValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtRawMinValue1.TabIndex = 1
        Me.txtRawMinValue1.Text = "0"
        Me.txtRawMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(18, 45)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(188, 34)
        Me.Label49.TabIndex = 67
        Me.Label49.Text = "Enter new Min Value"
        '
        'txtEUMinValue1
        '
        Me.txtEUMinValue1.Enabled = False
        Me.txtEUMinValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtEUMinValue1.Name = "txtEUMinValue1"
        Me.txtEUMinValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtEUMinValue1.TabIndex = 0
        Me.txtEUMinValue1.Text = "0"
        Me.txtEUMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(18, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 34)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Raw Min Value"
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'btnRefreshAI1
        '
        Me.btnRefreshAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI1.Location = New System.Drawing.Point(602, 145)
        Me.btnRefreshAI1.Name = "btnRefreshAI1"
        Me.btnRefreshAI1.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAI1.TabIndex = 2
        Me.btnRefreshAI1.Text = "&Refresh"
        Me.btnRefreshAI1.Visible = False
        '
        'btnSubmitAI1
        '
        Me.btnSubmitAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI1.Location = New System.Drawing.Point(606, 294)
        Me.btnSubmitAI1.Name = "btnSubmitAI1"
        Me.btnSubmitAI1.Size = New System.Drawing.Size(82, 35)
        Me.btnSubmitAI1.TabIndex = 3
        Me.btnSubmitAI1.Text = "&Submit"
        Me.btnSubmitAI1.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(10, 505)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 35)
        Me.btnCancel.TabIndex = 230
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(4, 80)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 415)
        Me.TabControl1.TabIndex = 231
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(544, 382)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb2PontCAL)
        Me.GroupBox2.Controls.Add(Me.rb3PontCAL)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 65)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(207, 295)
        Me.GroupBox2.TabIndex = 229
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calibration Points"
        '
        'rb2PontCAL
        '
        Me.rb2PontCAL.AutoSize = True
        Me.rb2PontCAL.Checked = True
        Me.rb2PontCAL.Location = New System.Drawing.Point(30, 46)
        Me.rb2PontCAL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rb2PontCAL.Name = "rb2PontCAL"
        Me.rb2PontCAL.Size = New System.Drawing.Size(118, 24)
        Me.rb2PontCAL.TabIndex = 72
        Me.rb2PontCAL.TabStop = True
        Me.rb2PontCAL.Text = "2 Point CAL"
        Me.rb2PontCAL.UseVisualStyleBackColor = True
        '
        'rb3PontCAL
        '
        Me.rb3PontCAL.AutoSize = True
        Me.rb3PontCAL.Location = New System.Drawing.Point(30, 86)
        Me.rb3PontCAL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rb3PontCAL.Name = "rb3PontCAL"
        Me.rb3PontCAL.Size = New System.Drawing.Size(118, 24)
        Me.rb3PontCAL.TabIndex = 73
        Me.rb3PontCAL.Text = "3 Point CAL"
        Me.rb3PontCAL.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbCALAOA)
        Me.GroupBox1.Controls.Add(Me.rbCALAOB)
        Me.GroupBox1.Controls.Add(Me.rbCALAOC)
        Me.GroupBox1.Controls.Add(Me.rbCALAI1)
        Me.GroupBox1.Controls.Add(Me.rbCALAIRTD)
        Me.GroupBox1.Controls.Add(Me.rbCALAI2)
        Me.GroupBox1.Controls.Add(Me.rbCALAIDet)
        Me.GroupBox1.Controls.Add(Me.rbCALAI3)
        Me.GroupBox1.Controls.Add(Me.rbCALAI4)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(238, 351)
        Me.GroupBox1.TabIndex = 228
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calibrate on"
        '
        'rbCALAOA
        '
        Me.rbCALAOA.AutoSize = True
        Me.rbCALAOA.Location = New System.Drawing.Point(9, 239)
        Me.rbCALAOA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAOA.Name = "rbCALAOA"
        Me.rbCALAOA.Size = New System.Drawing.Size(155, 24)
        Me.rbCALAOA.TabIndex = 129
        Me.rbCALAOA.Text = "Current Output A"
        Me.rbCALAOA.UseVisualStyleBackColor = True
        '
        'rbCALAOB
        '
        Me.rbCALAOB.AutoSize = True
        Me.rbCALAOB.Location = New System.Drawing.Point(9, 274)
        Me.rbCALAOB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAOB.Name = "rbCALAOB"
        Me.rbCALAOB.Size = New System.Drawing.Size(155, 24)
        Me.rbCALAOB.TabIndex = 130
        Me.rbCALAOB.Text = "Current Output B"
        Me.rbCALAOB.UseVisualStyleBackColor = True
        '
        'rbCALAOC
        '
        Me.rbCALAOC.AutoSize = True
        Me.rbCALAOC.Location = New System.Drawing.Point(9, 309)
        Me.rbCALAOC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAOC.Name = "rbCALAOC"
        Me.rbCALAOC.Size = New System.Drawing.Size(155, 24)
        Me.rbCALAOC.TabIndex = 131
        Me.rbCALAOC.Text = "Current Output C"
        Me.rbCALAOC.UseVisualStyleBackColor = True
        '
        'rbCALAI1
        '
        Me.rbCALAI1.AutoSize = True
        Me.rbCALAI1.Checked = True
        Me.rbCALAI1.Location = New System.Drawing.Point(9, 29)
        Me.rbCALAI1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAI1.Name = "rbCALAI1"
        Me.rbCALAI1.Size = New System.Drawing.Size(150, 24)
        Me.rbCALAI1.TabIndex = 1
        Me.rbCALAI1.TabStop = True
        Me.rbCALAI1.Text = "Current Input #1"
        Me.rbCALAI1.UseVisualStyleBackColor = True
        '
        'rbCALAIRTD
        '
        Me.rbCALAIRTD.AutoSize = True
        Me.rbCALAIRTD.Location = New System.Drawing.Point(9, 204)
        Me.rbCALAIRTD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAIRTD.Name = "rbCALAIRTD"
        Me.rbCALAIRTD.Size = New System.Drawing.Size(108, 24)
        Me.rbCALAIRTD.TabIndex = 75
        Me.rbCALAIRTD.Text = "RTD Input"
        Me.rbCALAIRTD.UseVisualStyleBackColor = True
        '
        'rbCALAI2
        '
        Me.rbCALAI2.AutoSize = True
        Me.rbCALAI2.Location = New System.Drawing.Point(9, 64)
        Me.rbCALAI2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAI2.Name = "rbCALAI2"
        Me.rbCALAI2.Size = New System.Drawing.Size(150, 24)
        Me.rbCALAI2.TabIndex = 71
        Me.rbCALAI2.Text = "Current Input #2"
        Me.rbCALAI2.UseVisualStyleBackColor = True
        '
        'rbCALAIDet
        '
        Me.rbCALAIDet.AutoSize = True
        Me.rbCALAIDet.Location = New System.Drawing.Point(9, 169)
        Me.rbCALAIDet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAIDet.Name = "rbCALAIDet"
        Me.rbCALAIDet.Size = New System.Drawing.Size(194, 24)
        Me.rbCALAIDet.TabIndex = 74
        Me.rbCALAIDet.Text = "Detector Current Input"
        Me.rbCALAIDet.UseVisualStyleBackColor = True
        '
        'rbCALAI3
        '
        Me.rbCALAI3.AutoSize = True
        Me.rbCALAI3.Location = New System.Drawing.Point(9, 99)
        Me.rbCALAI3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAI3.Name = "rbCALAI3"
        Me.rbCALAI3.Size = New System.Drawing.Size(125, 24)
        Me.rbCALAI3.TabIndex = 72
        Me.rbCALAI3.Text = "Vdc Input #1"
        Me.rbCALAI3.UseVisualStyleBackColor = True
        '
        'rbCALAI4
        '
        Me.rbCALAI4.AutoSize = True
        Me.rbCALAI4.Location = New System.Drawing.Point(9, 134)
        Me.rbCALAI4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCALAI4.Name = "rbCALAI4"
        Me.rbCALAI4.Size = New System.Drawing.Size(125, 24)
        Me.rbCALAI4.TabIndex = 73
        Me.rbCALAI4.Text = "Vdc Input #2"
        Me.rbCALAI4.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.btnSubmit1)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.btnFreezeCount1)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.btnStartCAL1)
        Me.TabPage2.Controls.Add(Me.txtEUMinValue1)
        Me.TabPage2.Controls.Add(Me.txtRawMinValue1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(544, 382)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(18, 262)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(352, 80)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Click Start Calibrate to start Calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Freeze Count after Raw Min Value" & _
    " is stable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter New Min Value then Click Submit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Next to Calibrate Next Point"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.btnSubmit2)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.btnFreezeCount2)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.btnStartCAL2)
        Me.TabPage3.Controls.Add(Me.txtEUMidValue1)
        Me.TabPage3.Controls.Add(Me.txtRawMidValue1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(544, 382)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(18, 262)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 80)
        Me.Label1.TabIndex = 235
        Me.Label1.Text = "Click Start Calibrate to start Calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Freeze Count after Raw Mid Value i" & _
    "s stable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter New Mid Value then Click Submit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Next to Calibrate Next Point"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.btnSubmit3)
        Me.TabPage4.Controls.Add(Me.label11)
        Me.TabPage4.Controls.Add(Me.btnFreezeCount3)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.btnStartCAL3)
        Me.TabPage4.Controls.Add(Me.txtEUMaxValue1)
        Me.TabPage4.Controls.Add(Me.txtRawMaxValue1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(544, 382)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 262)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(356, 80)
        Me.Label7.TabIndex = 236
        Me.Label7.Text = "Click Start Calibrate to start Calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Freeze Count after Raw Max Value i" & _
    "s stable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter New Max Value then Click Submit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Next to Complete this Calibrat" & _
    "ion"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.btnSubmit4)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.btnFreezeCount4)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.btnStartCAL4)
        Me.TabPage5.Controls.Add(Me.txtAOMinValue1)
        Me.TabPage5.Controls.Add(Me.txtAORawMinValue1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(544, 382)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(18, 262)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(447, 80)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'btnSubmit4
        '
        Me.btnSubmit4.Enabled = False
        Me.btnSubmit4.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit4.Name = "btnSubmit4"
        Me.btnSubmit4.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit4.TabIndex = 249
        Me.btnSubmit4.Text = "&Submit"
        Me.btnSubmit4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(18, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 34)
        Me.Label9.TabIndex = 250
        Me.Label9.Text = "Require Min mA"
        '
        'btnFreezeCount4
        '
        Me.btnFreezeCount4.Enabled = False
        Me.btnFreezeCount4.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount4.Name = "btnFreezeCount4"
        Me.btnFreezeCount4.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount4.TabIndex = 248
        Me.btnFreezeCount4.Text = "&Freeze Count"
        Me.btnFreezeCount4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(18, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(188, 34)
        Me.Label10.TabIndex = 251
        Me.Label10.Text = "Actual Raw Min mA"
        '
        'btnStartCAL4
        '
        Me.btnStartCAL4.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL4.Name = "btnStartCAL4"
        Me.btnStartCAL4.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL4.TabIndex = 247
        Me.btnStartCAL4.Text = "S&tart Calibrate"
        Me.btnStartCAL4.UseVisualStyleBackColor = True
        '
        'txtAOMinValue1
        '
        Me.txtAOMinValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtAOMinValue1.Name = "txtAOMinValue1"
        Me.txtAOMinValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAOMinValue1.TabIndex = 245
        Me.txtAOMinValue1.Text = "4"
        Me.txtAOMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAORawMinValue1
        '
        Me.txtAORawMinValue1.Enabled = False
        Me.txtAORawMinValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtAORawMinValue1.Name = "txtAORawMinValue1"
        Me.txtAORawMinValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAORawMinValue1.TabIndex = 246
        Me.txtAORawMinValue1.Text = "0"
        Me.txtAORawMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.btnSubmit5)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.btnFreezeCount5)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.btnStartCAL5)
        Me.TabPage6.Controls.Add(Me.txtAOMidValue1)
        Me.TabPage6.Controls.Add(Me.txtAORawMidValue1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(544, 382)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(18, 262)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(447, 80)
        Me.Label12.TabIndex = 252
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'btnSubmit5
        '
        Me.btnSubmit5.Enabled = False
        Me.btnSubmit5.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit5.Name = "btnSubmit5"
        Me.btnSubmit5.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit5.TabIndex = 249
        Me.btnSubmit5.Text = "&Submit"
        Me.btnSubmit5.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(18, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(188, 34)
        Me.Label13.TabIndex = 250
        Me.Label13.Text = "Require Mid mA"
        '
        'btnFreezeCount5
        '
        Me.btnFreezeCount5.Enabled = False
        Me.btnFreezeCount5.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount5.Name = "btnFreezeCount5"
        Me.btnFreezeCount5.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount5.TabIndex = 248
        Me.btnFreezeCount5.Text = "&Freeze Count"
        Me.btnFreezeCount5.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(18, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 34)
        Me.Label14.TabIndex = 251
        Me.Label14.Text = "Actual Raw Mid mA"
        '
        'btnStartCAL5
        '
        Me.btnStartCAL5.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL5.Name = "btnStartCAL5"
        Me.btnStartCAL5.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL5.TabIndex = 247
        Me.btnStartCAL5.Text = "S&tart Calibrate"
        Me.btnStartCAL5.UseVisualStyleBackColor = True
        '
        'txtAOMidValue1
        '
        Me.txtAOMidValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtAOMidValue1.Name = "txtAOMidValue1"
        Me.txtAOMidValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAOMidValue1.TabIndex = 245
        Me.txtAOMidValue1.Text = "12"
        Me.txtAOMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAORawMidValue1
        '
        Me.txtAORawMidValue1.Enabled = False
        Me.txtAORawMidValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtAORawMidValue1.Name = "txtAORawMidValue1"
        Me.txtAORawMidValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAORawMidValue1.TabIndex = 246
        Me.txtAORawMidValue1.Text = "0"
        Me.txtAORawMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label15)
        Me.TabPage7.Controls.Add(Me.btnSubmit6)
        Me.TabPage7.Controls.Add(Me.Label16)
        Me.TabPage7.Controls.Add(Me.btnFreezeCount6)
        Me.TabPage7.Controls.Add(Me.Label17)
        Me.TabPage7.Controls.Add(Me.btnStartCAL6)
        Me.TabPage7.Controls.Add(Me.txtAOMaxValue1)
        Me.TabPage7.Controls.Add(Me.txtAORawMaxValue1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(544, 382)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(18, 262)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(455, 80)
        Me.Label15.TabIndex = 252
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'btnSubmit6
        '
        Me.btnSubmit6.Enabled = False
        Me.btnSubmit6.Location = New System.Drawing.Point(378, 205)
        Me.btnSubmit6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSubmit6.Name = "btnSubmit6"
        Me.btnSubmit6.Size = New System.Drawing.Size(142, 34)
        Me.btnSubmit6.TabIndex = 249
        Me.btnSubmit6.Text = "&Submit"
        Me.btnSubmit6.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(18, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(188, 34)
        Me.Label16.TabIndex = 250
        Me.Label16.Text = "Require Max mA"
        '
        'btnFreezeCount6
        '
        Me.btnFreezeCount6.Enabled = False
        Me.btnFreezeCount6.Location = New System.Drawing.Point(201, 205)
        Me.btnFreezeCount6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFreezeCount6.Name = "btnFreezeCount6"
        Me.btnFreezeCount6.Size = New System.Drawing.Size(142, 34)
        Me.btnFreezeCount6.TabIndex = 248
        Me.btnFreezeCount6.Text = "&Freeze Count"
        Me.btnFreezeCount6.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(18, 118)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 34)
        Me.Label17.TabIndex = 251
        Me.Label17.Text = "Actual Raw Max mA"
        '
        'btnStartCAL6
        '
        Me.btnStartCAL6.Location = New System.Drawing.Point(24, 205)
        Me.btnStartCAL6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCAL6.Name = "btnStartCAL6"
        Me.btnStartCAL6.Size = New System.Drawing.Size(142, 34)
        Me.btnStartCAL6.TabIndex = 247
        Me.btnStartCAL6.Text = "S&tart Calibrate"
        Me.btnStartCAL6.UseVisualStyleBackColor = True
        '
        'txtAOMaxValue1
        '
        Me.txtAOMaxValue1.Location = New System.Drawing.Point(223, 45)
        Me.txtAOMaxValue1.Name = "txtAOMaxValue1"
        Me.txtAOMaxValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAOMaxValue1.TabIndex = 245
        Me.txtAOMaxValue1.Text = "20"
        Me.txtAOMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAORawMaxValue1
        '
        Me.txtAORawMaxValue1.Enabled = False
        Me.txtAORawMaxValue1.Location = New System.Drawing.Point(223, 118)
        Me.txtAORawMaxValue1.Name = "txtAORawMaxValue1"
        Me.txtAORawMaxValue1.Size = New System.Drawing.Size(116, 26)
        Me.txtAORawMaxValue1.TabIndex = 246
        Me.txtAORawMaxValue1.Text = "0"
        Me.txtAORawMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.btnAccept)
        Me.TabPage8.Controls.Add(Me.btnReject)
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(544, 382)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(20, 163)
        Me.btnAccept.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(198, 40)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "Acc&ept This CAL"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'btnReject
        '
        Me.btnReject.Location = New System.Drawing.Point(284, 163)
        Me.btnReject.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(198, 43)
        Me.btnReject.TabIndex = 0
        Me.btnReject.Text = "&Reject This CAL"
        Me.btnReject.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.rbDet4)
        Me.TabPage9.Controls.Add(Me.rbDet3)
        Me.TabPage9.Controls.Add(Me.rbDet2)
        Me.TabPage9.Controls.Add(Me.rbDet1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(544, 382)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'rbDet4
        '
        Me.rbDet4.AutoSize = True
        Me.rbDet4.Location = New System.Drawing.Point(171, 241)
        Me.rbDet4.Name = "rbDet4"
        Me.rbDet4.Size = New System.Drawing.Size(118, 24)
        Me.rbDet4.TabIndex = 109
        Me.rbDet4.Text = "Detector #4"
        Me.rbDet4.UseVisualStyleBackColor = True
        '
        'rbDet3
        '
        Me.rbDet3.AutoSize = True
        Me.rbDet3.Location = New System.Drawing.Point(171, 190)
        Me.rbDet3.Name = "rbDet3"
        Me.rbDet3.Size = New System.Drawing.Size(118, 24)
        Me.rbDet3.TabIndex = 108
        Me.rbDet3.Text = "Detector #3"
        Me.rbDet3.UseVisualStyleBackColor = True
        '
        'rbDet2
        '
        Me.rbDet2.AutoSize = True
        Me.rbDet2.Location = New System.Drawing.Point(171, 139)
        Me.rbDet2.Name = "rbDet2"
        Me.rbDet2.Size = New System.Drawing.Size(118, 24)
        Me.rbDet2.TabIndex = 107
        Me.rbDet2.Text = "Detector #2"
        Me.rbDet2.UseVisualStyleBackColor = True
        '
        'rbDet1
        '
        Me.rbDet1.AutoSize = True
        Me.rbDet1.Checked = True
        Me.rbDet1.Location = New System.Drawing.Point(171, 88)
        Me.rbDet1.Name = "rbDet1"
        Me.rbDet1.Size = New System.Drawing.Size(118, 24)
        Me.rbDet1.TabIndex = 106
        Me.rbDet1.TabStop = True
        Me.rbDet1.Text = "Detector #1"
        Me.rbDet1.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(453, 502)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(98, 37)
        Me.btnNext.TabIndex = 230
        Me.btnNext.Text = "&Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(352, 503)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(93, 37)
        Me.btnBack.TabIndex = 232
        Me.btnBack.Text = "&Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnMain
        '
        Me.btnMain.Location = New System.Drawing.Point(99, 505)
        Me.btnMain.Name = "btnMain"
        Me.btnMain.Size = New System.Drawing.Size(90, 35)
        Me.btnMain.TabIndex = 233
        Me.btnMain.Text = "&Home "
        Me.btnMain.UseVisualStyleBackColor = True
        Me.btnMain.Visible = False
        '
        'txtCALType
        '
        Me.txtCALType.BackColor = System.Drawing.SystemColors.Control
        Me.txtCALType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCALType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCALType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCALType.Location = New System.Drawing.Point(6, 17)
        Me.txtCALType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCALType.Name = "txtCALType"
        Me.txtCALType.Size = New System.Drawing.Size(546, 52)
        Me.txtCALType.TabIndex = 234
        Me.txtCALType.Text = ""
        '
        'btnAbortCAL
        '
        Me.btnAbortCAL.Enabled = False
        Me.btnAbortCAL.Location = New System.Drawing.Point(201, 502)
        Me.btnAbortCAL.Name = "btnAbortCAL"
        Me.btnAbortCAL.Size = New System.Drawing.Size(146, 38)
        Me.btnAbortCAL.TabIndex = 235
        Me.btnAbortCAL.Text = "&Abort CAL"
        Me.btnAbortCAL.UseVisualStyleBackColor = True
        '
        'frmCalibrate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 545)
        Me.Controls.Add(Me.txtCALType)
        Me.Controls.Add(Me.btnAbortCAL)
        Me.Controls.Add(Me.btnMain)
        Me.Controls.Add(Me.btnRefreshAI1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSubmitAI1)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalibrate"
        Me.Text = "Calibration"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
