Partial Public Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus2 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus1 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtClearPoint2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cbxMSG1 = New System.Windows.Forms.ComboBox()
        Me.cbxAction2 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtClearPoint1 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSetPoint1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbxSourceID2 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID1 = New System.Windows.Forms.ComboBox()
        Me.txtSetPoint2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbxMSG2 = New System.Windows.Forms.ComboBox()
        Me.cbxAction1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHoldValue2 = New System.Windows.Forms.TextBox()
        Me.txtHoldValue1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtActionDelay2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus4 = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus3 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtClearPoint3 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint4 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbxAction3 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue3 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSetPoint3 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtHoldValue4 = New System.Windows.Forms.TextBox()
        Me.cbxAction4 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID3 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cbxSourceID4 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay4 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint4 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbxMSG4 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG3 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus6 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus5 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtClearPoint5 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint6 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbxAction5 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue5 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtSetPoint5 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtHoldValue6 = New System.Windows.Forms.TextBox()
        Me.cbxAction6 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID5 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cbxSourceID6 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay6 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint6 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay5 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbxMSG6 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG5 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus8 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus7 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtClearPoint7 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint8 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbxAction7 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue7 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtSetPoint7 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtHoldValue8 = New System.Windows.Forms.TextBox()
        Me.cbxAction8 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID7 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbxSourceID8 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay8 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint8 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay7 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cbxMSG8 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG7 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus10 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus9 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtClearPoint9 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint10 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cbxAction9 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue9 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtSetPoint9 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtHoldValue10 = New System.Windows.Forms.TextBox()
        Me.cbxAction10 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID9 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cbxSourceID10 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay10 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint10 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay9 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cbxMSG10 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG9 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus12 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus11 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtClearPoint11 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint12 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cbxAction11 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue11 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtSetPoint11 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtHoldValue12 = New System.Windows.Forms.TextBox()
        Me.cbxAction12 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID11 = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cbxSourceID12 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay12 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint12 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay11 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cbxMSG12 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG11 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus14 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus13 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtClearPoint13 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint14 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cbxAction13 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue13 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtSetPoint13 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtHoldValue14 = New System.Windows.Forms.TextBox()
        Me.cbxAction14 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID13 = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.cbxSourceID14 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay14 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint14 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay13 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.cbxMSG14 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG13 = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.txtAlarmStatus16 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txtAlarmStatus15 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtClearPoint15 = New System.Windows.Forms.TextBox()
        Me.txtClearPoint16 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cbxAction15 = New System.Windows.Forms.ComboBox()
        Me.txtHoldValue15 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtSetPoint15 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.txtHoldValue16 = New System.Windows.Forms.TextBox()
        Me.cbxAction16 = New System.Windows.Forms.ComboBox()
        Me.cbxSourceID15 = New System.Windows.Forms.ComboBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.cbxSourceID16 = New System.Windows.Forms.ComboBox()
        Me.txtActionDelay16 = New System.Windows.Forms.TextBox()
        Me.txtSetPoint16 = New System.Windows.Forms.TextBox()
        Me.txtActionDelay15 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.cbxMSG16 = New System.Windows.Forms.ComboBox()
        Me.cbxMSG15 = New System.Windows.Forms.ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnRefreshArm = New System.Windows.Forms.Button()
        Me.btnSubmitArm = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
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
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(1, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(438, 396)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.txtAlarmStatus2)
        Me.TabPage1.Controls.Add(Me.Label114)
        Me.TabPage1.Controls.Add(Me.txtAlarmStatus1)
        Me.TabPage1.Controls.Add(Me.Label113)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.txtClearPoint2)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.cbxMSG1)
        Me.TabPage1.Controls.Add(Me.cbxAction2)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.txtClearPoint1)
        Me.TabPage1.Controls.Add(Me.txtActionDelay1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtSetPoint1)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.cbxSourceID2)
        Me.TabPage1.Controls.Add(Me.cbxSourceID1)
        Me.TabPage1.Controls.Add(Me.txtSetPoint2)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cbxMSG2)
        Me.TabPage1.Controls.Add(Me.cbxAction1)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtHoldValue2)
        Me.TabPage1.Controls.Add(Me.txtHoldValue1)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.txtActionDelay2)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(430, 367)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Arm#1-#2"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtAlarmStatus2
        '
        Me.txtAlarmStatus2.Location = New System.Drawing.Point(191, 347)
        Me.txtAlarmStatus2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus2.Name = "txtAlarmStatus2"
        Me.txtAlarmStatus2.ReadOnly = True
        Me.txtAlarmStatus2.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus2.TabIndex = 15
        Me.txtAlarmStatus2.Text = "0"
        Me.txtAlarmStatus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label114
        '
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(7, 350)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(130, 22)
        Me.Label114.TabIndex = 301
        Me.Label114.Text = "#2 Alarm Status"
        '
        'txtAlarmStatus1
        '
        Me.txtAlarmStatus1.Location = New System.Drawing.Point(192, 162)
        Me.txtAlarmStatus1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus1.Name = "txtAlarmStatus1"
        Me.txtAlarmStatus1.ReadOnly = True
        Me.txtAlarmStatus1.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus1.TabIndex = 7
        Me.txtAlarmStatus1.Text = "0"
        Me.txtAlarmStatus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label113
        '
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(8, 165)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(130, 22)
        Me.Label113.TabIndex = 297
        Me.Label113.Text = "#1 Alarm Status"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(7, 209)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 23)
        Me.Label1.TabIndex = 291
        Me.Label1.Text = "#2 Action"
        '
        'Label65
        '
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(5, 3)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(90, 22)
        Me.Label65.TabIndex = 169
        Me.Label65.Text = "#1 Source ID"
        '
        'txtClearPoint2
        '
        Me.txtClearPoint2.Location = New System.Drawing.Point(192, 326)
        Me.txtClearPoint2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint2.Name = "txtClearPoint2"
        Me.txtClearPoint2.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint2.TabIndex = 14
        Me.txtClearPoint2.Text = "0"
        Me.txtClearPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 187)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 22)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "#2 Source ID"
        '
        'Label64
        '
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(6, 50)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(130, 22)
        Me.Label64.TabIndex = 171
        Me.Label64.Text = "#1 Action Delay(Sec)"
        '
        'cbxMSG1
        '
        Me.cbxMSG1.ItemHeight = 13
        Me.cbxMSG1.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG1.Location = New System.Drawing.Point(192, 73)
        Me.cbxMSG1.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG1.Name = "cbxMSG1"
        Me.cbxMSG1.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG1.TabIndex = 3
        Me.cbxMSG1.Text = "None"
        '
        'cbxAction2
        '
        Me.cbxAction2.ItemHeight = 13
        Me.cbxAction2.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction2.Location = New System.Drawing.Point(192, 210)
        Me.cbxAction2.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction2.Name = "cbxAction2"
        Me.cbxAction2.Size = New System.Drawing.Size(233, 21)
        Me.cbxAction2.TabIndex = 9
        Me.cbxAction2.Text = "Do nothing"
        '
        'Label55
        '
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(6, 76)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(140, 23)
        Me.Label55.TabIndex = 233
        Me.Label55.Text = "#1 MSG Number"
        '
        'txtClearPoint1
        '
        Me.txtClearPoint1.Location = New System.Drawing.Point(192, 140)
        Me.txtClearPoint1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint1.Name = "txtClearPoint1"
        Me.txtClearPoint1.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint1.TabIndex = 6
        Me.txtClearPoint1.Text = "0"
        Me.txtClearPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay1
        '
        Me.txtActionDelay1.Location = New System.Drawing.Point(192, 50)
        Me.txtActionDelay1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay1.Name = "txtActionDelay1"
        Me.txtActionDelay1.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay1.TabIndex = 2
        Me.txtActionDelay1.Text = "0"
        Me.txtActionDelay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(7, 259)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 23)
        Me.Label3.TabIndex = 290
        Me.Label3.Text = "#2 MSG Number"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(8, 329)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 22)
        Me.Label16.TabIndex = 295
        Me.Label16.Text = "#2 Clear Point"
        '
        'txtSetPoint1
        '
        Me.txtSetPoint1.Location = New System.Drawing.Point(192, 96)
        Me.txtSetPoint1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint1.Name = "txtSetPoint1"
        Me.txtSetPoint1.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint1.TabIndex = 4
        Me.txtSetPoint1.Text = "0"
        Me.txtSetPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(7, 307)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(181, 22)
        Me.Label17.TabIndex = 293
        Me.Label17.Text = "#2 Current Output Hold Value "
        '
        'cbxSourceID2
        '
        Me.cbxSourceID2.ItemHeight = 13
        Me.cbxSourceID2.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID2.Location = New System.Drawing.Point(191, 187)
        Me.cbxSourceID2.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID2.Name = "cbxSourceID2"
        Me.cbxSourceID2.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID2.TabIndex = 8
        Me.cbxSourceID2.Text = "Main Board"
        '
        'cbxSourceID1
        '
        Me.cbxSourceID1.ItemHeight = 13
        Me.cbxSourceID1.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID1.Location = New System.Drawing.Point(191, 3)
        Me.cbxSourceID1.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID1.Name = "cbxSourceID1"
        Me.cbxSourceID1.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID1.TabIndex = 0
        Me.cbxSourceID1.Text = "Main Board"
        '
        'txtSetPoint2
        '
        Me.txtSetPoint2.Location = New System.Drawing.Point(192, 282)
        Me.txtSetPoint2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint2.Name = "txtSetPoint2"
        Me.txtSetPoint2.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint2.TabIndex = 12
        Me.txtSetPoint2.Text = "0"
        Me.txtSetPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(7, 99)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 22)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "#1 Set Point"
        '
        'cbxMSG2
        '
        Me.cbxMSG2.ItemHeight = 13
        Me.cbxMSG2.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG2.Location = New System.Drawing.Point(192, 259)
        Me.cbxMSG2.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG2.Name = "cbxMSG2"
        Me.cbxMSG2.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG2.TabIndex = 11
        Me.cbxMSG2.Text = "None"
        '
        'cbxAction1
        '
        Me.cbxAction1.ItemHeight = 13
        Me.cbxAction1.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction1.Location = New System.Drawing.Point(191, 25)
        Me.cbxAction1.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction1.Name = "cbxAction1"
        Me.cbxAction1.Size = New System.Drawing.Size(234, 21)
        Me.cbxAction1.TabIndex = 1
        Me.cbxAction1.Text = "Do nothing"
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(7, 285)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 22)
        Me.Label18.TabIndex = 291
        Me.Label18.Text = "#2 Set Point"
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(7, 121)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(181, 22)
        Me.Label14.TabIndex = 175
        Me.Label14.Text = "#1 Current Output Hold Value "
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(7, 234)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 22)
        Me.Label4.TabIndex = 287
        Me.Label4.Text = "#2 Action Delay(Sec)"
        '
        'txtHoldValue2
        '
        Me.txtHoldValue2.Location = New System.Drawing.Point(192, 304)
        Me.txtHoldValue2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue2.Name = "txtHoldValue2"
        Me.txtHoldValue2.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue2.TabIndex = 13
        Me.txtHoldValue2.Text = "0"
        Me.txtHoldValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHoldValue1
        '
        Me.txtHoldValue1.Location = New System.Drawing.Point(192, 118)
        Me.txtHoldValue1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue1.Name = "txtHoldValue1"
        Me.txtHoldValue1.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue1.TabIndex = 5
        Me.txtHoldValue1.Text = "0"
        Me.txtHoldValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(6, 25)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 23)
        Me.Label34.TabIndex = 234
        Me.Label34.Text = "#1 Action"
        '
        'txtActionDelay2
        '
        Me.txtActionDelay2.Location = New System.Drawing.Point(192, 237)
        Me.txtActionDelay2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay2.Name = "txtActionDelay2"
        Me.txtActionDelay2.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay2.TabIndex = 10
        Me.txtActionDelay2.Text = "0"
        Me.txtActionDelay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(8, 143)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 22)
        Me.Label15.TabIndex = 177
        Me.Label15.Text = "#1 Clear Point"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.txtAlarmStatus4)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Controls.Add(Me.txtAlarmStatus3)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtClearPoint3)
        Me.TabPage2.Controls.Add(Me.txtClearPoint4)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.cbxAction3)
        Me.TabPage2.Controls.Add(Me.txtHoldValue3)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtSetPoint3)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtHoldValue4)
        Me.TabPage2.Controls.Add(Me.cbxAction4)
        Me.TabPage2.Controls.Add(Me.cbxSourceID3)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.cbxSourceID4)
        Me.TabPage2.Controls.Add(Me.txtActionDelay4)
        Me.TabPage2.Controls.Add(Me.txtSetPoint4)
        Me.TabPage2.Controls.Add(Me.txtActionDelay3)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.cbxMSG4)
        Me.TabPage2.Controls.Add(Me.cbxMSG3)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(430, 367)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Arm#3-#4"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtAlarmStatus4
        '
        Me.txtAlarmStatus4.Location = New System.Drawing.Point(193, 347)
        Me.txtAlarmStatus4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus4.Name = "txtAlarmStatus4"
        Me.txtAlarmStatus4.ReadOnly = True
        Me.txtAlarmStatus4.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus4.TabIndex = 15
        Me.txtAlarmStatus4.Text = "0"
        Me.txtAlarmStatus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(9, 350)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(130, 22)
        Me.Label116.TabIndex = 311
        Me.Label116.Text = "#4 Alarm Status"
        '
        'txtAlarmStatus3
        '
        Me.txtAlarmStatus3.Location = New System.Drawing.Point(192, 159)
        Me.txtAlarmStatus3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus3.Name = "txtAlarmStatus3"
        Me.txtAlarmStatus3.ReadOnly = True
        Me.txtAlarmStatus3.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus3.TabIndex = 7
        Me.txtAlarmStatus3.Text = "0"
        Me.txtAlarmStatus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label115
        '
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(8, 162)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(130, 22)
        Me.Label115.TabIndex = 309
        Me.Label115.Text = "#3 Alarm Status"
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(9, 329)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 22)
        Me.Label22.TabIndex = 307
        Me.Label22.Text = "#4 Clear Point"
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(7, 93)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 22)
        Me.Label21.TabIndex = 297
        Me.Label21.Text = "#3 Set Point"
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(8, 206)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 23)
        Me.Label9.TabIndex = 307
        Me.Label9.Text = "#4 Action"
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(8, 140)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 22)
        Me.Label19.TabIndex = 301
        Me.Label19.Text = "#3 Clear Point"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 3)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 22)
        Me.Label6.TabIndex = 293
        Me.Label6.Text = "#3 Source ID"
        '
        'txtClearPoint3
        '
        Me.txtClearPoint3.Location = New System.Drawing.Point(193, 137)
        Me.txtClearPoint3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint3.Name = "txtClearPoint3"
        Me.txtClearPoint3.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint3.TabIndex = 6
        Me.txtClearPoint3.Text = "0"
        Me.txtClearPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint4
        '
        Me.txtClearPoint4.Location = New System.Drawing.Point(194, 326)
        Me.txtClearPoint4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint4.Name = "txtClearPoint4"
        Me.txtClearPoint4.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint4.TabIndex = 14
        Me.txtClearPoint4.Text = "0"
        Me.txtClearPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(8, 118)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 22)
        Me.Label20.TabIndex = 299
        Me.Label20.Text = "#3 Current Output Hold Value "
        '
        'cbxAction3
        '
        Me.cbxAction3.ItemHeight = 13
        Me.cbxAction3.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction3.Location = New System.Drawing.Point(192, 29)
        Me.cbxAction3.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction3.Name = "cbxAction3"
        Me.cbxAction3.Size = New System.Drawing.Size(234, 21)
        Me.cbxAction3.TabIndex = 1
        Me.cbxAction3.Text = "Do nothing"
        '
        'txtHoldValue3
        '
        Me.txtHoldValue3.Location = New System.Drawing.Point(193, 115)
        Me.txtHoldValue3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue3.Name = "txtHoldValue3"
        Me.txtHoldValue3.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue3.TabIndex = 5
        Me.txtHoldValue3.Text = "0"
        Me.txtHoldValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(9, 303)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(181, 22)
        Me.Label23.TabIndex = 305
        Me.Label23.Text = "#4 Current Output Hold Value "
        '
        'txtSetPoint3
        '
        Me.txtSetPoint3.Location = New System.Drawing.Point(193, 93)
        Me.txtSetPoint3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint3.Name = "txtSetPoint3"
        Me.txtSetPoint3.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint3.TabIndex = 4
        Me.txtSetPoint3.Text = "0"
        Me.txtSetPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(7, 184)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 22)
        Me.Label10.TabIndex = 301
        Me.Label10.Text = "#4 Source ID"
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(7, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 23)
        Me.Label5.TabIndex = 299
        Me.Label5.Text = "#3 Action"
        '
        'txtHoldValue4
        '
        Me.txtHoldValue4.Location = New System.Drawing.Point(194, 300)
        Me.txtHoldValue4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue4.Name = "txtHoldValue4"
        Me.txtHoldValue4.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue4.TabIndex = 13
        Me.txtHoldValue4.Text = "0"
        Me.txtHoldValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction4
        '
        Me.cbxAction4.ItemHeight = 13
        Me.cbxAction4.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction4.Location = New System.Drawing.Point(193, 210)
        Me.cbxAction4.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction4.Name = "cbxAction4"
        Me.cbxAction4.Size = New System.Drawing.Size(233, 21)
        Me.cbxAction4.TabIndex = 9
        Me.cbxAction4.Text = "Do nothing"
        '
        'cbxSourceID3
        '
        Me.cbxSourceID3.ItemHeight = 13
        Me.cbxSourceID3.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID3.Location = New System.Drawing.Point(192, 4)
        Me.cbxSourceID3.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID3.Name = "cbxSourceID3"
        Me.cbxSourceID3.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID3.TabIndex = 0
        Me.cbxSourceID3.Text = "Main Board"
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(9, 276)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 22)
        Me.Label24.TabIndex = 303
        Me.Label24.Text = "#4 Set Point"
        '
        'cbxSourceID4
        '
        Me.cbxSourceID4.ItemHeight = 13
        Me.cbxSourceID4.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID4.Location = New System.Drawing.Point(193, 185)
        Me.cbxSourceID4.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID4.Name = "cbxSourceID4"
        Me.cbxSourceID4.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID4.TabIndex = 8
        Me.cbxSourceID4.Text = "Main Board"
        '
        'txtActionDelay4
        '
        Me.txtActionDelay4.Location = New System.Drawing.Point(194, 233)
        Me.txtActionDelay4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay4.Name = "txtActionDelay4"
        Me.txtActionDelay4.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay4.TabIndex = 10
        Me.txtActionDelay4.Text = "0"
        Me.txtActionDelay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
