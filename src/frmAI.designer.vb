Partial Class frmAI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtMinValueR = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txtMaxValueR = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.txtInputOtherEU1 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtInputOtherSource1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtInputOtherEU2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInputOtherSource2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtInputOtherEU3 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtInputOtherSource3 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtInputOtherEU4 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtInputOtherSource4 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtInputOtherEUD = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txtInputOtherSourceD = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtInputOtherEUR = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtInputOtherSourceR = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cboInCalibration1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboInCalibration2 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cboInCalibration3 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cboInCalibration4 = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.cboInCalibrationD = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.chkAuto6 = New System.Windows.Forms.CheckBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.cbxRTDWireType = New System.Windows.Forms.ComboBox()
        Me.btnCancelR = New System.Windows.Forms.Button()
        Me.btnRefreshAIR = New System.Windows.Forms.Button()
        Me.btnSubmitAIR = New System.Windows.Forms.Button()
        Me.txtStatusR = New System.Windows.Forms.TextBox()
        Me.txtRawValueR = New System.Windows.Forms.TextBox()
        Me.txtManualValueR = New System.Windows.Forms.TextBox()
        Me.txtMaxVoltR = New System.Windows.Forms.TextBox()
        Me.txtMinVoltR = New System.Windows.Forms.TextBox()
        Me.txtLiveValueR = New System.Windows.Forms.TextBox()
        Me.cboEUR = New System.Windows.Forms.ComboBox()
        Me.cboInputTypeR = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cbxCALPointR = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValueR = New System.Windows.Forms.TextBox()
        Me.txtRawMidValueR = New System.Windows.Forms.TextBox()
        Me.txtRawMinValueR = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.txtEUMaxValueR = New System.Windows.Forms.TextBox()
        Me.txtEUMidValueR = New System.Windows.Forms.TextBox()
        Me.txtEUMinValueR = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.cboInCalibrationR = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.cbxManualR = New System.Windows.Forms.ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtCurrentValueD = New System.Windows.Forms.TextBox()
        Me.txtStatusD = New System.Windows.Forms.TextBox()
        Me.txtRawValueD = New System.Windows.Forms.TextBox()
        Me.txtMinValueD = New System.Windows.Forms.TextBox()
        Me.txtManualValueD = New System.Windows.Forms.TextBox()
        Me.txtMaxValueD = New System.Windows.Forms.TextBox()
        Me.txtMaxVoltD = New System.Windows.Forms.TextBox()
        Me.txtMinVoltD = New System.Windows.Forms.TextBox()
        Me.txtLiveValueD = New System.Windows.Forms.TextBox()
        Me.lblPresentValueD = New System.Windows.Forms.Label()
        Me.cbxFlowTimeUnitD = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.chkAuto5 = New System.Windows.Forms.CheckBox()
        Me.btnCancelD = New System.Windows.Forms.Button()
        Me.btnRefreshAID = New System.Windows.Forms.Button()
        Me.btnSubmitAID = New System.Windows.Forms.Button()
        Me.cboEUD = New System.Windows.Forms.ComboBox()
        Me.cboInputTypeD = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.cbxCALPointD = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValueD = New System.Windows.Forms.TextBox()
        Me.txtRawMidValueD = New System.Windows.Forms.TextBox()
        Me.txtRawMinValueD = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtEUMaxValueD = New System.Windows.Forms.TextBox()
        Me.txtEUMidValueD = New System.Windows.Forms.TextBox()
        Me.txtEUMinValueD = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cbxManualD = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblPresentValue4 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.txtCurrentValue4 = New System.Windows.Forms.TextBox()
        Me.txtStatus4 = New System.Windows.Forms.TextBox()
        Me.txtRawValue4 = New System.Windows.Forms.TextBox()
        Me.txtMinValue4 = New System.Windows.Forms.TextBox()
        Me.txtManualValue4 = New System.Windows.Forms.TextBox()
        Me.txtMaxValue4 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt4 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt4 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue4 = New System.Windows.Forms.TextBox()
        Me.cbxFlowTimeUnit4 = New System.Windows.Forms.ComboBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkAuto4 = New System.Windows.Forms.CheckBox()
        Me.cboEU4 = New System.Windows.Forms.ComboBox()
        Me.cboInputType4 = New System.Windows.Forms.ComboBox()
        Me.cbxManual4 = New System.Windows.Forms.ComboBox()
        Me.btnCancel4 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cbxCALPoint4 = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValue4 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue4 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue4 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue4 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue4 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue4 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.btnRefreshAI4 = New System.Windows.Forms.Button()
        Me.btnSubmitAI4 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtCurrentValue3 = New System.Windows.Forms.TextBox()
        Me.txtStatus3 = New System.Windows.Forms.TextBox()
        Me.txtRawValue3 = New System.Windows.Forms.TextBox()
        Me.txtMinValue3 = New System.Windows.Forms.TextBox()
        Me.txtManualValue3 = New System.Windows.Forms.TextBox()
        Me.txtMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt3 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt3 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue3 = New System.Windows.Forms.TextBox()
        Me.lblPresentValue3 = New System.Windows.Forms.Label()
        Me.cbxFlowTimeUnit3 = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkAuto3 = New System.Windows.Forms.CheckBox()
        Me.cboEU3 = New System.Windows.Forms.ComboBox()
        Me.cboInputType3 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbxManual3 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.btnCancel3 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cbxCALPoint3 = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue3 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue3 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue3 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btnRefreshAI3 = New System.Windows.Forms.Button()
        Me.btnSubmitAI3 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtCurrentValue2 = New System.Windows.Forms.TextBox()
        Me.txtStatus2 = New System.Windows.Forms.TextBox()
        Me.txtRawValue2 = New System.Windows.Forms.TextBox()
        Me.txtMinValue2 = New System.Windows.Forms.TextBox()
        Me.txtManualValue2 = New System.Windows.Forms.TextBox()
        Me.txtMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt2 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt2 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue2 = New System.Windows.Forms.TextBox()
        Me.lblPresentValue2 = New System.Windows.Forms.Label()
        Me.cbxFlowTimeUnit2 = New System.Windows.Forms.ComboBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.chkAuto2 = New System.Windows.Forms.CheckBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cboEU2 = New System.Windows.Forms.ComboBox()
        Me.cboInputType2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbxManual2 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.btnCancel2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cbxCALPoint2 = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue2 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue2 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnRefreshAI2 = New System.Windows.Forms.Button()
        Me.btnSubmitAI2 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtCurrentValue1 = New System.Windows.Forms.TextBox()
        Me.txtStatus1 = New System.Windows.Forms.TextBox()
        Me.txtRawValue1 = New System.Windows.Forms.TextBox()
        Me.txtMinValue1 = New System.Windows.Forms.TextBox()
        Me.txtManualValue1 = New System.Windows.Forms.TextBox()
        Me.txtMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt1 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt1 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue1 = New System.Windows.Forms.TextBox()
        Me.lblPresentValue1 = New System.Windows.Forms.Label()
        Me.cbxFlowTimeUnit1 = New System.Windows.Forms.ComboBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.chkAuto1 = New System.Windows.Forms.CheckBox()
        Me.cboEU1 = New System.Windows.Forms.ComboBox()
        Me.cboInputType1 = New System.Windows.Forms.ComboBox()
        Me.btnCancel1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.cbxCALPoint1 = New System.Windows.Forms.ComboBox()
        Me.txtRawMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue1 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue1 = New System.Windows.Forms.TextBox()
        Me.txtEUMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue1 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue1 = New System.Windows.Forms.TextBox()
        Me.btnRefreshAI1 = New System.Windows.Forms.Button()
        Me.btnSubmitAI1 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cbxManual1 = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMinValueR
        '
        Me.txtMinValueR.Location = New System.Drawing.Point(1064, 97)
        Me.txtMinValueR.Name = "txtMinValueR"
        Me.txtMinValueR.Size = New System.Drawing.Size(132, 26)
        Me.txtMinValueR.TabIndex = 3
        Me.txtMinValueR.Text = "0"
        Me.txtMinValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMinValueR.Visible = False
        '
        'Label120
        '
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(887, 132)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(174, 35)
        Me.Label120.TabIndex = 254
        Me.Label120.Text = "Max Value@Max mA"
        Me.Label120.Visible = False
        '
        'txtMaxValueR
        '
        Me.txtMaxValueR.Location = New System.Drawing.Point(1064, 132)
        Me.txtMaxValueR.Name = "txtMaxValueR"
        Me.txtMaxValueR.Size = New System.Drawing.Size(132, 26)
        Me.txtMaxValueR.TabIndex = 5
        Me.txtMaxValueR.Text = "0"
        Me.txtMaxValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMaxValueR.Visible = False
        '
        'Label123
        '
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(887, 93)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(174, 35)
        Me.Label123.TabIndex = 251
        Me.Label123.Text = "Min Value@Min mA"
        Me.Label123.Visible = False
        '
        'txtInputOtherEU1
        '
        Me.txtInputOtherEU1.Location = New System.Drawing.Point(852, 19)
        Me.txtInputOtherEU1.Name = "txtInputOtherEU1"
        Me.txtInputOtherEU1.Size = New System.Drawing.Size(186, 26)
        Me.txtInputOtherEU1.TabIndex = 1
        Me.txtInputOtherEU1.Text = "0"
        Me.txtInputOtherEU1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEU1.Visible = False
        '
        'Label51
        '
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(714, 17)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(153, 34)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "Input  Other(EU)"
        Me.Label51.Visible = False
        '
        'txtInputOtherSource1
        '
        Me.txtInputOtherSource1.Location = New System.Drawing.Point(1040, 49)
        Me.txtInputOtherSource1.Name = "txtInputOtherSource1"
        Me.txtInputOtherSource1.Size = New System.Drawing.Size(140, 26)
        Me.txtInputOtherSource1.TabIndex = 2
        Me.txtInputOtherSource1.Text = "0"
        Me.txtInputOtherSource1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSource1.Visible = False
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(1054, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 34)
        Me.Label2.TabIndex = 193
        Me.Label2.Text = "Input Other(Source)"
        Me.Label2.Visible = False
        '
        'txtInputOtherEU2
        '
        Me.txtInputOtherEU2.Location = New System.Drawing.Point(866, 77)
        Me.txtInputOtherEU2.Name = "txtInputOtherEU2"
        Me.txtInputOtherEU2.Size = New System.Drawing.Size(181, 26)
        Me.txtInputOtherEU2.TabIndex = 1
        Me.txtInputOtherEU2.Text = "0"
        Me.txtInputOtherEU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEU2.Visible = False
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(705, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 34)
        Me.Label13.TabIndex = 228
        Me.Label13.Text = "Input  Other(EU)"
        Me.Label13.Visible = False
        '
        'txtInputOtherSource2
        '
        Me.txtInputOtherSource2.Location = New System.Drawing.Point(888, 46)
        Me.txtInputOtherSource2.Name = "txtInputOtherSource2"
        Me.txtInputOtherSource2.Size = New System.Drawing.Size(132, 26)
        Me.txtInputOtherSource2.TabIndex = 2
        Me.txtInputOtherSource2.Text = "0"
        Me.txtInputOtherSource2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSource2.Visible = False
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(705, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(174, 34)
        Me.Label15.TabIndex = 223
        Me.Label15.Text = "Input Other(Source)"
        Me.Label15.Visible = False
        '
        'txtInputOtherEU3
        '
        Me.txtInputOtherEU3.Location = New System.Drawing.Point(875, 163)
        Me.txtInputOtherEU3.Name = "txtInputOtherEU3"
        Me.txtInputOtherEU3.Size = New System.Drawing.Size(186, 26)
        Me.txtInputOtherEU3.TabIndex = 2
        Me.txtInputOtherEU3.Text = "0"
        Me.txtInputOtherEU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEU3.Visible = False
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(719, 165)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(153, 34)
        Me.Label27.TabIndex = 228
        Me.Label27.Text = "Input  Other(EU)"
        Me.Label27.Visible = False
        '
        'txtInputOtherSource3
        '
        Me.txtInputOtherSource3.Location = New System.Drawing.Point(895, 141)
        Me.txtInputOtherSource3.Name = "txtInputOtherSource3"
        Me.txtInputOtherSource3.Size = New System.Drawing.Size(128, 26)
        Me.txtInputOtherSource3.TabIndex = 1
        Me.txtInputOtherSource3.Text = "0"
        Me.txtInputOtherSource3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSource3.Visible = False
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(714, 143)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(174, 34)
        Me.Label29.TabIndex = 223
        Me.Label29.Text = "Input Other(Source)"
        Me.Label29.Visible = False
        '
        'txtInputOtherEU4
        '
        Me.txtInputOtherEU4.Location = New System.Drawing.Point(886, 259)
        Me.txtInputOtherEU4.Name = "txtInputOtherEU4"
        Me.txtInputOtherEU4.Size = New System.Drawing.Size(180, 26)
        Me.txtInputOtherEU4.TabIndex = 1
        Me.txtInputOtherEU4.Text = "0"
        Me.txtInputOtherEU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEU4.Visible = False
        '
        'Label47
        '
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(726, 263)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(153, 34)
        Me.Label47.TabIndex = 228
        Me.Label47.Text = "Input  Other(EU)"
        Me.Label47.Visible = False
        '
        'txtInputOtherSource4
        '
        Me.txtInputOtherSource4.Location = New System.Drawing.Point(912, 229)
        Me.txtInputOtherSource4.Name = "txtInputOtherSource4"
        Me.txtInputOtherSource4.Size = New System.Drawing.Size(132, 26)
        Me.txtInputOtherSource4.TabIndex = 2
        Me.txtInputOtherSource4.Text = "0"
        Me.txtInputOtherSource4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSource4.Visible = False
        '
        'Label57
        '
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(730, 229)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(174, 34)
        Me.Label57.TabIndex = 223
        Me.Label57.Text = "Input Other(Source)"
        Me.Label57.Visible = False
        '
        'txtInputOtherEUD
        '
        Me.txtInputOtherEUD.Location = New System.Drawing.Point(901, 277)
        Me.txtInputOtherEUD.Name = "txtInputOtherEUD"
        Me.txtInputOtherEUD.Size = New System.Drawing.Size(180, 26)
        Me.txtInputOtherEUD.TabIndex = 2
        Me.txtInputOtherEUD.Text = "0"
        Me.txtInputOtherEUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEUD.Visible = False
        '
        'Label85
        '
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(740, 277)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(153, 34)
        Me.Label85.TabIndex = 258
        Me.Label85.Text = "Input  Other(EU)"
        Me.Label85.Visible = False
        '
        'txtInputOtherSourceD
        '
        Me.txtInputOtherSourceD.Location = New System.Drawing.Point(902, 332)
        Me.txtInputOtherSourceD.Name = "txtInputOtherSourceD"
        Me.txtInputOtherSourceD.Size = New System.Drawing.Size(132, 26)
        Me.txtInputOtherSourceD.TabIndex = 1
        Me.txtInputOtherSourceD.Text = "0"
        Me.txtInputOtherSourceD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSourceD.Visible = False
        '
        'Label87
        '
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(719, 334)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(174, 34)
        Me.Label87.TabIndex = 256
        Me.Label87.Text = "Input Other(Source)"
        Me.Label87.Visible = False
        '
        'txtInputOtherEUR
        '
        Me.txtInputOtherEUR.Location = New System.Drawing.Point(884, 410)
        Me.txtInputOtherEUR.Name = "txtInputOtherEUR"
        Me.txtInputOtherEUR.Size = New System.Drawing.Size(184, 26)
        Me.txtInputOtherEUR.TabIndex = 2
        Me.txtInputOtherEUR.Text = "0"
        Me.txtInputOtherEUR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherEUR.Visible = False
        '
        'Label106
        '
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(726, 410)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(153, 34)
        Me.Label106.TabIndex = 261
        Me.Label106.Text = "Input  Other(EU)"
        Me.Label106.Visible = False
        '
        'txtInputOtherSourceR
        '
        Me.txtInputOtherSourceR.Location = New System.Drawing.Point(899, 356)
        Me.txtInputOtherSourceR.Name = "txtInputOtherSourceR"
        Me.txtInputOtherSourceR.Size = New System.Drawing.Size(130, 26)
        Me.txtInputOtherSourceR.TabIndex = 1
        Me.txtInputOtherSourceR.Text = "0"
        Me.txtInputOtherSourceR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInputOtherSourceR.Visible = False
        '
        'Label108
        '
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(722, 355)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(174, 34)
        Me.Label108.TabIndex = 259
        Me.Label108.Text = "Input Other(Source)"
        Me.Label108.Visible = False
        '
        'Label50
        '
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(694, 452)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(135, 35)
        Me.Label50.TabIndex = 190
        Me.Label50.Text = "In Calibration"
        Me.Label50.Visible = False
        '
        'cboInCalibration1
        '
        Me.cboInCalibration1.Enabled = False
        Me.cboInCalibration1.ItemHeight = 20
        Me.cboInCalibration1.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration1.Location = New System.Drawing.Point(879, 451)
        Me.cboInCalibration1.Name = "cboInCalibration1"
        Me.cboInCalibration1.Size = New System.Drawing.Size(138, 28)
        Me.cboInCalibration1.TabIndex = 11
        Me.cboInCalibration1.Text = "Normal"
        Me.cboInCalibration1.Visible = False
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(688, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 35)
        Me.Label16.TabIndex = 221
        Me.Label16.Text = "In Calibration"
        Me.Label16.Visible = False
        '
        'cboInCalibration2
        '
        Me.cboInCalibration2.Enabled = False
        Me.cboInCalibration2.ItemHeight = 20
        Me.cboInCalibration2.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration2.Location = New System.Drawing.Point(870, 112)
        Me.cboInCalibration2.Name = "cboInCalibration2"
        Me.cboInCalibration2.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibration2.TabIndex = 11
        Me.cboInCalibration2.Text = "Normal"
        Me.cboInCalibration2.Visible = False
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(694, 392)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(135, 35)
        Me.Label30.TabIndex = 221
        Me.Label30.Text = "In Calibration"
        Me.Label30.Visible = False
        '
        'cboInCalibration3
        '
        Me.cboInCalibration3.Enabled = False
        Me.cboInCalibration3.ItemHeight = 20
        Me.cboInCalibration3.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration3.Location = New System.Drawing.Point(878, 392)
        Me.cboInCalibration3.Name = "cboInCalibration3"
        Me.cboInCalibration3.Size = New System.Drawing.Size(128, 28)
        Me.cboInCalibration3.TabIndex = 11
        Me.cboInCalibration3.Text = "Normal"
        Me.cboInCalibration3.Visible = False
        '
        'Label58
        '
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(694, 194)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(135, 35)
        Me.Label58.TabIndex = 221
        Me.Label58.Text = "In Calibration"
        Me.Label58.Visible = False
        '
        'cboInCalibration4
        '
        Me.cboInCalibration4.Enabled = False
        Me.cboInCalibration4.ItemHeight = 20
        Me.cboInCalibration4.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration4.Location = New System.Drawing.Point(878, 198)
        Me.cboInCalibration4.Name = "cboInCalibration4"
        Me.cboInCalibration4.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibration4.TabIndex = 11
        Me.cboInCalibration4.Text = "Normal"
        Me.cboInCalibration4.Visible = False
        '
        'Label95
        '
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(692, 306)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(135, 35)
        Me.Label95.TabIndex = 255
        Me.Label95.Text = "In Calibration"
        Me.Label95.Visible = False
        '
        'cboInCalibrationD
        '
        Me.cboInCalibrationD.Enabled = False
        Me.cboInCalibrationD.ItemHeight = 20
        Me.cboInCalibrationD.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibrationD.Location = New System.Drawing.Point(874, 303)
        Me.cboInCalibrationD.Name = "cboInCalibrationD"
        Me.cboInCalibrationD.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibrationD.TabIndex = 11
        Me.cboInCalibrationD.Text = "Normal"
        Me.cboInCalibrationD.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.Label128)
        Me.TabPage6.Controls.Add(Me.chkAuto6)
        Me.TabPage6.Controls.Add(Me.Label127)
        Me.TabPage6.Controls.Add(Me.cbxRTDWireType)
        Me.TabPage6.Controls.Add(Me.btnCancelR)
        Me.TabPage6.Controls.Add(Me.btnRefreshAIR)
        Me.TabPage6.Controls.Add(Me.btnSubmitAIR)
        Me.TabPage6.Controls.Add(Me.txtStatusR)
        Me.TabPage6.Controls.Add(Me.txtRawValueR)
        Me.TabPage6.Controls.Add(Me.txtManualValueR)
        Me.TabPage6.Controls.Add(Me.txtMaxVoltR)
        Me.TabPage6.Controls.Add(Me.txtMinVoltR)
        Me.TabPage6.Controls.Add(Me.txtLiveValueR)
        Me.TabPage6.Controls.Add(Me.cboEUR)
        Me.TabPage6.Controls.Add(Me.cboInputTypeR)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Controls.Add(Me.Label117)
        Me.TabPage6.Controls.Add(Me.Label116)
        Me.TabPage6.Controls.Add(Me.cboInCalibrationR)
        Me.TabPage6.Controls.Add(Me.Label118)
        Me.TabPage6.Controls.Add(Me.Label119)
        Me.TabPage6.Controls.Add(Me.Label121)
        Me.TabPage6.Controls.Add(Me.Label122)
        Me.TabPage6.Controls.Add(Me.Label124)
        Me.TabPage6.Controls.Add(Me.Label125)
        Me.TabPage6.Controls.Add(Me.cbxManualR)
        Me.TabPage6.Controls.Add(Me.Label126)
        Me.TabPage6.Location = New System.Drawing.Point(4, 32)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(677, 564)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "RTD #1"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.Color.Red
        Me.Label128.Location = New System.Drawing.Point(2, 15)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(105, 20)
        Me.Label128.TabIndex = 279
        Me.Label128.Text = "RTD Input #1"
        '
        'chkAuto6
        '
        Me.chkAuto6.AutoSize = True
        Me.chkAuto6.Location = New System.Drawing.Point(165, 522)
        Me.chkAuto6.Name = "chkAuto6"
        Me.chkAuto6.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto6.TabIndex = 15
        Me.chkAuto6.Text = "Auto Refresh"
        Me.chkAuto6.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(2, 244)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(140, 35)
        Me.Label127.TabIndex = 265
        Me.Label127.Text = "RTD Wire Type"
        '
        'cbxRTDWireType
        '
        Me.cbxRTDWireType.FormattingEnabled = True
        Me.cbxRTDWireType.Items.AddRange(New Object() {"3 Wire RTD", "4 Wire RTD"})
        Me.cbxRTDWireType.Location = New System.Drawing.Point(158, 247)
        Me.cbxRTDWireType.Name = "cbxRTDWireType"
        Me.cbxRTDWireType.Size = New System.Drawing.Size(184, 28)
        Me.cbxRTDWireType.TabIndex = 12
        Me.cbxRTDWireType.Text = "3 Wire RTD"
        '
        'btnCancelR
        '
        Me.btnCancelR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelR.Location = New System.Drawing.Point(4, 514)
        Me.btnCancelR.Name = "btnCancelR"
        Me.btnCancelR.Size = New System.Drawing.Size(93, 35)
        Me.btnCancelR.TabIndex = 16
        Me.btnCancelR.Text = "&Cancel"
        '
        'btnRefreshAIR
        '
        Me.btnRefreshAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAIR.Location = New System.Drawing.Point(444, 517)
        Me.btnRefreshAIR.Name = "btnRefreshAIR"
        Me.btnRefreshAIR.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAIR.TabIndex = 14
        Me.btnRefreshAIR.Text = "&Refresh"
        '
        'btnSubmitAIR
        '
        Me.btnSubmitAIR.Enabled = False
        Me.btnSubmitAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAIR.Location = New System.Drawing.Point(576, 517)
        Me.btnSubmitAIR.Name = "btnSubmitAIR"
        Me.btnSubmitAIR.Size = New System.Drawing.Size(82, 32)
        Me.btnSubmitAIR.TabIndex = 13
        Me.btnSubmitAIR.Text = "&Submit"
        '
        'txtStatusR
        '
        Me.txtStatusR.Enabled = False
        Me.txtStatusR.Location = New System.Drawing.Point(99, 472)
        Me.txtStatusR.Name = "txtStatusR"
        Me.txtStatusR.Size = New System.Drawing.Size(562, 26)
        Me.txtStatusR.TabIndex = 12
        '
        'txtRawValueR
        '
        Me.txtRawValueR.Enabled = False
        Me.txtRawValueR.Location = New System.Drawing.Point(528, 177)
        Me.txtRawValueR.Name = "txtRawValueR"
        Me.txtRawValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawValueR.TabIndex = 9
        Me.txtRawValueR.Text = "0"
        Me.txtRawValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtManualValueR
        '
        Me.txtManualValueR.Location = New System.Drawing.Point(528, 217)
        Me.txtManualValueR.Name = "txtManualValueR"
        Me.txtManualValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtManualValueR.TabIndex = 11
        Me.txtManualValueR.Text = "0"
        Me.txtManualValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVoltR
        '
        Me.txtMaxVoltR.Location = New System.Drawing.Point(159, 175)
        Me.txtMaxVoltR.Name = "txtMaxVoltR"
        Me.txtMaxVoltR.Size = New System.Drawing.Size(182, 26)
        Me.txtMaxVoltR.TabIndex = 8
        Me.txtMaxVoltR.Text = "10"
        Me.txtMaxVoltR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinVoltR
        '
        Me.txtMinVoltR.Location = New System.Drawing.Point(159, 140)
        Me.txtMinVoltR.Name = "txtMinVoltR"
        Me.txtMinVoltR.Size = New System.Drawing.Size(182, 26)
        Me.txtMinVoltR.TabIndex = 6
        Me.txtMinVoltR.Text = "0"
        Me.txtMinVoltR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValueR
        '
        Me.txtLiveValueR.Enabled = False
        Me.txtLiveValueR.Location = New System.Drawing.Point(528, 141)
        Me.txtLiveValueR.Name = "txtLiveValueR"
        Me.txtLiveValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtLiveValueR.TabIndex = 7
        Me.txtLiveValueR.Text = "0"
        Me.txtLiveValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEUR
        '
        Me.cboEUR.ItemHeight = 20
        Me.cboEUR.Items.AddRange(New Object() {"°C", "°F"})
        Me.cboEUR.Location = New System.Drawing.Point(159, 103)
        Me.cboEUR.Name = "cboEUR"
        Me.cboEUR.Size = New System.Drawing.Size(182, 28)
        Me.cboEUR.TabIndex = 4
        Me.cboEUR.Text = "°F"
        '
        'cboInputTypeR
        '
        Me.cboInputTypeR.ItemHeight = 20
        Me.cboInputTypeR.Items.AddRange(New Object() {"Not Used", "Temperature"})
        Me.cboInputTypeR.Location = New System.Drawing.Point(528, 100)
        Me.cboInputTypeR.Name = "cboInputTypeR"
        Me.cboInputTypeR.Size = New System.Drawing.Size(130, 28)
        Me.cboInputTypeR.TabIndex = 0
        Me.cboInputTypeR.Text = "Not Used"
        '
        'Label107
        '
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(2, 103)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(143, 34)
        Me.Label107.TabIndex = 260
        Me.Label107.Text = "Engineering Unit"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label109)
        Me.GroupBox6.Controls.Add(Me.cbxCALPointR)
        Me.GroupBox6.Controls.Add(Me.txtRawMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label110)
        Me.GroupBox6.Controls.Add(Me.Label111)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Controls.Add(Me.txtEUMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label113)
        Me.GroupBox6.Controls.Add(Me.Label114)
        Me.GroupBox6.Controls.Add(Me.Label115)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(2, 286)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(662, 172)
        Me.GroupBox6.TabIndex = 247
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calibration Point"
        '
        'Label109
        '
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(6, 135)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(172, 28)
        Me.Label109.TabIndex = 225
        Me.Label109.Text = "Calibration Points"
        '
        'cbxCALPointR
        '
        Me.cbxCALPointR.Enabled = False
        Me.cbxCALPointR.ItemHeight = 20
        Me.cbxCALPointR.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPointR.Location = New System.Drawing.Point(207, 135)
        Me.cbxCALPointR.Name = "cbxCALPointR"
        Me.cbxCALPointR.Size = New System.Drawing.Size(133, 28)
        Me.cbxCALPointR.TabIndex = 224
        Me.cbxCALPointR.Text = "2 Point CAL"
        '
        'txtRawMaxValueR
        '
        Me.txtRawMaxValueR.Location = New System.Drawing.Point(519, 97)
        Me.txtRawMaxValueR.Name = "txtRawMaxValueR"
        Me.txtRawMaxValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMaxValueR.TabIndex = 5
        Me.txtRawMaxValueR.Text = "0"
        Me.txtRawMaxValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValueR
        '
        Me.txtRawMidValueR.Location = New System.Drawing.Point(519, 62)
        Me.txtRawMidValueR.Name = "txtRawMidValueR"
        Me.txtRawMidValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMidValueR.TabIndex = 3
        Me.txtRawMidValueR.Text = "0"
        Me.txtRawMidValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValueR
        '
        Me.txtRawMinValueR.Location = New System.Drawing.Point(519, 26)
        Me.txtRawMinValueR.Name = "txtRawMinValueR"
        Me.txtRawMinValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMinValueR.TabIndex = 1
        Me.txtRawMinValueR.Text = "0"
        Me.txtRawMinValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(345, 97)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(159, 34)
        Me.Label110.TabIndex = 66
        Me.Label110.Text = "#3 Raw Max Value"
        '
        'Label111
        '
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(345, 63)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(159, 34)
        Me.Label111.TabIndex = 65
        Me.Label111.Text = "#2 Raw Mid Value"
        '
        'Label112
        '
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(345, 31)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(159, 34)
        Me.Label112.TabIndex = 64
        Me.Label112.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValueR
        '
        Me.txtEUMaxValueR.Location = New System.Drawing.Point(159, 100)
        Me.txtEUMaxValueR.Name = "txtEUMaxValueR"
        Me.txtEUMaxValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMaxValueR.TabIndex = 4
        Me.txtEUMaxValueR.Text = "0"
        Me.txtEUMaxValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValueR
        '
        Me.txtEUMidValueR.Location = New System.Drawing.Point(159, 65)
        Me.txtEUMidValueR.Name = "txtEUMidValueR"
        Me.txtEUMidValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMidValueR.TabIndex = 2
        Me.txtEUMidValueR.Text = "0"
        Me.txtEUMidValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValueR
        '
        Me.txtEUMinValueR.Location = New System.Drawing.Point(159, 31)
        Me.txtEUMinValueR.Name = "txtEUMinValueR"
        Me.txtEUMinValueR.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMinValueR.TabIndex = 0
        Me.txtEUMinValueR.Text = "0"
        Me.txtEUMinValueR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label113
        '
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(6, 102)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(147, 34)
        Me.Label113.TabIndex = 60
        Me.Label113.Text = "#3 EU Max Value"
        '
        'Label114
        '
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(6, 68)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(147, 34)
        Me.Label114.TabIndex = 59
        Me.Label114.Text = "#2 EU Mid Value"
        '
        'Label115
        '
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(6, 34)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(147, 34)
        Me.Label115.TabIndex = 58
        Me.Label115.Text = "#1 EU Min Value"
        '
        'Label117
        '
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(7, 472)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(86, 26)
        Me.Label117.TabIndex = 257
        Me.Label117.Text = "Status"
        '
        'Label116
        '
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(351, 281)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(135, 35)
        Me.Label116.TabIndex = 258
        Me.Label116.Text = "In Calibration"
        Me.Label116.Visible = False
        '
        'cboInCalibrationR
        '
        Me.cboInCalibrationR.Enabled = False
        Me.cboInCalibrationR.ItemHeight = 20
        Me.cboInCalibrationR.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibrationR.Location = New System.Drawing.Point(536, 278)
        Me.cboInCalibrationR.Name = "cboInCalibrationR"
        Me.cboInCalibrationR.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibrationR.TabIndex = 11
        Me.cboInCalibrationR.Text = "Normal"
        Me.cboInCalibrationR.Visible = False
        '
        'Label118
        '
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(351, 214)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(171, 34)
        Me.Label118.TabIndex = 256
        Me.Label118.Text = "Manual Value(EU)"
        '
        'Label119
        '
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(2, 214)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(135, 35)
        Me.Label119.TabIndex = 255
        Me.Label119.Text = "Manual/Live"
        '
        'Label121
        '
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(352, 178)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(140, 35)
        Me.Label121.TabIndex = 253
        Me.Label121.Text = "Raw Value(°C)"
        '
        'Label122
        '
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(352, 143)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(135, 35)
        Me.Label122.TabIndex = 252
        Me.Label122.Text = "Live Value(EU)"
        '
        'Label124
        '
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(2, 177)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(141, 35)
        Me.Label124.TabIndex = 250
        Me.Label124.Text = "Maximum(°C)"
        '
        'Label125
        '
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(2, 140)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(135, 34)
        Me.Label125.TabIndex = 249
        Me.Label125.Text = "Minimum(°C)"
        '
        'cbxManualR
        '
        Me.cbxManualR.ItemHeight = 20
        Me.cbxManualR.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManualR.Location = New System.Drawing.Point(158, 209)
        Me.cbxManualR.Name = "cbxManualR"
        Me.cbxManualR.Size = New System.Drawing.Size(184, 28)
        Me.cbxManualR.TabIndex = 10
        Me.cbxManualR.Text = "Live"
        '
        'Label126
        '
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(352, 103)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(135, 34)
        Me.Label126.TabIndex = 248
        Me.Label126.Text = "Input Type"
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.txtCurrentValueD)
        Me.TabPage5.Controls.Add(Me.txtStatusD)
        Me.TabPage5.Controls.Add(Me.txtRawValueD)
        Me.TabPage5.Controls.Add(Me.txtMinValueD)
        Me.TabPage5.Controls.Add(Me.txtManualValueD)
        Me.TabPage5.Controls.Add(Me.txtMaxValueD)
        Me.TabPage5.Controls.Add(Me.txtMaxVoltD)
        Me.TabPage5.Controls.Add(Me.txtMinVoltD)
        Me.TabPage5.Controls.Add(Me.txtLiveValueD)
        Me.TabPage5.Controls.Add(Me.lblPresentValueD)
        Me.TabPage5.Controls.Add(Me.cbxFlowTimeUnitD)
        Me.TabPage5.Controls.Add(Me.Label138)
        Me.TabPage5.Controls.Add(Me.Label133)
        Me.TabPage5.Controls.Add(Me.chkAuto5)
        Me.TabPage5.Controls.Add(Me.btnCancelD)
        Me.TabPage5.Controls.Add(Me.btnRefreshAID)
        Me.TabPage5.Controls.Add(Me.btnSubmitAID)
        Me.TabPage5.Controls.Add(Me.cboEUD)
        Me.TabPage5.Controls.Add(Me.cboInputTypeD)
        Me.TabPage5.Controls.Add(Me.Label86)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.Label96)
        Me.TabPage5.Controls.Add(Me.Label97)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.TabPage5.Controls.Add(Me.Label99)
        Me.TabPage5.Controls.Add(Me.Label100)
        Me.TabPage5.Controls.Add(Me.Label101)
        Me.TabPage5.Controls.Add(Me.Label102)
        Me.TabPage5.Controls.Add(Me.Label103)
        Me.TabPage5.Controls.Add(Me.Label104)
        Me.TabPage5.Controls.Add(Me.cbxManualD)
        Me.TabPage5.Controls.Add(Me.Label105)
        Me.TabPage5.Location = New System.Drawing.Point(4, 32)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(677, 573)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Det #1"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtCurrentValueD
        '
        Me.txtCurrentValueD.Enabled = False
        Me.txtCurrentValueD.Location = New System.Drawing.Point(534, 78)
        Me.txtCurrentValueD.Name = "txtCurrentValueD"
        Me.txtCurrentValueD.Size = New System.Drawing.Size(130, 26)
        Me.txtCurrentValueD.TabIndex = 375
        Me.txtCurrentValueD.Text = "0"
        Me.txtCurrentValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStatusD
        '
        Me.txtStatusD.Enabled = False
        Me.txtStatusD.Location = New System.Drawing.Point(120, 480)
        Me.txtStatusD.Name = "txtStatusD"
        Me.txtStatusD.Size = New System.Drawing.Size(544, 26)
        Me.txtStatusD.TabIndex = 12
        '
        'txtRawValueD
        '
        Me.txtRawValueD.Enabled = False
        Me.txtRawValueD.Location = New System.Drawing.Point(536, 222)
        Me.txtRawValueD.Name = "txtRawValueD"
        Me.txtRawValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtRawValueD.TabIndex = 9
        Me.txtRawValueD.Text = "0"
        Me.txtRawValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinValueD
        '
        Me.txtMinValueD.Location = New System.Drawing.Point(534, 114)
        Me.txtMinValueD.Name = "txtMinValueD"
        Me.txtMinValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtMinValueD.TabIndex = 3
        Me.txtMinValueD.Text = "0"
        Me.txtMinValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtManualValueD
        '
        Me.txtManualValueD.Location = New System.Drawing.Point(536, 254)
        Me.txtManualValueD.Name = "txtManualValueD"
        Me.txtManualValueD.Size = New System.Drawing.Size(133, 26)
        Me.txtManualValueD.TabIndex = 11
        Me.txtManualValueD.Text = "0"
        Me.txtManualValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxValueD
        '
        Me.txtMaxValueD.Location = New System.Drawing.Point(536, 148)
        Me.txtMaxValueD.Name = "txtMaxValueD"
        Me.txtMaxValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtMaxValueD.TabIndex = 5
        Me.txtMaxValueD.Text = "0"
        Me.txtMaxValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVoltD
        '
        Me.txtMaxVoltD.Location = New System.Drawing.Point(162, 212)
        Me.txtMaxVoltD.Name = "txtMaxVoltD"
        Me.txtMaxVoltD.Size = New System.Drawing.Size(180, 26)
        Me.txtMaxVoltD.TabIndex = 10
        Me.txtMaxVoltD.Text = "10"
        Me.txtMaxVoltD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinVoltD
        '
        Me.txtMinVoltD.Location = New System.Drawing.Point(164, 180)
        Me.txtMinVoltD.Name = "txtMinVoltD"
        Me.txtMinVoltD.Size = New System.Drawing.Size(180, 26)
        Me.txtMinVoltD.TabIndex = 8
        Me.txtMinVoltD.Text = "0"
        Me.txtMinVoltD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValueD
        '
        Me.txtLiveValueD.Enabled = False
        Me.txtLiveValueD.Location = New System.Drawing.Point(536, 184)
        Me.txtLiveValueD.Name = "txtLiveValueD"
        Me.txtLiveValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtLiveValueD.TabIndex = 7
        Me.txtLiveValueD.Text = "0"
        Me.txtLiveValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPresentValueD
        '
        Me.lblPresentValueD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValueD.Location = New System.Drawing.Point(354, 80)
        Me.lblPresentValueD.Name = "lblPresentValueD"
        Me.lblPresentValueD.Size = New System.Drawing.Size(141, 34)
        Me.lblPresentValueD.TabIndex = 376
        Me.lblPresentValueD.Text = "Present Value"
        '
        'cbxFlowTimeUnitD
        '
        Me.cbxFlowTimeUnitD.ItemHeight = 20
        Me.cbxFlowTimeUnitD.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnitD.Location = New System.Drawing.Point(165, 146)
        Me.cbxFlowTimeUnitD.Name = "cbxFlowTimeUnitD"
        Me.cbxFlowTimeUnitD.Size = New System.Drawing.Size(180, 28)
        Me.cbxFlowTimeUnitD.TabIndex = 6
        Me.cbxFlowTimeUnitD.Text = "Not Used"
        '
        'Label138
        '
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(3, 143)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(158, 35)
        Me.Label138.TabIndex = 283
        Me.Label138.Text = "Flow Time Unit"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.ForeColor = System.Drawing.Color.Red
        Me.Label133.Location = New System.Drawing.Point(9, 23)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(191, 20)
        Me.Label133.TabIndex = 281
        Me.Label133.Text = "Detector Current Input #1"
        '
        'chkAuto5
        '
        Me.chkAuto5.AutoSize = True
        Me.chkAuto5.Location = New System.Drawing.Point(208, 520)
        Me.chkAuto5.Name = "chkAuto5"
        Me.chkAuto5.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto5.TabIndex = 15
        Me.chkAuto5.Text = "Auto Refresh"
        Me.chkAuto5.UseVisualStyleBackColor = True
        '
        'btnCancelD
        '
        Me.btnCancelD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelD.Location = New System.Drawing.Point(12, 514)
        Me.btnCancelD.Name = "btnCancelD"
        Me.btnCancelD.Size = New System.Drawing.Size(93, 35)
        Me.btnCancelD.TabIndex = 16
        Me.btnCancelD.Text = "&Cancel"
        '
        'btnRefreshAID
        '
        Me.btnRefreshAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAID.Location = New System.Drawing.Point(449, 517)
        Me.btnRefreshAID.Name = "btnRefreshAID"
        Me.btnRefreshAID.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAID.TabIndex = 14
        Me.btnRefreshAID.Text = "&Refresh"
        '
        'btnSubmitAID
        '
        Me.btnSubmitAID.Enabled = False
        Me.btnSubmitAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAID.Location = New System.Drawing.Point(576, 517)
        Me.btnSubmitAID.Name = "btnSubmitAID"
        Me.btnSubmitAID.Size = New System.Drawing.Size(82, 30)
        Me.btnSubmitAID.TabIndex = 13
        Me.btnSubmitAID.Text = "&Submit"
        '
        'cboEUD
        '
        Me.cboEUD.ItemHeight = 20
        Me.cboEUD.Items.AddRange(New Object() {"Not Used"})
        Me.cboEUD.Location = New System.Drawing.Point(164, 109)
        Me.cboEUD.Name = "cboEUD"
        Me.cboEUD.Size = New System.Drawing.Size(181, 28)
        Me.cboEUD.TabIndex = 4
        Me.cboEUD.Text = "Not Used"
        '
        'cboInputTypeD
        '
        Me.cboInputTypeD.ItemHeight = 20
        Me.cboInputTypeD.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputTypeD.Location = New System.Drawing.Point(165, 75)
        Me.cboInputTypeD.Name = "cboInputTypeD"
        Me.cboInputTypeD.Size = New System.Drawing.Size(180, 28)
        Me.cboInputTypeD.TabIndex = 0
        Me.cboInputTypeD.Text = "Not Used"
        '
        'Label86
        '
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(3, 109)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(154, 34)
        Me.Label86.TabIndex = 257
        Me.Label86.Text = "Engineering Unit"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label88)
        Me.GroupBox5.Controls.Add(Me.cbxCALPointD)
        Me.GroupBox5.Controls.Add(Me.txtRawMaxValueD)
        Me.GroupBox5.Controls.Add(Me.txtRawMidValueD)
        Me.GroupBox5.Controls.Add(Me.txtRawMinValueD)
        Me.GroupBox5.Controls.Add(Me.Label89)
        Me.GroupBox5.Controls.Add(Me.Label90)
        Me.GroupBox5.Controls.Add(Me.Label91)
        Me.GroupBox5.Controls.Add(Me.txtEUMaxValueD)
        Me.GroupBox5.Controls.Add(Me.txtEUMidValueD)
        Me.GroupBox5.Controls.Add(Me.txtEUMinValueD)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Controls.Add(Me.Label93)
        Me.GroupBox5.Controls.Add(Me.Label94)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(3, 303)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(648, 171)
        Me.GroupBox5.TabIndex = 244
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Calibration Point"
        '
        'Label88
        '
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(6, 135)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(172, 28)
        Me.Label88.TabIndex = 225
        Me.Label88.Text = "Calibration Points"
        '
        'cbxCALPointD
        '
        Me.cbxCALPointD.Enabled = False
        Me.cbxCALPointD.ItemHeight = 20
        Me.cbxCALPointD.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPointD.Location = New System.Drawing.Point(207, 135)
        Me.cbxCALPointD.Name = "cbxCALPointD"
        Me.cbxCALPointD.Size = New System.Drawing.Size(138, 28)
        Me.cbxCALPointD.TabIndex = 224
        Me.cbxCALPointD.Text = "2 Point CAL"
        '
        'txtRawMaxValueD
        '
        Me.txtRawMaxValueD.Location = New System.Drawing.Point(522, 97)
        Me.txtRawMaxValueD.Name = "txtRawMaxValueD"
        Me.txtRawMaxValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMaxValueD.TabIndex = 5
        Me.txtRawMaxValueD.Text = "0"
        Me.txtRawMaxValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValueD
        '
        Me.txtRawMidValueD.Location = New System.Drawing.Point(522, 62)
        Me.txtRawMidValueD.Name = "txtRawMidValueD"
        Me.txtRawMidValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMidValueD.TabIndex = 3
        Me.txtRawMidValueD.Text = "0"
        Me.txtRawMidValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValueD
        '
        Me.txtRawMinValueD.Location = New System.Drawing.Point(522, 26)
        Me.txtRawMinValueD.Name = "txtRawMinValueD"
        Me.txtRawMinValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtRawMinValueD.TabIndex = 1
        Me.txtRawMinValueD.Text = "0"
        Me.txtRawMinValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(348, 97)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(159, 34)
        Me.Label89.TabIndex = 66
        Me.Label89.Text = "#3 Raw Max Value"
        '
        'Label90
        '
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(348, 63)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(159, 34)
        Me.Label90.TabIndex = 65
        Me.Label90.Text = "#2 Raw Mid Value"
        '
        'Label91
        '
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(348, 31)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(159, 34)
        Me.Label91.TabIndex = 64
        Me.Label91.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValueD
        '
        Me.txtEUMaxValueD.Location = New System.Drawing.Point(159, 100)
        Me.txtEUMaxValueD.Name = "txtEUMaxValueD"
        Me.txtEUMaxValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMaxValueD.TabIndex = 4
        Me.txtEUMaxValueD.Text = "0"
        Me.txtEUMaxValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValueD
        '
        Me.txtEUMidValueD.Location = New System.Drawing.Point(159, 65)
        Me.txtEUMidValueD.Name = "txtEUMidValueD"
        Me.txtEUMidValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMidValueD.TabIndex = 2
        Me.txtEUMidValueD.Text = "0"
        Me.txtEUMidValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValueD
        '
        Me.txtEUMinValueD.Location = New System.Drawing.Point(159, 31)
        Me.txtEUMinValueD.Name = "txtEUMinValueD"
        Me.txtEUMinValueD.Size = New System.Drawing.Size(91, 26)
        Me.txtEUMinValueD.TabIndex = 0
        Me.txtEUMinValueD.Text = "0"
        Me.txtEUMinValueD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(6, 102)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(147, 34)
        Me.Label92.TabIndex = 60
        Me.Label92.Text = "#3 mA Max Value"
        '
        'Label93
        '
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(6, 68)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(147, 34)
        Me.Label93.TabIndex = 59
        Me.Label93.Text = "#2 mA Mid Value"
        '
        'Label94
        '
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(6, 34)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(147, 34)
        Me.Label94.TabIndex = 58
        Me.Label94.Text = "#1 mA Min Value"
        '
        'Label96
        '
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(8, 480)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(86, 34)
        Me.Label96.TabIndex = 254
        Me.Label96.Text = "Status"
        '
        'Label97
        '
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(351, 257)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(176, 34)
        Me.Label97.TabIndex = 253
        Me.Label97.Text = "Manual Value(EU)"
        '
        'Label98
        '
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(2, 252)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(135, 35)
        Me.Label98.TabIndex = 252
        Me.Label98.Text = "Manual/Live"
        '
        'Label99
        '
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(351, 149)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(174, 35)
        Me.Label99.TabIndex = 251
        Me.Label99.Text = "Max Value@Max mA"
        '
        'Label100
        '
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(352, 222)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(140, 35)
        Me.Label100.TabIndex = 250
        Me.Label100.Text = "Raw Value(mA)"
        '
        'Label101
        '
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(352, 184)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(135, 35)
        Me.Label101.TabIndex = 249
        Me.Label101.Text = "Live Value(EU)"
        '
        'Label102
        '
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(351, 114)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(174, 35)
        Me.Label102.TabIndex = 248
        Me.Label102.Text = "Min Value@Min mA"
        '
        'Label103
        '
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(3, 215)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(141, 35)
        Me.Label103.TabIndex = 247
        Me.Label103.Text = "Maximum mA"
        '
        'Label104
        '
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(2, 179)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(135, 34)
        Me.Label104.TabIndex = 246
        Me.Label104.Text = "Minimum mA"
        '
        'cbxManualD
        '
        Me.cbxManualD.ItemHeight = 20
        Me.cbxManualD.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManualD.Location = New System.Drawing.Point(162, 249)
        Me.cbxManualD.Name = "cbxManualD"
        Me.cbxManualD.Size = New System.Drawing.Size(180, 28)
        Me.cbxManualD.TabIndex = 12
        Me.cbxManualD.Text = "Live"
        '
        'Label105
        '
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(3, 75)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(135, 34)
        Me.Label105.TabIndex = 245
        Me.Label105.Text = "Input Type"
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.lblPresentValue4)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label139)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.Label137)
        Me.TabPage4.Controls.Add(Me.txtCurrentValue4)
        Me.TabPage4.Controls.Add(Me.txtStatus4)
        Me.TabPage4.Controls.Add(Me.txtRawValue4)
        Me.TabPage4.Controls.Add(Me.txtMinValue4)
        Me.TabPage4.Controls.Add(Me.txtManualValue4)
        Me.TabPage4.Controls.Add(Me.txtMaxValue4)
        Me.TabPage4.Controls.Add(Me.txtMaxVolt4)
        Me.TabPage4.Controls.Add(Me.txtMinVolt4)
        Me.TabPage4.Controls.Add(Me.txtLiveValue4)
        Me.TabPage4.Controls.Add(Me.cbxFlowTimeUnit4)
        Me.TabPage4.Controls.Add(Me.Label132)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.chkAuto4)
        Me.TabPage4.Controls.Add(Me.cboEU4)
        Me.TabPage4.Controls.Add(Me.cboInputType4)
        Me.TabPage4.Controls.Add(Me.cbxManual4)
        Me.TabPage4.Controls.Add(Me.btnCancel4)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.btnRefreshAI4)
        Me.TabPage4.Controls.Add(Me.btnSubmitAI4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(677, 536)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Vdc #2"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblPresentValue4
        '
        Me.lblPresentValue4.AutoSize = True
        Me.lblPresentValue4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValue4.Location = New System.Drawing.Point(344, 48)
        Me.lblPresentValue4.Name = "lblPresentValue4"
        Me.lblPresentValue4.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValue4.TabIndex = 388
        Me.lblPresentValue4.Text = "Present Value"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(344, 223)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(143, 20)
        Me.Label68.TabIndex = 387
        Me.Label68.Text = "Manual Value (EU)"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(344, 118)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(160, 20)
        Me.Label69.TabIndex = 386
        Me.Label69.Text = "Max Value@Max Volt"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(344, 188)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(128, 20)
        Me.Label70.TabIndex = 385
        Me.Label70.Text = "Raw Value (Volt)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(344, 153)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(119, 20)
        Me.Label71.TabIndex = 384
        Me.Label71.Text = "Live Value (EU)"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(344, 83)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(152, 20)
        Me.Label139.TabIndex = 383
        Me.Label139.Text = "Min Value@Min Volt"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(0, 118)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(113, 20)
        Me.Label52.TabIndex = 382
        Me.Label52.Text = "Flow Time Unit"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(0, 83)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(127, 20)
        Me.Label67.TabIndex = 381
        Me.Label67.Text = "Engineering Unit"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(0, 223)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(93, 20)
        Me.Label72.TabIndex = 380
        Me.Label72.Text = "Manual/Live"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(1, 188)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(108, 20)
        Me.Label73.TabIndex = 379
        Me.Label73.Text = "Maximum Volt"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(0, 153)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(104, 20)
        Me.Label74.TabIndex = 378
        Me.Label74.Text = "Minimum Volt"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(0, 48)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(84, 20)
        Me.Label137.TabIndex = 377
        Me.Label137.Text = "Input Type"
        '
        'txtCurrentValue4
        '
        Me.txtCurrentValue4.Enabled = False
        Me.txtCurrentValue4.Location = New System.Drawing.Point(528, 48)
        Me.txtCurrentValue4.Name = "txtCurrentValue4"
        Me.txtCurrentValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtCurrentValue4.TabIndex = 375
        Me.txtCurrentValue4.Text = "0"
        '
        'txtStatus4
        '
        Me.txtStatus4.Enabled = False
        Me.txtStatus4.Location = New System.Drawing.Point(96, 452)
        Me.txtStatus4.Name = "txtStatus4"
        Me.txtStatus4.Size = New System.Drawing.Size(559, 26)
        Me.txtStatus4.TabIndex = 12
        '
        'txtRawValue4
        '
        Me.txtRawValue4.Enabled = False
        Me.txtRawValue4.Location = New System.Drawing.Point(528, 184)
        Me.txtRawValue4.Name = "txtRawValue4"
        Me.txtRawValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtRawValue4.TabIndex = 10
        Me.txtRawValue4.Text = "0"
        '
        'txtMinValue4
        '
        Me.txtMinValue4.Location = New System.Drawing.Point(528, 82)
        Me.txtMinValue4.Name = "txtMinValue4"
        Me.txtMinValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtMinValue4.TabIndex = 4
        Me.txtMinValue4.Text = "0"
        '
        'txtManualValue4
        '
        Me.txtManualValue4.Location = New System.Drawing.Point(528, 218)
        Me.txtManualValue4.Name = "txtManualValue4"
        Me.txtManualValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtManualValue4.TabIndex = 12
        Me.txtManualValue4.Text = "0"
        '
        'txtMaxValue4
        '
        Me.txtMaxValue4.Location = New System.Drawing.Point(528, 116)
        Me.txtMaxValue4.Name = "txtMaxValue4"
        Me.txtMaxValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtMaxValue4.TabIndex = 6
        Me.txtMaxValue4.Text = "0"
        '
        'txtMaxVolt4
        '
        Me.txtMaxVolt4.Location = New System.Drawing.Point(181, 186)
        Me.txtMaxVolt4.Name = "txtMaxVolt4"
        Me.txtMaxVolt4.Size = New System.Drawing.Size(155, 26)
        Me.txtMaxVolt4.TabIndex = 9
        Me.txtMaxVolt4.Text = "10"
        '
        'txtMinVolt4
        '
        Me.txtMinVolt4.Location = New System.Drawing.Point(181, 153)
        Me.txtMinVolt4.Name = "txtMinVolt4"
        Me.txtMinVolt4.Size = New System.Drawing.Size(155, 26)
        Me.txtMinVolt4.TabIndex = 7
        Me.txtMinVolt4.Text = "0"
        '
        'txtLiveValue4
        '
        Me.txtLiveValue4.Enabled = False
        Me.txtLiveValue4.Location = New System.Drawing.Point(528, 150)
        Me.txtLiveValue4.Name = "txtLiveValue4"
        Me.txtLiveValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtLiveValue4.TabIndex = 8
        Me.txtLiveValue4.Text = "0"
        '
        'cbxFlowTimeUnit4
        '
        Me.cbxFlowTimeUnit4.ItemHeight = 20
        Me.cbxFlowTimeUnit4.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cbxFlowTimeUnit4.Location = New System.Drawing.Point(181, 118)
        Me.cbxFlowTimeUnit4.Name = "cbxFlowTimeUnit4"
        Me.cbxFlowTimeUnit4.Size = New System.Drawing.Size(155, 28)
        Me.cbxFlowTimeUnit4.TabIndex = 5
        Me.cbxFlowTimeUnit4.Text = "Not Used"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Location = New System.Drawing.Point(0, 12)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(100, 20)
        Me.Label132.TabIndex = 281
        Me.Label132.Text = "Vdc Input #2"
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(8, 452)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 34)
        Me.Label31.TabIndex = 231
        Me.Label31.Text = "Status"
        '
        'chkAuto4
        '
        Me.chkAuto4.AutoSize = True
        Me.chkAuto4.Location = New System.Drawing.Point(206, 495)
        Me.chkAuto4.Name = "chkAuto4"
        Me.chkAuto4.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto4.TabIndex = 15
        Me.chkAuto4.Text = "Auto Refresh"
        Me.chkAuto4.UseVisualStyleBackColor = True
        '
        'cboEU4
        '
        Me.cboEU4.ItemHeight = 20
        Me.cboEU4.Items.AddRange(New Object() {"Not Used"})
        Me.cboEU4.Location = New System.Drawing.Point(181, 83)
        Me.cboEU4.Name = "cboEU4"
        Me.cboEU4.Size = New System.Drawing.Size(155, 28)
        Me.cboEU4.TabIndex = 3
        Me.cboEU4.Text = "Not Used"
        '
        'cboInputType4
        '
        Me.cboInputType4.ItemHeight = 20
        Me.cboInputType4.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputType4.Location = New System.Drawing.Point(181, 48)
        Me.cboInputType4.Name = "cboInputType4"
        Me.cboInputType4.Size = New System.Drawing.Size(155, 28)
        Me.cboInputType4.TabIndex = 0
        Me.cboInputType4.Text = "Not Used"
        '
        'cbxManual4
        '
        Me.cbxManual4.ItemHeight = 20
        Me.cbxManual4.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManual4.Location = New System.Drawing.Point(181, 219)
        Me.cbxManual4.Name = "cbxManual4"
        Me.cbxManual4.Size = New System.Drawing.Size(155, 28)
        Me.cbxManual4.TabIndex = 11
        Me.cbxManual4.Text = "Live"
        '
        'btnCancel4
        '
        Me.btnCancel4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel4.Location = New System.Drawing.Point(7, 489)
        Me.btnCancel4.Name = "btnCancel4"
        Me.btnCancel4.Size = New System.Drawing.Size(93, 30)
        Me.btnCancel4.TabIndex = 16
        Me.btnCancel4.Text = "&Cancel"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.cbxCALPoint4)
        Me.GroupBox4.Controls.Add(Me.txtRawMaxValue4)
        Me.GroupBox4.Controls.Add(Me.txtRawMidValue4)
        Me.GroupBox4.Controls.Add(Me.txtRawMinValue4)
        Me.GroupBox4.Controls.Add(Me.Label75)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.txtEUMaxValue4)
        Me.GroupBox4.Controls.Add(Me.txtEUMidValue4)
        Me.GroupBox4.Controls.Add(Me.txtEUMinValue4)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label79)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(7, 264)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(657, 174)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calibration Point"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(8, 134)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(132, 20)
        Me.Label64.TabIndex = 223
        Me.Label64.Text = "Calibration Points"
        '
        'cbxCALPoint4
        '
        Me.cbxCALPoint4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPoint4.Enabled = False
        Me.cbxCALPoint4.ItemHeight = 20
        Me.cbxCALPoint4.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPoint4.Location = New System.Drawing.Point(173, 134)
        Me.cbxCALPoint4.Name = "cbxCALPoint4"
        Me.cbxCALPoint4.Size = New System.Drawing.Size(155, 28)
        Me.cbxCALPoint4.TabIndex = 222
        Me.cbxCALPoint4.Text = "2 Point CAL"
        '
        'txtRawMaxValue4
        '
        Me.txtRawMaxValue4.Location = New System.Drawing.Point(520, 103)
        Me.txtRawMaxValue4.Name = "txtRawMaxValue4"
        Me.txtRawMaxValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMaxValue4.TabIndex = 5
        Me.txtRawMaxValue4.Text = "0"
        '
        'txtRawMidValue4
        '
        Me.txtRawMidValue4.Location = New System.Drawing.Point(520, 68)
        Me.txtRawMidValue4.Name = "txtRawMidValue4"
        Me.txtRawMidValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMidValue4.TabIndex = 3
        Me.txtRawMidValue4.Text = "0"
        '
        'txtRawMinValue4
        '
        Me.txtRawMinValue4.Location = New System.Drawing.Point(520, 32)
        Me.txtRawMinValue4.Name = "txtRawMinValue4"
        Me.txtRawMinValue4.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMinValue4.TabIndex = 1
        Me.txtRawMinValue4.Text = "0"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(336, 100)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(141, 20)
        Me.Label75.TabIndex = 66
        Me.Label75.Text = "#3 Raw Max Value"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(336, 66)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(137, 20)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "#2 Raw Mid Value"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(336, 32)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(137, 20)
        Me.Label77.TabIndex = 64
        Me.Label77.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue4
        '
        Me.txtEUMaxValue4.Location = New System.Drawing.Point(173, 100)
        Me.txtEUMaxValue4.Name = "txtEUMaxValue4"
        Me.txtEUMaxValue4.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMaxValue4.TabIndex = 4
        Me.txtEUMaxValue4.Text = "0"
        '
        'txtEUMidValue4
        '
        Me.txtEUMidValue4.Location = New System.Drawing.Point(173, 66)
        Me.txtEUMidValue4.Name = "txtEUMidValue4"
        Me.txtEUMidValue4.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMidValue4.TabIndex = 2
        Me.txtEUMidValue4.Text = "0"
        '
        'txtEUMinValue4
        '
        Me.txtEUMinValue4.Location = New System.Drawing.Point(173, 32)
        Me.txtEUMinValue4.Name = "txtEUMinValue4"
        Me.txtEUMinValue4.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMinValue4.TabIndex = 0
        Me.txtEUMinValue4.Text = "0"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(8, 100)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(137, 20)
        Me.Label78.TabIndex = 60
        Me.Label78.Text = "#3 Volt Max Value"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(8, 66)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(133, 20)
        Me.Label79.TabIndex = 59
        Me.Label79.Text = "#2 Volt Mid Value"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(8, 32)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(133, 20)
        Me.Label80.TabIndex = 58
        Me.Label80.Text = "#1 Volt Min Value"
        '
        'btnRefreshAI4
        '
        Me.btnRefreshAI4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI4.Location = New System.Drawing.Point(439, 490)
        Me.btnRefreshAI4.Name = "btnRefreshAI4"
        Me.btnRefreshAI4.Size = New System.Drawing.Size(93, 30)
        Me.btnRefreshAI4.TabIndex = 14
        Me.btnRefreshAI4.Text = "&Refresh"
        '
        'btnSubmitAI4
        '
        Me.btnSubmitAI4.Enabled = False
        Me.btnSubmitAI4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI4.Location = New System.Drawing.Point(563, 491)
        Me.btnSubmitAI4.Name = "btnSubmitAI4"
        Me.btnSubmitAI4.Size = New System.Drawing.Size(93, 30)
        Me.btnSubmitAI4.TabIndex = 13
        Me.btnSubmitAI4.Text = "&Submit"
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.txtCurrentValue3)
        Me.TabPage3.Controls.Add(Me.txtStatus3)
        Me.TabPage3.Controls.Add(Me.txtRawValue3)
        Me.TabPage3.Controls.Add(Me.txtMinValue3)
        Me.TabPage3.Controls.Add(Me.txtManualValue3)
        Me.TabPage3.Controls.Add(Me.txtMaxValue3)
        Me.TabPage3.Controls.Add(Me.txtMaxVolt3)
        Me.TabPage3.Controls.Add(Me.txtMinVolt3)
        Me.TabPage3.Controls.Add(Me.txtLiveValue3)
        Me.TabPage3.Controls.Add(Me.lblPresentValue3)
        Me.TabPage3.Controls.Add(Me.cbxFlowTimeUnit3)
        Me.TabPage3.Controls.Add(Me.Label136)
        Me.TabPage3.Controls.Add(Me.Label131)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.chkAuto3)
        Me.TabPage3.Controls.Add(Me.cboEU3)
        Me.TabPage3.Controls.Add(Me.cboInputType3)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.cbxManual3)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.btnCancel3)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.btnRefreshAI3)
        Me.TabPage3.Controls.Add(Me.btnSubmitAI3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(677, 573)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Vdc #1"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtCurrentValue3
        '
        Me.txtCurrentValue3.Enabled = False
        Me.txtCurrentValue3.Location = New System.Drawing.Point(528, 48)
        Me.txtCurrentValue3.Name = "txtCurrentValue3"
        Me.txtCurrentValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtCurrentValue3.TabIndex = 1
        Me.txtCurrentValue3.Text = "0"
        '
        'txtStatus3
        '
        Me.txtStatus3.Enabled = False
        Me.txtStatus3.Location = New System.Drawing.Point(96, 452)
        Me.txtStatus3.Name = "txtStatus3"
        Me.txtStatus3.Size = New System.Drawing.Size(560, 26)
        Me.txtStatus3.TabIndex = 12
        '
        'txtRawValue3
        '
        Me.txtRawValue3.Enabled = False
        Me.txtRawValue3.Location = New System.Drawing.Point(528, 184)
        Me.txtRawValue3.Name = "txtRawValue3"
        Me.txtRawValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtRawValue3.TabIndex = 9
        Me.txtRawValue3.Text = "0"
        '
        'txtMinValue3
        '
        Me.txtMinValue3.Location = New System.Drawing.Point(528, 82)
        Me.txtMinValue3.Name = "txtMinValue3"
        Me.txtMinValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtMinValue3.TabIndex = 3
        Me.txtMinValue3.Text = "0"
        '
        'txtManualValue3
        '
        Me.txtManualValue3.Location = New System.Drawing.Point(528, 218)
        Me.txtManualValue3.Name = "txtManualValue3"
        Me.txtManualValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtManualValue3.TabIndex = 11
        Me.txtManualValue3.Text = "0"
        '
        'txtMaxValue3
        '
        Me.txtMaxValue3.Location = New System.Drawing.Point(528, 116)
        Me.txtMaxValue3.Name = "txtMaxValue3"
        Me.txtMaxValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtMaxValue3.TabIndex = 5
        Me.txtMaxValue3.Text = "0"
        '
        'txtMaxVolt3
        '
        Me.txtMaxVolt3.Location = New System.Drawing.Point(181, 186)
        Me.txtMaxVolt3.Name = "txtMaxVolt3"
        Me.txtMaxVolt3.Size = New System.Drawing.Size(155, 26)
        Me.txtMaxVolt3.TabIndex = 8
        Me.txtMaxVolt3.Text = "10"
        '
        'txtMinVolt3
        '
        Me.txtMinVolt3.Location = New System.Drawing.Point(181, 153)
        Me.txtMinVolt3.Name = "txtMinVolt3"
        Me.txtMinVolt3.Size = New System.Drawing.Size(155, 26)
        Me.txtMinVolt3.TabIndex = 6
        Me.txtMinVolt3.Text = "0"
        '
        'txtLiveValue3
        '
        Me.txtLiveValue3.Enabled = False
        Me.txtLiveValue3.Location = New System.Drawing.Point(528, 150)
        Me.txtLiveValue3.Name = "txtLiveValue3"
        Me.txtLiveValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtLiveValue3.TabIndex = 7
        Me.txtLiveValue3.Text = "0"
        '
        'lblPresentValue3
        '
        Me.lblPresentValue3.AutoSize = True
        Me.lblPresentValue3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValue3.Location = New System.Drawing.Point(344, 48)
        Me.lblPresentValue3.Name = "lblPresentValue3"
        Me.lblPresentValue3.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValue3.TabIndex = 328
        Me.lblPresentValue3.Text = "Present Value"
        '
        'cbxFlowTimeUnit3
        '
        Me.cbxFlowTimeUnit3.ItemHeight = 20
        Me.cbxFlowTimeUnit3.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cbxFlowTimeUnit3.Location = New System.Drawing.Point(181, 118)
        Me.cbxFlowTimeUnit3.Name = "cbxFlowTimeUnit3"
        Me.cbxFlowTimeUnit3.Size = New System.Drawing.Size(155, 28)
        Me.cbxFlowTimeUnit3.TabIndex = 4
        Me.cbxFlowTimeUnit3.Text = "Not Used"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(0, 118)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(113, 20)
        Me.Label136.TabIndex = 282
        Me.Label136.Text = "Flow Time Unit"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.Location = New System.Drawing.Point(0, 12)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(100, 20)
        Me.Label131.TabIndex = 280
        Me.Label131.Text = "Vdc Input #1"
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 452)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 34)
        Me.Label17.TabIndex = 231
        Me.Label17.Text = "Status"
        '
        'chkAuto3
        '
        Me.chkAuto3.AutoSize = True
        Me.chkAuto3.Location = New System.Drawing.Point(206, 495)
        Me.chkAuto3.Name = "chkAuto3"
        Me.chkAuto3.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto3.TabIndex = 14
        Me.chkAuto3.Text = "Auto Refresh"
        Me.chkAuto3.UseVisualStyleBackColor = True
        '
        'cboEU3
        '
        Me.cboEU3.ItemHeight = 20
        Me.cboEU3.Items.AddRange(New Object() {"Not Used"})
        Me.cboEU3.Location = New System.Drawing.Point(181, 83)
        Me.cboEU3.Name = "cboEU3"
        Me.cboEU3.Size = New System.Drawing.Size(155, 28)
        Me.cboEU3.TabIndex = 2
        Me.cboEU3.Text = "Not Used"
        '
        'cboInputType3
        '
        Me.cboInputType3.ItemHeight = 20
        Me.cboInputType3.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputType3.Location = New System.Drawing.Point(181, 48)
        Me.cboInputType3.Name = "cboInputType3"
        Me.cboInputType3.Size = New System.Drawing.Size(155, 28)
        Me.cboInputType3.TabIndex = 0
        Me.cboInputType3.Text = "Not Used"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(0, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(127, 20)
        Me.Label28.TabIndex = 225
        Me.Label28.Text = "Engineering Unit"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(344, 223)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(143, 20)
        Me.Label32.TabIndex = 217
        Me.Label32.Text = "Manual Value (EU)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(0, 223)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(93, 20)
        Me.Label39.TabIndex = 216
        Me.Label39.Text = "Manual/Live"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(344, 118)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(160, 20)
        Me.Label40.TabIndex = 215
        Me.Label40.Text = "Max Value@Max Volt"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(344, 188)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(128, 20)
        Me.Label41.TabIndex = 214
        Me.Label41.Text = "Raw Value (Volt)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(344, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(119, 20)
        Me.Label42.TabIndex = 213
        Me.Label42.Text = "Live Value (EU)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(344, 83)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(152, 20)
        Me.Label43.TabIndex = 212
        Me.Label43.Text = "Min Value@Min Volt"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(0, 188)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(108, 20)
        Me.Label44.TabIndex = 211
        Me.Label44.Text = "Maximum Volt"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(0, 153)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 20)
        Me.Label45.TabIndex = 210
        Me.Label45.Text = "Minimum Volt"
        '
        'cbxManual3
        '
        Me.cbxManual3.ItemHeight = 20
        Me.cbxManual3.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManual3.Location = New System.Drawing.Point(181, 219)
        Me.cbxManual3.Name = "cbxManual3"
        Me.cbxManual3.Size = New System.Drawing.Size(155, 28)
        Me.cbxManual3.TabIndex = 10
        Me.cbxManual3.Text = "Live"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(0, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(84, 20)
        Me.Label46.TabIndex = 209
        Me.Label46.Text = "Input Type"
        '
        'btnCancel3
        '
        Me.btnCancel3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel3.Location = New System.Drawing.Point(7, 489)
        Me.btnCancel3.Name = "btnCancel3"
        Me.btnCancel3.Size = New System.Drawing.Size(93, 30)
        Me.btnCancel3.TabIndex = 15
        Me.btnCancel3.Text = "&Cancel"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.cbxCALPoint3)
        Me.GroupBox3.Controls.Add(Me.txtRawMaxValue3)
        Me.GroupBox3.Controls.Add(Me.txtRawMidValue3)
        Me.GroupBox3.Controls.Add(Me.txtRawMinValue3)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txtEUMaxValue3)
        Me.GroupBox3.Controls.Add(Me.txtEUMidValue3)
        Me.GroupBox3.Controls.Add(Me.txtEUMinValue3)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(7, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(657, 174)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Calibration Point"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(8, 134)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(132, 20)
        Me.Label82.TabIndex = 225
        Me.Label82.Text = "Calibration Points"
        '
        'cbxCALPoint3
        '
        Me.cbxCALPoint3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPoint3.Enabled = False
        Me.cbxCALPoint3.ItemHeight = 20
        Me.cbxCALPoint3.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPoint3.Location = New System.Drawing.Point(173, 134)
        Me.cbxCALPoint3.Name = "cbxCALPoint3"
        Me.cbxCALPoint3.Size = New System.Drawing.Size(155, 28)
        Me.cbxCALPoint3.TabIndex = 224
        Me.cbxCALPoint3.Text = "2 Point CAL"
        '
        'txtRawMaxValue3
        '
        Me.txtRawMaxValue3.Location = New System.Drawing.Point(520, 103)
        Me.txtRawMaxValue3.Name = "txtRawMaxValue3"
        Me.txtRawMaxValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMaxValue3.TabIndex = 5
        Me.txtRawMaxValue3.Text = "0"
        '
        'txtRawMidValue3
        '
        Me.txtRawMidValue3.Location = New System.Drawing.Point(520, 68)
        Me.txtRawMidValue3.Name = "txtRawMidValue3"
        Me.txtRawMidValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMidValue3.TabIndex = 3
        Me.txtRawMidValue3.Text = "0"
        '
        'txtRawMinValue3
        '
        Me.txtRawMinValue3.Location = New System.Drawing.Point(520, 32)
        Me.txtRawMinValue3.Name = "txtRawMinValue3"
        Me.txtRawMinValue3.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMinValue3.TabIndex = 1
        Me.txtRawMinValue3.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(336, 100)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(141, 20)
        Me.Label33.TabIndex = 66
        Me.Label33.Text = "#3 Raw Max Value"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(336, 66)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 20)
        Me.Label34.TabIndex = 65
        Me.Label34.Text = "#2 Raw Mid Value"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(336, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(137, 20)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue3
        '
        Me.txtEUMaxValue3.Location = New System.Drawing.Point(173, 100)
        Me.txtEUMaxValue3.Name = "txtEUMaxValue3"
        Me.txtEUMaxValue3.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMaxValue3.TabIndex = 4
        Me.txtEUMaxValue3.Text = "0"
        '
        'txtEUMidValue3
        '
        Me.txtEUMidValue3.Location = New System.Drawing.Point(173, 66)
        Me.txtEUMidValue3.Name = "txtEUMidValue3"
        Me.txtEUMidValue3.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMidValue3.TabIndex = 2
        Me.txtEUMidValue3.Text = "0"
        '
        'txtEUMinValue3
        '
        Me.txtEUMinValue3.Location = New System.Drawing.Point(173, 32)
        Me.txtEUMinValue3.Name = "txtEUMinValue3"
        Me.txtEUMinValue3.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMinValue3.TabIndex = 0
        Me.txtEUMinValue3.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(8, 100)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(137, 20)
        Me.Label36.TabIndex = 60
        Me.Label36.Text = "#3 Volt Max Value"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(8, 66)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(133, 20)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "#2 Volt Mid Value"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(8, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(133, 20)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "#1 Volt Min Value"
        '
        'btnRefreshAI3
        '
        Me.btnRefreshAI3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI3.Location = New System.Drawing.Point(439, 490)
        Me.btnRefreshAI3.Name = "btnRefreshAI3"
        Me.btnRefreshAI3.Size = New System.Drawing.Size(93, 30)
        Me.btnRefreshAI3.TabIndex = 13
        Me.btnRefreshAI3.Text = "&Refresh"
        '
        'btnSubmitAI3
        '
        Me.btnSubmitAI3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI3.Location = New System.Drawing.Point(563, 491)
        Me.btnSubmitAI3.Name = "btnSubmitAI3"
        Me.btnSubmitAI3.Size = New System.Drawing.Size(93, 30)
        Me.btnSubmitAI3.TabIndex = 12
        Me.btnSubmitAI3.Text = "&Submit"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.txtCurrentValue2)
        Me.TabPage2.Controls.Add(Me.txtStatus2)
        Me.TabPage2.Controls.Add(Me.txtRawValue2)
        Me.TabPage2.Controls.Add(Me.txtMinValue2)
        Me.TabPage2.Controls.Add(Me.txtManualValue2)
        Me.TabPage2.Controls.Add(Me.txtMaxValue2)
        Me.TabPage2.Controls.Add(Me.txtMaxVolt2)
        Me.TabPage2.Controls.Add(Me.txtMinVolt2)
        Me.TabPage2.Controls.Add(Me.txtLiveValue2)
        Me.TabPage2.Controls.Add(Me.lblPresentValue2)
        Me.TabPage2.Controls.Add(Me.cbxFlowTimeUnit2)
        Me.TabPage2.Controls.Add(Me.Label135)
        Me.TabPage2.Controls.Add(Me.Label130)
        Me.TabPage2.Controls.Add(Me.chkAuto2)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.cboEU2)
        Me.TabPage2.Controls.Add(Me.cboInputType2)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.cbxManual2)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.btnCancel2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.btnRefreshAI2)
        Me.TabPage2.Controls.Add(Me.btnSubmitAI2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(677, 573)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "mA #2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtCurrentValue2
        '
        Me.txtCurrentValue2.Enabled = False
        Me.txtCurrentValue2.Location = New System.Drawing.Point(528, 48)
        Me.txtCurrentValue2.Name = "txtCurrentValue2"
        Me.txtCurrentValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtCurrentValue2.TabIndex = 283
        Me.txtCurrentValue2.Text = "0"
        '
        'txtStatus2
        '
        Me.txtStatus2.Enabled = False
        Me.txtStatus2.Location = New System.Drawing.Point(96, 452)
        Me.txtStatus2.Name = "txtStatus2"
        Me.txtStatus2.Size = New System.Drawing.Size(560, 26)
        Me.txtStatus2.TabIndex = 12
        '
        'txtRawValue2
        '
        Me.txtRawValue2.Enabled = False
        Me.txtRawValue2.Location = New System.Drawing.Point(528, 184)
        Me.txtRawValue2.Name = "txtRawValue2"
        Me.txtRawValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtRawValue2.TabIndex = 10
        Me.txtRawValue2.Text = "0"
        '
        'txtMinValue2
        '
        Me.txtMinValue2.Location = New System.Drawing.Point(528, 82)
        Me.txtMinValue2.Name = "txtMinValue2"
        Me.txtMinValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtMinValue2.TabIndex = 4
        Me.txtMinValue2.Text = "0"
        '
        'txtManualValue2
        '
        Me.txtManualValue2.Location = New System.Drawing.Point(528, 218)
        Me.txtManualValue2.Name = "txtManualValue2"
        Me.txtManualValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtManualValue2.TabIndex = 12
        Me.txtManualValue2.Text = "0"
        '
        'txtMaxValue2
        '
        Me.txtMaxValue2.Location = New System.Drawing.Point(528, 116)
        Me.txtMaxValue2.Name = "txtMaxValue2"
        Me.txtMaxValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtMaxValue2.TabIndex = 6
        Me.txtMaxValue2.Text = "0"
        '
        'txtMaxVolt2
        '
        Me.txtMaxVolt2.Location = New System.Drawing.Point(181, 186)
        Me.txtMaxVolt2.Name = "txtMaxVolt2"
        Me.txtMaxVolt2.Size = New System.Drawing.Size(155, 26)
        Me.txtMaxVolt2.TabIndex = 9
        Me.txtMaxVolt2.Text = "10"
        '
        'txtMinVolt2
        '
        Me.txtMinVolt2.Location = New System.Drawing.Point(181, 153)
        Me.txtMinVolt2.Name = "txtMinVolt2"
        Me.txtMinVolt2.Size = New System.Drawing.Size(155, 26)
        Me.txtMinVolt2.TabIndex = 7
        Me.txtMinVolt2.Text = "0"
        '
        'txtLiveValue2
        '
        Me.txtLiveValue2.Enabled = False
        Me.txtLiveValue2.Location = New System.Drawing.Point(528, 150)
        Me.txtLiveValue2.Name = "txtLiveValue2"
        Me.txtLiveValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtLiveValue2.TabIndex = 8
        Me.txtLiveValue2.Text = "0"
        '
        'lblPresentValue2
        '
        Me.lblPresentValue2.AutoSize = True
        Me.lblPresentValue2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValue2.Location = New System.Drawing.Point(344, 48)
        Me.lblPresentValue2.Name = "lblPresentValue2"
        Me.lblPresentValue2.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValue2.TabIndex = 284
        Me.lblPresentValue2.Text = "Present Value"
        '
        'cbxFlowTimeUnit2
        '
        Me.cbxFlowTimeUnit2.ItemHeight = 20
        Me.cbxFlowTimeUnit2.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cbxFlowTimeUnit2.Location = New System.Drawing.Point(181, 118)
        Me.cbxFlowTimeUnit2.Name = "cbxFlowTimeUnit2"
        Me.cbxFlowTimeUnit2.Size = New System.Drawing.Size(155, 28)
        Me.cbxFlowTimeUnit2.TabIndex = 5
        Me.cbxFlowTimeUnit2.Text = "Not Used"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(0, 118)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(113, 20)
        Me.Label135.TabIndex = 282
        Me.Label135.Text = "Flow Time Unit"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Location = New System.Drawing.Point(0, 12)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(125, 20)
        Me.Label130.TabIndex = 280
        Me.Label130.Text = "Current Input #2"
        '
        'chkAuto2
        '
        Me.chkAuto2.AutoSize = True
        Me.chkAuto2.Location = New System.Drawing.Point(206, 495)
        Me.chkAuto2.Name = "chkAuto2"
        Me.chkAuto2.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto2.TabIndex = 15
        Me.chkAuto2.Text = "Auto Refresh"
        Me.chkAuto2.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(8, 452)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(86, 34)
        Me.Label81.TabIndex = 231
        Me.Label81.Text = "Status"
        '
        'cboEU2
        '
        Me.cboEU2.ItemHeight = 20
        Me.cboEU2.Items.AddRange(New Object() {"Not Used"})
        Me.cboEU2.Location = New System.Drawing.Point(181, 83)
        Me.cboEU2.Name = "cboEU2"
        Me.cboEU2.Size = New System.Drawing.Size(155, 28)
        Me.cboEU2.TabIndex = 3
        Me.cboEU2.Text = "Not Used"
        '
        'cboInputType2
        '
        Me.cboInputType2.ItemHeight = 20
        Me.cboInputType2.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputType2.Location = New System.Drawing.Point(181, 48)
        Me.cboInputType2.Name = "cboInputType2"
        Me.cboInputType2.Size = New System.Drawing.Size(155, 28)
        Me.cboInputType2.TabIndex = 0
        Me.cboInputType2.Text = "Not Used"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(0, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 20)
        Me.Label14.TabIndex = 225
        Me.Label14.Text = "Engineering Unit"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(344, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(143, 20)
        Me.Label18.TabIndex = 217
        Me.Label18.Text = "Manual Value (EU)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(0, 223)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 20)
        Me.Label19.TabIndex = 216
        Me.Label19.Text = "Manual/Live"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(344, 118)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(156, 20)
        Me.Label20.TabIndex = 215
        Me.Label20.Text = "Max Value@Max mA"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(344, 188)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 20)
        Me.Label21.TabIndex = 214
        Me.Label21.Text = "Raw Value (mA)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(344, 153)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 20)
        Me.Label22.TabIndex = 213
        Me.Label22.Text = "Live Value (EU)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(344, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 20)
        Me.Label23.TabIndex = 212
        Me.Label23.Text = "Min Value@Min mA"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(0, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 20)
        Me.Label24.TabIndex = 211
        Me.Label24.Text = "Maximum mA"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(0, 153)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 20)
        Me.Label25.TabIndex = 210
        Me.Label25.Text = "Minimum mA"
        '
        'cbxManual2
        '
        Me.cbxManual2.ItemHeight = 20
        Me.cbxManual2.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManual2.Location = New System.Drawing.Point(181, 219)
        Me.cbxManual2.Name = "cbxManual2"
        Me.cbxManual2.Size = New System.Drawing.Size(155, 28)
        Me.cbxManual2.TabIndex = 11
        Me.cbxManual2.Text = "Live"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(0, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 20)
        Me.Label26.TabIndex = 209
        Me.Label26.Text = "Input Type"
        '
        'btnCancel2
        '
        Me.btnCancel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel2.Location = New System.Drawing.Point(7, 489)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(93, 30)
        Me.btnCancel2.TabIndex = 16
        Me.btnCancel2.Text = "&Cancel"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label83)
        Me.GroupBox2.Controls.Add(Me.cbxCALPoint2)
        Me.GroupBox2.Controls.Add(Me.txtRawMaxValue2)
        Me.GroupBox2.Controls.Add(Me.txtRawMidValue2)
        Me.GroupBox2.Controls.Add(Me.txtRawMinValue2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtEUMaxValue2)
        Me.GroupBox2.Controls.Add(Me.txtEUMidValue2)
        Me.GroupBox2.Controls.Add(Me.txtEUMinValue2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(7, 264)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(657, 174)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calibration Point"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(8, 134)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(132, 20)
        Me.Label83.TabIndex = 225
        Me.Label83.Text = "Calibration Points"
        '
        'cbxCALPoint2
        '
        Me.cbxCALPoint2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPoint2.Enabled = False
        Me.cbxCALPoint2.ItemHeight = 20
        Me.cbxCALPoint2.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPoint2.Location = New System.Drawing.Point(173, 134)
        Me.cbxCALPoint2.Name = "cbxCALPoint2"
        Me.cbxCALPoint2.Size = New System.Drawing.Size(155, 28)
        Me.cbxCALPoint2.TabIndex = 224
        Me.cbxCALPoint2.Text = "2 Point CAL"
        '
        'txtRawMaxValue2
        '
        Me.txtRawMaxValue2.Location = New System.Drawing.Point(520, 103)
        Me.txtRawMaxValue2.Name = "txtRawMaxValue2"
        Me.txtRawMaxValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMaxValue2.TabIndex = 5
        Me.txtRawMaxValue2.Text = "0"
        '
        'txtRawMidValue2
        '
        Me.txtRawMidValue2.Location = New System.Drawing.Point(520, 68)
        Me.txtRawMidValue2.Name = "txtRawMidValue2"
        Me.txtRawMidValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMidValue2.TabIndex = 3
        Me.txtRawMidValue2.Text = "0"
        '
        'txtRawMinValue2
        '
        Me.txtRawMinValue2.Location = New System.Drawing.Point(520, 32)
        Me.txtRawMinValue2.Name = "txtRawMinValue2"
        Me.txtRawMinValue2.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMinValue2.TabIndex = 1
        Me.txtRawMinValue2.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(336, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 20)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "#3 Raw Max Value"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(336, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 20)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "#2 Raw Mid Value"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(336, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 20)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue2
        '
        Me.txtEUMaxValue2.Location = New System.Drawing.Point(173, 100)
        Me.txtEUMaxValue2.Name = "txtEUMaxValue2"
        Me.txtEUMaxValue2.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMaxValue2.TabIndex = 4
        Me.txtEUMaxValue2.Text = "0"
        '
        'txtEUMidValue2
        '
        Me.txtEUMidValue2.Location = New System.Drawing.Point(173, 66)
        Me.txtEUMidValue2.Name = "txtEUMidValue2"
        Me.txtEUMidValue2.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMidValue2.TabIndex = 2
        Me.txtEUMidValue2.Text = "0"
        '
        'txtEUMinValue2
        '
        Me.txtEUMinValue2.Location = New System.Drawing.Point(173, 32)
        Me.txtEUMinValue2.Name = "txtEUMinValue2"
        Me.txtEUMinValue2.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMinValue2.TabIndex = 0
        Me.txtEUMinValue2.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 20)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "#3 mA Max Value"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 20)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "#2 mA Mid Value"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 20)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "#1 mA Min Value"
        '
        'btnRefreshAI2
        '
        Me.btnRefreshAI2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI2.Location = New System.Drawing.Point(439, 490)
        Me.btnRefreshAI2.Name = "btnRefreshAI2"
        Me.btnRefreshAI2.Size = New System.Drawing.Size(93, 30)
        Me.btnRefreshAI2.TabIndex = 14
        Me.btnRefreshAI2.Text = "&Refresh"
        '
        'btnSubmitAI2
        '
        Me.btnSubmitAI2.Enabled = False
        Me.btnSubmitAI2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI2.Location = New System.Drawing.Point(563, 491)
        Me.btnSubmitAI2.Name = "btnSubmitAI2"
        Me.btnSubmitAI2.Size = New System.Drawing.Size(93, 30)
        Me.btnSubmitAI2.TabIndex = 13
        Me.btnSubmitAI2.Text = "&Submit"
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.txtCurrentValue1)
        Me.TabPage1.Controls.Add(Me.txtStatus1)
        Me.TabPage1.Controls.Add(Me.txtRawValue1)
        Me.TabPage1.Controls.Add(Me.txtMinValue1)
        Me.TabPage1.Controls.Add(Me.txtManualValue1)
        Me.TabPage1.Controls.Add(Me.txtMaxValue1)
        Me.TabPage1.Controls.Add(Me.txtMaxVolt1)
        Me.TabPage1.Controls.Add(Me.txtMinVolt1)
        Me.TabPage1.Controls.Add(Me.txtLiveValue1)
        Me.TabPage1.Controls.Add(Me.lblPresentValue1)
        Me.TabPage1.Controls.Add(Me.cbxFlowTimeUnit1)
        Me.TabPage1.Controls.Add(Me.Label134)
        Me.TabPage1.Controls.Add(Me.Label129)
        Me.TabPage1.Controls.Add(Me.chkAuto1)
        Me.TabPage1.Controls.Add(Me.cboEU1)
        Me.TabPage1.Controls.Add(Me.cboInputType1)
        Me.TabPage1.Controls.Add(Me.btnCancel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.btnRefreshAI1)
        Me.TabPage1.Controls.Add(Me.btnSubmitAI1)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.cbxManual1)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(677, 573)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "mA #1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtCurrentValue1
        '
        Me.txtCurrentValue1.Enabled = False
        Me.txtCurrentValue1.Location = New System.Drawing.Point(528, 48)
        Me.txtCurrentValue1.Name = "txtCurrentValue1"
        Me.txtCurrentValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtCurrentValue1.TabIndex = 283
        Me.txtCurrentValue1.Text = "0"
        '
        'txtStatus1
        '
        Me.txtStatus1.Enabled = False
        Me.txtStatus1.Location = New System.Drawing.Point(96, 452)
        Me.txtStatus1.Name = "txtStatus1"
        Me.txtStatus1.Size = New System.Drawing.Size(560, 26)
        Me.txtStatus1.TabIndex = 12
        '
        'txtRawValue1
        '
        Me.txtRawValue1.Enabled = False
        Me.txtRawValue1.Location = New System.Drawing.Point(528, 184)
        Me.txtRawValue1.Name = "txtRawValue1"
        Me.txtRawValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtRawValue1.TabIndex = 10
        Me.txtRawValue1.Text = "0"
        '
        'txtMinValue1
        '
        Me.txtMinValue1.Location = New System.Drawing.Point(528, 82)
        Me.txtMinValue1.Name = "txtMinValue1"
        Me.txtMinValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtMinValue1.TabIndex = 4
        Me.txtMinValue1.Text = "0"
        '
        'txtManualValue1
        '
        Me.txtManualValue1.Location = New System.Drawing.Point(527, 218)
        Me.txtManualValue1.Name = "txtManualValue1"
        Me.txtManualValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtManualValue1.TabIndex = 12
        Me.txtManualValue1.Text = "0"
        '
        'txtMaxValue1
        '
        Me.txtMaxValue1.Location = New System.Drawing.Point(528, 116)
        Me.txtMaxValue1.Name = "txtMaxValue1"
        Me.txtMaxValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtMaxValue1.TabIndex = 6
        Me.txtMaxValue1.Text = "0"
        '
        'txtMaxVolt1
        '
        Me.txtMaxVolt1.Location = New System.Drawing.Point(181, 186)
        Me.txtMaxVolt1.Name = "txtMaxVolt1"
        Me.txtMaxVolt1.Size = New System.Drawing.Size(155, 26)
        Me.txtMaxVolt1.TabIndex = 9
        Me.txtMaxVolt1.Text = "10"
        '
        'txtMinVolt1
        '
        Me.txtMinVolt1.Location = New System.Drawing.Point(181, 153)
        Me.txtMinVolt1.Name = "txtMinVolt1"
        Me.txtMinVolt1.Size = New System.Drawing.Size(155, 26)
        Me.txtMinVolt1.TabIndex = 7
        Me.txtMinVolt1.Text = "0"
        '
        'txtLiveValue1
        '
        Me.txtLiveValue1.Enabled = False
        Me.txtLiveValue1.Location = New System.Drawing.Point(528, 150)
        Me.txtLiveValue1.Name = "txtLiveValue1"
        Me.txtLiveValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtLiveValue1.TabIndex = 8
        Me.txtLiveValue1.Text = "0"
        '
        'lblPresentValue1
        '
        Me.lblPresentValue1.AutoSize = True
        Me.lblPresentValue1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValue1.Location = New System.Drawing.Point(344, 48)
        Me.lblPresentValue1.Name = "lblPresentValue1"
        Me.lblPresentValue1.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValue1.TabIndex = 284
        Me.lblPresentValue1.Text = "Present Value"
        '
        'cbxFlowTimeUnit1
        '
        Me.cbxFlowTimeUnit1.ItemHeight = 20
        Me.cbxFlowTimeUnit1.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cbxFlowTimeUnit1.Location = New System.Drawing.Point(181, 118)
        Me.cbxFlowTimeUnit1.Name = "cbxFlowTimeUnit1"
        Me.cbxFlowTimeUnit1.Size = New System.Drawing.Size(155, 28)
        Me.cbxFlowTimeUnit1.TabIndex = 5
        Me.cbxFlowTimeUnit1.Text = "Not Used"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(0, 118)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(113, 20)
        Me.Label134.TabIndex = 282
        Me.Label134.Text = "Flow Time Unit"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(0, 12)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(125, 20)
        Me.Label129.TabIndex = 280
        Me.Label129.Text = "Current Input #1"
        '
        'chkAuto1
        '
        Me.chkAuto1.AutoSize = True
        Me.chkAuto1.Location = New System.Drawing.Point(206, 495)
        Me.chkAuto1.Name = "chkAuto1"
        Me.chkAuto1.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto1.TabIndex = 15
        Me.chkAuto1.Text = "Auto Refresh"
        Me.chkAuto1.UseVisualStyleBackColor = True
        '
        'cboEU1
        '
        Me.cboEU1.ItemHeight = 20
        Me.cboEU1.Items.AddRange(New Object() {"Not Used"})
        Me.cboEU1.Location = New System.Drawing.Point(181, 83)
        Me.cboEU1.Name = "cboEU1"
        Me.cboEU1.Size = New System.Drawing.Size(155, 28)
        Me.cboEU1.TabIndex = 3
        Me.cboEU1.Text = "Not Used"
        '
        'cboInputType1
        '
        Me.cboInputType1.ItemHeight = 20
        Me.cboInputType1.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputType1.Location = New System.Drawing.Point(181, 48)
        Me.cboInputType1.Name = "cboInputType1"
        Me.cboInputType1.Size = New System.Drawing.Size(155, 28)
        Me.cboInputType1.TabIndex = 0
        Me.cboInputType1.Text = "Not Used"
        '
        'btnCancel1
        '
        Me.btnCancel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel1.Location = New System.Drawing.Point(7, 489)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(93, 30)
        Me.btnCancel1.TabIndex = 16
        Me.btnCancel1.Text = "&Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(0, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 20)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Engineering Unit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.cbxCALPoint1)
        Me.GroupBox1.Controls.Add(Me.txtRawMaxValue1)
        Me.GroupBox1.Controls.Add(Me.txtRawMidValue1)
        Me.GroupBox1.Controls.Add(Me.txtRawMinValue1)
        Me.GroupBox1.Controls.Add(Me.txtEUMaxValue1)
        Me.GroupBox1.Controls.Add(Me.txtEUMidValue1)
        Me.GroupBox1.Controls.Add(Me.txtEUMinValue1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(7, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(657, 174)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calibration Point"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(336, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 20)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "#3 Raw Max Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(336, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 20)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "#2 Raw Mid Value"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(336, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 20)
        Me.Label5.TabIndex = 230
        Me.Label5.Text = "#1 Raw Min Value"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 20)
        Me.Label6.TabIndex = 229
        Me.Label6.Text = "Calibration Points"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(8, 100)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(133, 20)
        Me.Label48.TabIndex = 228
        Me.Label48.Text = "#3 mA Max Value"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(8, 66)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(129, 20)
        Me.Label49.TabIndex = 227
        Me.Label49.Text = "#2 mA Mid Value"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(8, 32)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(129, 20)
        Me.Label84.TabIndex = 226
        Me.Label84.Text = "#1 mA Min Value"
        '
        'cbxCALPoint1
        '
        Me.cbxCALPoint1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPoint1.Enabled = False
        Me.cbxCALPoint1.ItemHeight = 20
        Me.cbxCALPoint1.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPoint1.Location = New System.Drawing.Point(173, 134)
        Me.cbxCALPoint1.Name = "cbxCALPoint1"
        Me.cbxCALPoint1.Size = New System.Drawing.Size(155, 28)
        Me.cbxCALPoint1.TabIndex = 224
        Me.cbxCALPoint1.Text = "2 Point CAL"
        '
        'txtRawMaxValue1
        '
        Me.txtRawMaxValue1.Location = New System.Drawing.Point(520, 103)
        Me.txtRawMaxValue1.Name = "txtRawMaxValue1"
        Me.txtRawMaxValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMaxValue1.TabIndex = 5
        Me.txtRawMaxValue1.Text = "0"
        '
        'txtRawMidValue1
        '
        Me.txtRawMidValue1.Location = New System.Drawing.Point(520, 68)
        Me.txtRawMidValue1.Name = "txtRawMidValue1"
        Me.txtRawMidValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMidValue1.TabIndex = 3
        Me.txtRawMidValue1.Text = "0"
        '
        'txtRawMinValue1
        '
        Me.txtRawMinValue1.Location = New System.Drawing.Point(520, 32)
        Me.txtRawMinValue1.Name = "txtRawMinValue1"
        Me.txtRawMinValue1.Size = New System.Drawing.Size(128, 26)
        Me.txtRawMinValue1.TabIndex = 1
        Me.txtRawMinValue1.Text = "0"
        '
        'txtEUMaxValue1
        '
        Me.txtEUMaxValue1.Location = New System.Drawing.Point(173, 100)
        Me.txtEUMaxValue1.Name = "txtEUMaxValue1"
        Me.txtEUMaxValue1.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMaxValue1.TabIndex = 4
        Me.txtEUMaxValue1.Text = "0"
        '
        'txtEUMidValue1
        '
        Me.txtEUMidValue1.Location = New System.Drawing.Point(173, 66)
        Me.txtEUMidValue1.Name = "txtEUMidValue1"
        Me.txtEUMidValue1.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMidValue1.TabIndex = 2
        Me.txtEUMidValue1.Text = "0"
        '
        'txtEUMinValue1
        '
        Me.txtEUMinValue1.Location = New System.Drawing.Point(173, 32)
        Me.txtEUMinValue1.Name = "txtEUMinValue1"
        Me.txtEUMinValue1.Size = New System.Drawing.Size(155, 26)
        Me.txtEUMinValue1.TabIndex = 0
        Me.txtEUMinValue1.Text = "0"
        '
        'btnRefreshAI1
        '
        Me.btnRefreshAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI1.Location = New System.Drawing.Point(439, 490)
        Me.btnRefreshAI1.Name = "btnRefreshAI1"
        Me.btnRefreshAI1.Size = New System.Drawing.Size(93, 30)
        Me.btnRefreshAI1.TabIndex = 14
        Me.btnRefreshAI1.Text = "&Refresh"
        '
        'btnSubmitAI1
        '
        Me.btnSubmitAI1.Enabled = False
        Me.btnSubmitAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI1.Location = New System.Drawing.Point(563, 491)
        Me.btnSubmitAI1.Name = "btnSubmitAI1"
        Me.btnSubmitAI1.Size = New System.Drawing.Size(93, 30)
        Me.btnSubmitAI1.TabIndex = 13
        Me.btnSubmitAI1.Text = "&Submit"
        '
        'Label53
        '
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(8, 452)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(86, 34)
        Me.Label53.TabIndex = 179
        Me.Label53.Text = "Status"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(344, 223)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(143, 20)
        Me.Label54.TabIndex = 178
        Me.Label54.Text = "Manual Value (EU)"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(0, 223)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(93, 20)
        Me.Label55.TabIndex = 177
        Me.Label55.Text = "Manual/Live"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(344, 118)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(156, 20)
        Me.Label56.TabIndex = 176
        Me.Label56.Text = "Max Value@Max mA"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(344, 188)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(124, 20)
        Me.Label59.TabIndex = 173
        Me.Label59.Text = "Raw Value (mA)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(344, 153)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(119, 20)
        Me.Label60.TabIndex = 172
        Me.Label60.Text = "Live Value (EU)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(344, 83)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 20)
        Me.Label61.TabIndex = 171
        Me.Label61.Text = "Min Value@Min mA"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(0, 188)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 20)
        Me.Label62.TabIndex = 170
        Me.Label62.Text = "Maximum mA"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(0, 153)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 20)
        Me.Label63.TabIndex = 169
        Me.Label63.Text = "Minimum mA"
        '
        'cbxManual1
        '
        Me.cbxManual1.ItemHeight = 20
        Me.cbxManual1.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManual1.Location = New System.Drawing.Point(181, 219)
        Me.cbxManual1.Name = "cbxManual1"
        Me.cbxManual1.Size = New System.Drawing.Size(155, 28)
        Me.cbxManual1.TabIndex = 11
        Me.cbxManual1.Text = "Live"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(0, 48)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(84, 20)
        Me.Label65.TabIndex = 167
        Me.Label65.Text = "Input Type"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(3, 17)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(685, 572)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        '
        'frmAI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 586)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.cboInCalibrationD)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.cboInCalibration4)
        Me.Controls.Add(Me.txtInputOtherEU2)
        Me.Controls.Add(Me.txtInputOtherEU4)
        Me.Controls.Add(Me.txtInputOtherEU3)
        Me.Controls.Add(Me.txtInputOtherEUR)
        Me.Controls.Add(Me.txtInputOtherEUD)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.txtInputOtherEU1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtInputOtherSourceR)
        Me.Controls.Add(Me.txtMinValueR)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtInputOtherSourceD)
        Me.Controls.Add(Me.Label120)
        Me.Controls.Add(Me.txtInputOtherSource4)
        Me.Controls.Add(Me.txtMaxValueR)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.cboInCalibration3)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.txtInputOtherSource3)
        Me.Controls.Add(Me.txtInputOtherSource1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtInputOtherSource2)
        Me.Controls.Add(Me.cboInCalibration2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.cboInCalibration1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAI"
        Me.Text = "Current/Vdc/RTD Input"
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
