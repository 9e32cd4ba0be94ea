Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbxSensorUnderAlm = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlm = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlm = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlm = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAction = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbxSensorOverAction = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.label99 = New System.Windows.Forms.Label()
        Me.cbxCALAbortAction = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbxTotalAction = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbxIBPAction = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFail = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbxXrayAction = New System.Windows.Forms.ComboBox()
        Me.cbxXrayMode = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbxXraySafeAction = New System.Windows.Forms.ComboBox()
        Me.cbxXraySafe = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbxCALAction = New System.Windows.Forms.ComboBox()
        Me.cbxCALMode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxSTDAction = New System.Windows.Forms.ComboBox()
        Me.cbxSTDMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cbxSysAlm = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbxSysAction = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbxSmartAction = New System.Windows.Forms.ComboBox()
        Me.cbxSmartFail = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbxRBPAction = New System.Windows.Forms.ComboBox()
        Me.cbxRBPFail = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbxHoldAction = New System.Windows.Forms.ComboBox()
        Me.cbxHoldMode = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbxAOHighAlmC = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmC = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cbxAOHighActionC = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbxAOLowActionC = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbxAOHighAlmB = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmB = New System.Windows.Forms.ComboBox()
        Me.cbxAOHighAlmA = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmA = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmC = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbxAOHighActionB = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cbxAOLowActionB = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbxAOHighActionA = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cbxAOLowActionA = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbxAOMaxActionC = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cbxAOMinAlmC = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmB = New System.Windows.Forms.ComboBox()
        Me.cbxAOMinAlmB = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmA = New System.Windows.Forms.ComboBox()
        Me.cbxAOMinAlmA = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cbxAOMinActionC = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cbxAOMaxActionB = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbxAOMinActionB = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cbxAOMaxActionA = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cbxAOMinActionA = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cbxClearTotalOverrun = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.cbxAOHighAlmCS = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmCS = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cbxAOHighAlmBS = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmBS = New System.Windows.Forms.ComboBox()
        Me.cbxAOHighAlmAS = New System.Windows.Forms.ComboBox()
        Me.cbxAOLowAlmAS = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmCS = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cbxAOMinAlmCS = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmBS = New System.Windows.Forms.ComboBox()
        Me.cbxAOMinAlmBS = New System.Windows.Forms.ComboBox()
        Me.cbxAOMaxAlmAS = New System.Windows.Forms.ComboBox()
        Me.cbxAOMinAlmAS = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbxSysAlmS = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cbxSmartFailS = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cbxRBPFailS = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cbxHoldModeS = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlmS1 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlmS1 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlmS1 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlmS1 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFailS1 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayModeS1 = New System.Windows.Forms.ComboBox()
        Me.cbxCALModeS1 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDModeS1 = New System.Windows.Forms.ComboBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlm1 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlm1 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlm1 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlm1 = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAction1 = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.cbxSensorOverAction1 = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.cbxCALAbortAction1 = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cbxTotalAction1 = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cbxIBPAction1 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFail1 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cbxXrayAction1 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayMode1 = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cbxCALAction1 = New System.Windows.Forms.ComboBox()
        Me.cbxCALMode1 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.cbxSTDAction1 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDMode1 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlmS2 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlmS2 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlmS2 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlmS2 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFailS2 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayModeS2 = New System.Windows.Forms.ComboBox()
        Me.cbxCALModeS2 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDModeS2 = New System.Windows.Forms.ComboBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlm2 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlm2 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlm2 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlm2 = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAction2 = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.cbxSensorOverAction2 = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.cbxCALAbortAction2 = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.cbxTotalAction2 = New System.Windows.Forms.ComboBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cbxIBPAction2 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFail2 = New System.Windows.Forms.ComboBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cbxXrayAction2 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayMode2 = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.cbxCALAction2 = New System.Windows.Forms.ComboBox()
        Me.cbxCALMode2 = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.cbxSTDAction2 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDMode2 = New System.Windows.Forms.ComboBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlmS3 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlmS3 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlmS3 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlmS3 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFailS3 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayModeS3 = New System.Windows.Forms.ComboBox()
        Me.cbxCALModeS3 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDModeS3 = New System.Windows.Forms.ComboBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlm3 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlm3 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlm3 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlm3 = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAction3 = New System.Windows.Forms.ComboBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cbxSensorOverAction3 = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.cbxCALAbortAction3 = New System.Windows.Forms.ComboBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.cbxTotalAction3 = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.cbxIBPAction3 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFail3 = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.cbxXrayAction3 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayMode3 = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.cbxCALAction3 = New System.Windows.Forms.ComboBox()
        Me.cbxCALMode3 = New System.Windows.Forms.ComboBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.cbxSTDAction3 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDMode3 = New System.Windows.Forms.ComboBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlmS4 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlmS4 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlmS4 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlmS4 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFailS4 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayModeS4 = New System.Windows.Forms.ComboBox()
        Me.cbxCALModeS4 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDModeS4 = New System.Windows.Forms.ComboBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbxSensorUnderAlm4 = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlm4 = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlm4 = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlm4 = New System.Windows.Forms.ComboBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAction4 = New System.Windows.Forms.ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.cbxSensorOverAction4 = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.cbxCALAbortAction4 = New System.Windows.Forms.ComboBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.cbxTotalAction4 = New System.Windows.Forms.ComboBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.cbxIBPAction4 = New System.Windows.Forms.ComboBox()
        Me.cbxIBPFail4 = New System.Windows.Forms.ComboBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.cbxXrayAction4 = New System.Windows.Forms.ComboBox()
        Me.cbxXrayMode4 = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.cbxCALAction4 = New System.Windows.Forms.ComboBox()
        Me.cbxCALMode4 = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.cbxSTDAction4 = New System.Windows.Forms.ComboBox()
        Me.cbxSTDMode4 = New System.Windows.Forms.ComboBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.cbxSensorUnderAlmS = New System.Windows.Forms.ComboBox()
        Me.cbxSensorOverAlmS = New System.Windows.Forms.ComboBox()
        Me.cbxCALAbortAlmS = New System.Windows.Forms.ComboBox()
        Me.cbxTotalAlmS = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cbxIBPFailS = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cbxXrayModeS = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cbxCALModeS = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cbxSTDModeS = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbxXraySafeS = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.btnRefreshAI1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(4, 5)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(816, 563)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.cbxSensorUnderAlm)
        Me.TabPage1.Controls.Add(Me.cbxSensorOverAlm)
        Me.TabPage1.Controls.Add(Me.cbxCALAbortAlm)
        Me.TabPage1.Controls.Add(Me.cbxTotalAlm)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.cbxSensorUnderAction)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.cbxSensorOverAction)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.label99)
        Me.TabPage1.Controls.Add(Me.cbxCALAbortAction)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cbxTotalAction)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.cbxIBPAction)
        Me.TabPage1.Controls.Add(Me.cbxIBPFail)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.cbxXrayAction)
        Me.TabPage1.Controls.Add(Me.cbxXrayMode)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cbxXraySafeAction)
        Me.TabPage1.Controls.Add(Me.cbxXraySafe)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cbxCALAction)
        Me.TabPage1.Controls.Add(Me.cbxCALMode)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cbxSTDAction)
        Me.TabPage1.Controls.Add(Me.cbxSTDMode)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(808, 527)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Mode/Fault 1 "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cbxSensorUnderAlm
        '
        Me.cbxSensorUnderAlm.FormattingEnabled = True
        Me.cbxSensorUnderAlm.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorUnderAlm.Location = New System.Drawing.Point(226, 436)
        Me.cbxSensorUnderAlm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlm.Name = "cbxSensorUnderAlm"
        Me.cbxSensorUnderAlm.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlm.TabIndex = 24
        Me.cbxSensorUnderAlm.Text = "Disable"
        '
        'cbxSensorOverAlm
        '
        Me.cbxSensorOverAlm.FormattingEnabled = True
        Me.cbxSensorOverAlm.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorOverAlm.Location = New System.Drawing.Point(226, 396)
        Me.cbxSensorOverAlm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlm.Name = "cbxSensorOverAlm"
        Me.cbxSensorOverAlm.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlm.TabIndex = 22
        Me.cbxSensorOverAlm.Text = "Disable"
        '
        'cbxCALAbortAlm
        '
        Me.cbxCALAbortAlm.FormattingEnabled = True
        Me.cbxCALAbortAlm.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALAbortAlm.Location = New System.Drawing.Point(226, 362)
        Me.cbxCALAbortAlm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlm.Name = "cbxCALAbortAlm"
        Me.cbxCALAbortAlm.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlm.TabIndex = 20
        Me.cbxCALAbortAlm.Text = "Disable"
        '
        'cbxTotalAlm
        '
        Me.cbxTotalAlm.FormattingEnabled = True
        Me.cbxTotalAlm.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxTotalAlm.Location = New System.Drawing.Point(226, 325)
        Me.cbxTotalAlm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlm.Name = "cbxTotalAlm"
        Me.cbxTotalAlm.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlm.TabIndex = 18
        Me.cbxTotalAlm.Text = "Disable"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(344, 443)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(209, 20)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "Sensor Under Range Action"
        '
        'cbxSensorUnderAction
        '
        Me.cbxSensorUnderAction.FormattingEnabled = True
        Me.cbxSensorUnderAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorUnderAction.Location = New System.Drawing.Point(572, 439)
        Me.cbxSensorUnderAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAction.Name = "cbxSensorUnderAction"
        Me.cbxSensorUnderAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxSensorUnderAction.TabIndex = 25
        Me.cbxSensorUnderAction.Text = "Do nothing"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 443)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(191, 20)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "Sensor Under Range Alm"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(344, 403)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(198, 20)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "Sensor Over Range Action"
        '
        'cbxSensorOverAction
        '
        Me.cbxSensorOverAction.FormattingEnabled = True
        Me.cbxSensorOverAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorOverAction.Location = New System.Drawing.Point(572, 399)
        Me.cbxSensorOverAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAction.Name = "cbxSensorOverAction"
        Me.cbxSensorOverAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxSensorOverAction.TabIndex = 23
        Me.cbxSensorOverAction.Text = "Do nothing"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 403)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 20)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "Sensor Over Range Alm"
        '
        'label99
        '
        Me.label99.AutoSize = True
        Me.label99.Location = New System.Drawing.Point(344, 367)
        Me.label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label99.Name = "label99"
        Me.label99.Size = New System.Drawing.Size(150, 20)
        Me.label99.TabIndex = 44
        Me.label99.Text = "CAL Aborted Action"
        '
        'cbxCALAbortAction
        '
        Me.cbxCALAbortAction.FormattingEnabled = True
        Me.cbxCALAbortAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAbortAction.Location = New System.Drawing.Point(572, 362)
        Me.cbxCALAbortAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAction.Name = "cbxCALAbortAction"
        Me.cbxCALAbortAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxCALAbortAction.TabIndex = 21
        Me.cbxCALAbortAction.Text = "Do nothing"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 367)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 20)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "CAL Aborted Alm"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(344, 330)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(173, 20)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Totalize Overrun Action"
        '
        'cbxTotalAction
        '
        Me.cbxTotalAction.FormattingEnabled = True
        Me.cbxTotalAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxTotalAction.Location = New System.Drawing.Point(572, 325)
        Me.cbxTotalAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAction.Name = "cbxTotalAction"
        Me.cbxTotalAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxTotalAction.TabIndex = 19
        Me.cbxTotalAction.Text = "Do nothing"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 330)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(155, 20)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Totalize Overrun Alm"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(344, 217)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 20)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "IBP Action"
        '
        'cbxIBPAction
        '
        Me.cbxIBPAction.FormattingEnabled = True
        Me.cbxIBPAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxIBPAction.Location = New System.Drawing.Point(572, 213)
        Me.cbxIBPAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPAction.Name = "cbxIBPAction"
        Me.cbxIBPAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxIBPAction.TabIndex = 13
        Me.cbxIBPAction.Text = "Do nothing"
        '
        'cbxIBPFail
        '
        Me.cbxIBPFail.FormattingEnabled = True
        Me.cbxIBPFail.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxIBPFail.Location = New System.Drawing.Point(226, 217)
        Me.cbxIBPFail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFail.Name = "cbxIBPFail"
        Me.cbxIBPFail.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFail.TabIndex = 12
        Me.cbxIBPFail.Text = "Disable"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 217)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(163, 20)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "IBP Comm Failed Alm"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(344, 142)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 20)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "X-ray Action"
        '
        'cbxXrayAction
        '
        Me.cbxXrayAction.FormattingEnabled = True
        Me.cbxXrayAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXrayAction.Location = New System.Drawing.Point(572, 137)
        Me.cbxXrayAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayAction.Name = "cbxXrayAction"
        Me.cbxXrayAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxXrayAction.TabIndex = 9
        Me.cbxXrayAction.Text = "Do nothing"
        '
        'cbxXrayMode
        '
        Me.cbxXrayMode.FormattingEnabled = True
        Me.cbxXrayMode.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxXrayMode.Location = New System.Drawing.Point(226, 142)
        Me.cbxXrayMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayMode.Name = "cbxXrayMode"
        Me.cbxXrayMode.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayMode.TabIndex = 8
        Me.cbxXrayMode.Text = "Disable"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 142)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(190, 20)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "X-ray Mode Engaged Alm"
        '
        'cbxXraySafeAction
        '
        Me.cbxXraySafeAction.FormattingEnabled = True
        Me.cbxXraySafeAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXraySafeAction.Location = New System.Drawing.Point(1034, 206)
        Me.cbxXraySafeAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXraySafeAction.Name = "cbxXraySafeAction"
        Me.cbxXraySafeAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxXraySafeAction.TabIndex = 7
        Me.cbxXraySafeAction.Text = "Do nothing"
        Me.cbxXraySafeAction.Visible = False
        '
        'cbxXraySafe
        '
        Me.cbxXraySafe.FormattingEnabled = True
        Me.cbxXraySafe.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxXraySafe.Location = New System.Drawing.Point(1006, 137)
        Me.cbxXraySafe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXraySafe.Name = "cbxXraySafe"
        Me.cbxXraySafe.Size = New System.Drawing.Size(110, 28)
        Me.cbxXraySafe.TabIndex = 6
        Me.cbxXraySafe.Text = "Disable"
        Me.cbxXraySafe.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(344, 68)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "CAL Action"
        '
        'cbxCALAction
        '
        Me.cbxCALAction.FormattingEnabled = True
        Me.cbxCALAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAction.Location = New System.Drawing.Point(572, 63)
        Me.cbxCALAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAction.Name = "cbxCALAction"
        Me.cbxCALAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxCALAction.TabIndex = 3
        Me.cbxCALAction.Text = "Do nothing"
        '
        'cbxCALMode
        '
        Me.cbxCALMode.FormattingEnabled = True
        Me.cbxCALMode.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALMode.Location = New System.Drawing.Point(226, 68)
        Me.cbxCALMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALMode.Name = "cbxCALMode"
        Me.cbxCALMode.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALMode.TabIndex = 2
        Me.cbxCALMode.Text = "Disable"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 68)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "CAL Mode Active Alm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(344, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "STD Action"
        '
        'cbxSTDAction
        '
        Me.cbxSTDAction.FormattingEnabled = True
        Me.cbxSTDAction.Items.AddRange(New Object() {"Do nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSTDAction.Location = New System.Drawing.Point(572, 25)
        Me.cbxSTDAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDAction.Name = "cbxSTDAction"
        Me.cbxSTDAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxSTDAction.TabIndex = 1
        Me.cbxSTDAction.Text = "Do nothing"
        '
        'cbxSTDMode
        '
        Me.cbxSTDMode.FormattingEnabled = True
        Me.cbxSTDMode.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSTDMode.Location = New System.Drawing.Point(226, 29)
        Me.cbxSTDMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDMode.Name = "cbxSTDMode"
        Me.cbxSTDMode.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDMode.TabIndex = 0
        Me.cbxSTDMode.Text = "Disable"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "STD Mode Active Alm"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.cbxSysAlm)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.cbxSysAction)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cbxSmartAction)
        Me.TabPage2.Controls.Add(Me.cbxSmartFail)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.cbxRBPAction)
        Me.TabPage2.Controls.Add(Me.cbxRBPFail)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cbxHoldAction)
        Me.TabPage2.Controls.Add(Me.cbxHoldMode)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cbxAOHighAlmC)
        Me.TabPage2.Controls.Add(Me.cbxAOLowAlmC)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.cbxAOHighActionC)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.cbxAOLowActionC)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.cbxAOHighAlmB)
        Me.TabPage2.Controls.Add(Me.cbxAOLowAlmB)
        Me.TabPage2.Controls.Add(Me.cbxAOHighAlmA)
        Me.TabPage2.Controls.Add(Me.cbxAOLowAlmA)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxAlmC)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.cbxAOHighActionB)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.cbxAOLowActionB)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.cbxAOHighActionA)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.cbxAOLowActionA)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxActionC)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.cbxAOMinAlmC)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxAlmB)
        Me.TabPage2.Controls.Add(Me.cbxAOMinAlmB)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxAlmA)
        Me.TabPage2.Controls.Add(Me.cbxAOMinAlmA)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.cbxAOMinActionC)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxActionB)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.cbxAOMinActionB)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.cbxAOMaxActionA)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.cbxAOMinActionA)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(808, 527)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbxSysAlm
        '
        Me.cbxSysAlm.FormattingEnabled = True
        Me.cbxSysAlm.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSysAlm.Location = New System.Drawing.Point(225, 95)
        Me.cbxSysAlm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysAlm.Name = "cbxSysAlm"
        Me.cbxSysAlm.Size = New System.Drawing.Size(110, 28)
        Me.cbxSysAlm.TabIndex = 6
        Me.cbxSysAlm.Text = "Disable"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(343, 95)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 20)
        Me.Label23.TabIndex = 119
        Me.Label23.Text = "Sys Fault Action"
        '
        'cbxSysAction
        '
        Me.cbxSysAction.FormattingEnabled = True
        Me.cbxSysAction.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSysAction.Location = New System.Drawing.Point(580, 95)
        Me.cbxSysAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysAction.Name = "cbxSysAction"
        Me.cbxSysAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxSysAction.TabIndex = 7
        Me.cbxSysAction.Text = "Do Nothing"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 95)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 20)
        Me.Label24.TabIndex = 118
        Me.Label24.Text = "Enable Sys Fault Alm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(343, 65)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 20)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = "Fieldbus Action"
        '
        'cbxSmartAction
        '
        Me.cbxSmartAction.FormattingEnabled = True
        Me.cbxSmartAction.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSmartAction.Location = New System.Drawing.Point(580, 65)
        Me.cbxSmartAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSmartAction.Name = "cbxSmartAction"
        Me.cbxSmartAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxSmartAction.TabIndex = 5
        Me.cbxSmartAction.Text = "Do Nothing"
        '
        'cbxSmartFail
        '
        Me.cbxSmartFail.FormattingEnabled = True
        Me.cbxSmartFail.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSmartFail.Location = New System.Drawing.Point(225, 65)
        Me.cbxSmartFail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSmartFail.Name = "cbxSmartFail"
        Me.cbxSmartFail.Size = New System.Drawing.Size(110, 28)
        Me.cbxSmartFail.TabIndex = 4
        Me.cbxSmartFail.Text = "Disable"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
